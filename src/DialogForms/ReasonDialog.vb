' The form is built in code with fixed bounds, and closes with OK only through the Click handler's
' check.
Namespace DialogForms
''' <summary>
''' Asks why a sale is cancelled. OK needs a reason; Reason returns it.
''' </summary>
Public Class ReasonDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label
    Friend WithEvents ReasonTextBox As New TextBox
    Friend WithEvents OK_Button As New Button
    Friend WithEvents Cancel_Button As New Button

    ''' <summary>
    ''' Trimming makes a reason of only spaces or line breaks count as empty; "  " gives length 0.
    ''' </summary>
    Public ReadOnly Property Reason As String
        Get
            Return ReasonTextBox.Text.Trim
        End Get
    End Property

    Public Sub New()
        Text = "Reason"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(360, 150)
        Label1.Name = "Label1" : Label1.Text = "Reason" : Label1.SetBounds(12, 9, 336, 20)
        ReasonTextBox.Name = "ReasonTextBox" : ReasonTextBox.Multiline = True : ReasonTextBox.SetBounds(12, 32, 336, 70)
        OK_Button.Name = "OK_Button" : OK_Button.Text = "OK" : OK_Button.SetBounds(273, 112, 75, 28)
        Cancel_Button.Name = "Cancel_Button" : Cancel_Button.Text = "Cancel" : Cancel_Button.SetBounds(192, 112, 75, 28)
        ' Cancel closes the dialog through its own DialogResult, and Escape does too; OK_Button
        ' has none, so its Click handler decides.
        Cancel_Button.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {Label1, ReasonTextBox, OK_Button, Cancel_Button})
        CancelButton = Cancel_Button
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' When the reason is empty, DialogResult is left unset, so the dialog stays open with
        ' focus back in the box.
        If Reason.Length = 0 Then
            ReasonTextBox.Focus()
            Exit Sub
        End If
        DialogResult = DialogResult.OK
    End Sub
End Class
End Namespace
