' Builds a fixed-size confirmation dialog in code. A centered question label sits above Yes and No
' buttons, and each button's DialogResult closes the form and passes the answer to the caller of
' ShowDialog.
Namespace En
''' <summary>
''' Asks whether to leave the program; Yes and No close it with that answer.
''' </summary>
Public Class ConfirmDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As Label
    Friend WithEvents Yes_Button As Button
    Friend WithEvents No_Button As Button

    Public Sub New()
        Label1 = New Label With {.Name = "Label1", .Text = "Exit the program?", .Location = New Point(12, 12), .Size = New Size(300, 40), .TextAlign = ContentAlignment.MiddleCenter}
        Yes_Button = New Button With {.Name = "Yes_Button", .Text = "Yes", .DialogResult = DialogResult.Yes, .Location = New Point(60, 60), .Size = New Size(90, 30)}
        No_Button = New Button With {.Name = "No_Button", .Text = "No", .DialogResult = DialogResult.No, .Location = New Point(170, 60), .Size = New Size(90, 30)}
        Controls.AddRange(New Control() {Label1, Yes_Button, No_Button})
        ' Enter picks Yes and Escape picks No, because the accept and cancel buttons map those
        ' keys to the buttons' DialogResult values.
        AcceptButton = Yes_Button
        CancelButton = No_Button
        ClientSize = New Size(324, 104)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Name = "ConfirmDialog"
        Text = "Confirm"
    End Sub
End Class
End Namespace
