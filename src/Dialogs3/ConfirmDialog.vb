' Modal confirmation form whose OK and Cancel buttons each set DialogResult and close it, so
' whoever showed it with ShowDialog can read which button was pressed.
Namespace Dialogs3
Public Class ConfirmDialog

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ConfirmDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the Cancel caption is replaced at load, from Localization.ResourceStrings by
        ' numeric key; the OK caption keeps its designer text.
        Me.Cancel_Button.Text = Localization.ResourceStrings.aced(450320)
    End Sub
End Class
End Namespace
