' Builds a small fixed-size form entirely in the constructor, with one message label and two
' buttons. Each button's DialogResult closes the form and hands the choice back to the caller of
' ShowDialog, so no Click handlers are needed.
Namespace App.Dialogs
''' <summary>
''' The second confirmation before a restore: OK goes on, Cancel stops.
''' </summary>
Public Class InputDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As Label
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button

    Public Sub New()
        Label1 = New Label With {.Name = "Label1", .Text = "Restore the data file?", .Location = New Point(12, 12), .Size = New Size(300, 40), .TextAlign = ContentAlignment.MiddleCenter}
        ' A click on this button closes the modal form with OK because its DialogResult is set.
        OK_Button = New Button With {.Name = "OK_Button", .Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(60, 60), .Size = New Size(90, 30)}
        Cancel_Button = New Button With {.Name = "Cancel_Button", .Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(170, 60), .Size = New Size(90, 30)}
        Controls.AddRange(New Control() {Label1, OK_Button, Cancel_Button})
        ' Enter presses OK and Esc presses Cancel. Closing from the title bar also returns Cancel.
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        ' A width of 324 fits the label (12 + 300 = 312) and the buttons (170 + 90 = 260). A
        ' height of 104 clears the button bottoms at 60 + 30 = 90.
        ClientSize = New Size(324, 104)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        Name = "InputDialog"
        Text = "Restore"
    End Sub
End Class
End Namespace
