' Saves the EmailErrors rows of ErrorDS1 as comma-separated text when the Cancel button is
' clicked, while the OK button closes the form with an OK result.
Namespace ErrorReports
Public Class ErrorExportForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Lets a caller using ShowDialog read OK after Close.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' If the save dialog is dismissed, nothing is written; the form stays open either way.
        If Me.SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim strM As String = ""
            Dim row As dz.ErrorDataSet.EmailErrorRow
            For Each row In Me.ErrorDS1.EmailErrors.Rows
                ' Fields are date (12-hour time with AM/PM), number, description and count, joined
                ' without quoting, and each row ends in CRLF.
                strM &= Format(row.ErrDate, "yyyy/MM/dd hh:mmtt") & "," & row.ErrNumber & "," & row.Description & "," & row.Count & Microsoft.VisualBasic.vbCrLf
            Next
            ' An empty table creates no file.
            If strM.Length > 0 Then
                Using SW As System.IO.StreamWriter = System.IO.File.CreateText(Me.SaveFileDialog1.FileName)
                    ' WriteLine adds a line break after the last row's CRLF, so the file ends with
                    ' a blank line.
                    SW.WriteLine(strM)
                    SW.Flush()
                    SW.Close()
                End Using
            End If
        End If
    End Sub

End Class
End Namespace
