' Shows a month calendar and hands the chosen day back through the public SelectedDate field,
' which the caller reads once the dialog closes with an OK result.
Namespace DateSelection
Public Class DateSelectionDialog
    Public SelectedDate As Date
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Only the first day of the calendar's selection range is kept, even when several days are
        ' selected.
        SelectedDate = Me.MonthCalendar1.SelectionRange.Start
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()



    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' SelectedDate still holds the last calendar change after a cancel, so callers must check
        ' the result first.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DateSelectionDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Cancel_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OK_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        ' Keeps SelectedDate in step with every click, not only when OK is pressed.
        SelectedDate = Me.MonthCalendar1.SelectionRange.Start
    End Sub
End Class
End Namespace
