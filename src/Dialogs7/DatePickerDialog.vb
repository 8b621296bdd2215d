' Modal date prompt. The caller sets the public fields before showing the form, Load copies them
' into the controls, and OK writes the picker value back into SelectedDate.
Namespace Dialogs7
Public Class DatePickerDialog
    ''' <summary>
    ''' Defaults to the moment the dialog object is created. Cancel leaves it unchanged, including
    ''' any value the caller set.
    ''' </summary>
    Public SelectedDate As Date = Now
    Public WindowTitle As String = Localization.ResourceStrings.aced(199016)
    Public PromptText As String = Localization.ResourceStrings.aced(199064)

    Private Sub OK_Button_Click() Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' The date is read before Close, so the caller sees the chosen value once the dialog
        ' returns OK.
        SelectedDate = DateTimePicker1.Value
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click() Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DatePickerDialog_Load() Handles MyBase.Load
        DateTimePicker1.Value = SelectedDate
        Me.Text = WindowTitle
        LabelDate.Text = PromptText
    End Sub

End Class
End Namespace
