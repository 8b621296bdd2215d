Namespace Dialogs5
''' <summary>
''' Dialogs3.ConfirmDialog with a third answer between its two: OK, Yes, Cancel (the travel ticket and the
''' appointment slip print with the cell phone on OK, without it on Yes, and stop on Cancel).
''' </summary>
Public Class ConfirmDialog
    Inherits Dialogs3.ConfirmDialog

    Friend WithEvents Yes_Button As New Button With {.Name = "Yes_Button", .DialogResult = DialogResult.Yes, .Anchor = AnchorStyles.None, .Size = New Size(132, 109)}

    Public Sub New()
        MyBase.New()
        TableLayoutPanel1.ColumnCount = 3
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33.0!))
        TableLayoutPanel1.SetColumn(Cancel_Button, 2)
        TableLayoutPanel1.Controls.Add(Yes_Button, 1, 0)
        TableLayoutPanel1.Width += 166
        ClientSize = New Size(ClientSize.Width + 166, ClientSize.Height)
        Yes_Button.Font = OK_Button.Font
    End Sub
End Class
End Namespace
