Namespace Prompts
Public Class PasswordDialog
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The code is a setting (OCTOPUS unless an install sets its own). Letter case and surrounding spaces are ignored before comparing.
        If TextBox1.Text.Trim.ToUpper = My.Settings.VerificationCode.ToUpper Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' A wrong code returns Cancel, so callers cannot tell it apart from pressing Cancel.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
End Namespace
