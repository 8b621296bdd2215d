' Delete dialog whose OK and Cancel buttons close it with the matching DialogResult, while two
' radio buttons set a public flag that the caller can read afterwards.
Imports System.Windows.Forms

Namespace SingleDeletionDialogs
Public Class DeleteOneDialog
    ''' <summary>
    ''' True means the series option was picked, and False means a single deletion.
    ''' </summary>
    Public _deleteSeriesChosen As Boolean = False
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub rbDeleteOne_CheckedChanged(sender As Object, e As EventArgs) Handles rbDeleteOne.CheckedChanged
        ' CheckedChanged also fires when this button is unchecked, not only when it becomes
        ' checked.
        _deleteSeriesChosen = False
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        _deleteSeriesChosen = True
    End Sub
End Class
End Namespace
