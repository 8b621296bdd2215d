Namespace FileListing
    ''' <summary>
    ''' The file list that the SMS campaign screens open (ClientSms Button27, SmsBlast's settings item): the files of the
    ''' program's folder with their size and date. Nothing in the callers asks more of it.
    ''' </summary>
    Public Class FileListForm
        Inherits System.Windows.Forms.Form

        Private ReadOnly FileList As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}

        Public Sub New()
            Text = "Files"
            Size = New Size(520, 400)
            FileList.Columns.Add("Name", 260)
            FileList.Columns.Add("Size", 80)
            FileList.Columns.Add("Date", 140)
            Controls.Add(FileList)
        End Sub

        Private Sub FileListForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            For Each f As IO.FileInfo In New IO.DirectoryInfo(Windows.Forms.Application.StartupPath).GetFiles()
                FileList.Items.Add(New ListViewItem({f.Name, CStr(f.Length), f.LastWriteTime.ToString("g")}))
            Next
        End Sub
    End Class
End Namespace
