' Shows a modal entry form. On OK it trims the typed text, stores it in Session.AppState.Owner,
' and closes with OK. Cancel or Esc closes without touching that shared state. Callers set the
' public fields before ShowDialog, because Load reads them to choose the label text. Callers read
' the result from AppState afterwards.
Namespace App.Dialogs2
''' <summary>
''' Asks for a client's loyalty code. OK puts the typed code in AppState.Owner; the callers
''' compare it with _expectedValue. _suffix (the parent account's contact) shows when
''' _useAltSuffix is set.
''' </summary>
Public Class TextEntryDialog
    Inherits System.Windows.Forms.Form

    Public _expectedValue As String = ""
    Public _useAltSuffix As Boolean
    Public _suffix As String = ""
    Friend WithEvents Label1 As New Label
    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents OK_Button As New Button
    Friend WithEvents Cancel_Button As New Button

    Public Sub New()
        Text = "Loyalty"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(320, 110)
        Label1.Name = "Label1" : Label1.SetBounds(12, 9, 296, 34)
        TextBox1.Name = "TextBox1" : TextBox1.SetBounds(12, 46, 296, 20)
        ' OK_Button has no DialogResult of its own, so its Click handler closes the form,
        ' including when Enter triggers it through AcceptButton.
        OK_Button.Name = "OK_Button" : OK_Button.Text = "OK" : OK_Button.SetBounds(233, 74, 75, 28)
        Cancel_Button.Name = "Cancel_Button" : Cancel_Button.Text = "Cancel" : Cancel_Button.SetBounds(152, 74, 75, 28)
        Cancel_Button.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {Label1, TextBox1, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    Private Sub TextEntryDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When the flag is False, the label keeps the empty text of a new Label, because nothing
        ' else sets it.
        If _useAltSuffix Then Label1.Text = _suffix
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Trim drops outer whitespace, so "  A12 " is stored as "A12".
        Session.AppState.Owner = TextBox1.Text.Trim
        ' Setting the result closes the form after this handler returns, by which point Owner is
        ' already stored.
        DialogResult = DialogResult.OK
    End Sub
End Class
End Namespace
