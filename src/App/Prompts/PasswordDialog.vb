' Asks for a password and reports through DialogResult whether the trimmed, uppercased entry
' equals a string fetched from ResourceStrings.
Imports Localization

Namespace App.Prompts
Public Class PasswordDialog


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Only the typed text is normalized, so a match requires the fetched string to already be
        ' uppercase with no outer spaces.
        If TextBox1.Text.Trim.ToUpper <> ResourceStrings.aced(397532) Then
            DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            DialogResult = Windows.Forms.DialogResult.OK
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' When the dialog is shown with ShowDialog, closing without setting DialogResult gives the
        ' caller Cancel.
        Me.Close()
    End Sub

    Private Sub frmBarCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Focus()
    End Sub
End Class
End Namespace
