' Dialog form whose button handlers set DialogResult to OK or Cancel and then close, so a caller
' reads which one was chosen.
Namespace Dialogs2
Public Class MessageDialog

    Private Sub _OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Assigned before Close so the result is already in place when the form closes.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub _Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
