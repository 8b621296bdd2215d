' Confirmation dialog for deleting an appointment, where OK and Cancel each record the user's
' choice as the form's DialogResult and then close it.
Imports System.Windows.Forms

Namespace DeletionDialogs
Public Class DeleteApptDialog

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' The result is set before Close, so a caller's ShowDialog call returns OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub rbDelAppt_CheckedChanged(sender As Object, e As EventArgs) Handles rbDelAppt.CheckedChanged

    End Sub


    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
End Namespace
