' A fixed set of controls is built in code: the note box fills the form above a 38-pixel button
' strip, and NoteText reads and writes the box's own text, so no separate copy is kept.
Namespace ClientManagement.l
''' <summary>
''' Edits a longer note in a large box: the caller sets Text (the caption) and NoteText, and reads NoteText back after
''' OK.
''' </summary>
Public Class NotesEditorDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents NoteTextBox As New TextBox With {.Name = "NoteTextBox", .Multiline = True, .ScrollBars = ScrollBars.Vertical, .AcceptsReturn = True, .Dock = DockStyle.Fill}
    Friend WithEvents ButtonPanel As New FlowLayoutPanel With {.Name = "ButtonPanel", .Dock = DockStyle.Bottom, .Height = 38, .FlowDirection = FlowDirection.RightToLeft}
    Friend WithEvents OK_Button As New Button With {.Name = "OK_Button", .Text = "OK", .DialogResult = DialogResult.OK}
    Friend WithEvents Cancel_Button As New Button With {.Name = "Cancel_Button", .Text = "Cancel", .DialogResult = DialogResult.Cancel}

    Public Sub New()
        ' RightToLeft flow places the first control at the right edge, so Cancel sits rightmost
        ' with OK to its left.
        ButtonPanel.Controls.AddRange(New Control() {Cancel_Button, OK_Button})
        Controls.Add(NoteTextBox)
        Controls.Add(ButtonPanel)
        ' Escape presses Cancel, but no AcceptButton is set, so Enter adds line breaks in the box,
        ' as AcceptsReturn allows.
        CancelButton = Cancel_Button
        ClientSize = New Size(480, 320)
        StartPosition = FormStartPosition.CenterParent
        Name = "NotesEditorDialog"
    End Sub

    Public Property NoteText As String
        Get
            Return NoteTextBox.Text
        End Get
        Set(value As String)
            NoteTextBox.Text = value
        End Set
    End Property
End Class
End Namespace
