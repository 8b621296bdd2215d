' Agreement dialog: OK closes it with an OK result and Cancel with a Cancel result, while every
' change to the checkbox or text box sets OK to be enabled only when the box is ticked and the
' text holds non-blank characters.
Imports Localization

Namespace Acceptance
Public Class AgreementForm
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button28_Click(sender As System.Object, e As System.EventArgs) Handles Button28.Click
        Try
            ' Hands the localized string to the shell, and any exception is caught, so the dialog
            ' stays open.
            Process.Start(ResourceStrings.GetString(305386))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Example: ticked with text "  " trims to length 0, so OK stays disabled.
        OK_Button.Enabled = CheckBox1.Checked And TextBox1.Text.Trim.Length > 0
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Same rule as the checkbox handler, so either control can change OK.
        OK_Button.Enabled = CheckBox1.Checked And TextBox1.Text.Trim.Length > 0
    End Sub
End Class
End Namespace
