' Lays out a fixed dialog in code with a message label, an entry panel and three buttons whose
' DialogResult values close it. The panel and the Cancel and Manager buttons start hidden, so only
' OK shows unless they are made visible before ShowDialog. EnteredText then gives the text box's
' contents.
Namespace InputPrompts
''' <summary>
''' Message and prompt box: Label1 carries the message; tboxpanel (Label2, TextBox1) is shown for
''' an entry. OK returns OK, Cancel_Button returns Cancel, ManagerButton returns Ignore.
''' </summary>
Public Class TextInputDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label
    Friend WithEvents tboxpanel As New Panel
    Friend WithEvents Label2 As New Label
    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents OK_Button As New Button
    Friend WithEvents Cancel_Button As New Button
    Friend WithEvents ManagerButton As New Button

    ''' <summary>
    ''' Reads the box directly, so it returns whatever was typed even if the dialog was cancelled or
    ''' the panel stayed hidden.
    ''' </summary>
    Public ReadOnly Property EnteredText As String
        Get
            Return TextBox1.Text
        End Get
    End Property

    Public Sub New()
        Text = ""
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(360, 170)
        Label1.Name = "Label1" : Label1.SetBounds(12, 9, 336, 50)
        ' The bounds of Label2 and TextBox1 are relative to this panel, not to the form.
        tboxpanel.Name = "tboxpanel" : tboxpanel.SetBounds(12, 62, 336, 56) : tboxpanel.Visible = False
        Label2.Name = "Label2" : Label2.SetBounds(0, 0, 336, 20)
        TextBox1.Name = "TextBox1" : TextBox1.SetBounds(0, 24, 336, 20)
        tboxpanel.Controls.AddRange(New Control() {Label2, TextBox1})
        OK_Button.Name = "OK_Button" : OK_Button.Text = "OK" : OK_Button.SetBounds(273, 130, 75, 28)
        OK_Button.DialogResult = DialogResult.OK
        Cancel_Button.Name = "Cancel_Button" : Cancel_Button.Text = "Cancel" : Cancel_Button.SetBounds(192, 130, 75, 28)
        Cancel_Button.DialogResult = DialogResult.Cancel : Cancel_Button.Visible = False
        ManagerButton.Name = "ManagerButton" : ManagerButton.Text = "Manager" : ManagerButton.SetBounds(12, 130, 75, 28)
        ManagerButton.DialogResult = DialogResult.Ignore : ManagerButton.Visible = False
        Controls.AddRange(New Control() {Label1, tboxpanel, OK_Button, Cancel_Button, ManagerButton})
        ' Enter presses OK. No CancelButton is set, so Escape is not tied to any button.
        AcceptButton = OK_Button
    End Sub
End Class
End Namespace
