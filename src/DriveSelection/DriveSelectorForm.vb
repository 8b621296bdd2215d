' Modal dialog for choosing a drive: the caller may set SelectedDrive before showing it to
' preselect a drive, then reads SelectedDrive after an OK result.
Imports System.IO
Namespace DriveSelection
Public Class DriveSelectorForm
    Public SelectedDrive As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        SelectedDrive = cbDrives.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DriveSelectorForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        For Each drives As DriveInfo In DriveInfo.GetDrives
            ' Strips the backslash from each root name, so "C:\" is listed as "C:".
            cbDrives.Items.Add(drives.Name.Replace("\", ""))
        Next
        ' FindString does a prefix match and returns -1 when nothing matches, which leaves no item
        ' selected.
        cbDrives.SelectedIndex = cbDrives.FindString(SelectedDrive)
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick, PictureBox1.Click
        Dim f As New Dialogs2.MessageDialog()
        f.ShowDialog()
    End Sub
End Class
End Namespace
