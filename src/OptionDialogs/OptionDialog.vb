' Builds a three-button dialog for choosing how the receipt goes out. One click handler maps the
' pressed button to SelectedOption and closes the form with OK.
Namespace OptionDialogs
''' <summary>
''' Asks how the receipt goes out: SelectedOption 1 print, 2 e-mail, 3 both.
''' </summary>
Public Class OptionDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays 1 if the form closes without a button click, for example through the title bar. A
    ''' caller that does not check DialogResult then sees print.
    ''' </summary>
    Public SelectedOption As Integer = 1
    Friend WithEvents PrintButton As New Button
    Friend WithEvents EmailButton As New Button
    Friend WithEvents BothButton As New Button

    Public Sub New()
        Text = "Receipt"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(300, 60)
        PrintButton.Name = "PrintButton" : PrintButton.Text = "Print" : PrintButton.SetBounds(12, 15, 85, 30)
        EmailButton.Name = "EmailButton" : EmailButton.Text = "E-mail" : EmailButton.SetBounds(107, 15, 85, 30)
        BothButton.Name = "BothButton" : BothButton.Text = "Both" : BothButton.SetBounds(202, 15, 85, 30)
        Controls.AddRange(New Control() {PrintButton, EmailButton, BothButton})
    End Sub

    Private Sub Choose(sender As Object, e As EventArgs) Handles PrintButton.Click, EmailButton.Click, BothButton.Click
        ' Any sender other than the print or e-mail button counts as 3.
        SelectedOption = If(sender Is PrintButton, 1, If(sender Is EmailButton, 2, 3))
        DialogResult = DialogResult.OK
    End Sub
End Class
End Namespace
