' A dialog for creating or updating an EmpSchedule row. On load it checks screen access, picks the
' time entry that matches the date picker, chooses the new or update layout, and builds a padded
' list of durations. On OK it writes the date, duration and notes into Record, and puts any
' recurrence choice into public fields for the caller to read. Record must be set before OK is
' pressed. ShowRecurrence must be set before the form loads.
Namespace Scheduling2
Public Class AppointmentForm

    Public Subject As String
    Public Shadows Location As String
    Public Organizer As String
    Public Record As Global.SolvaRex.SolvaRexDataSet.EmpScheduleRow

    Public ShowRecurrence As Boolean = True         ' flag new entry
    Public CurrentAppointment As ComponentGo.Calendars.Appointment

    Public IsRecurring As Boolean = False
    Public RecurWeeks As Integer = 0
    Public RecurUntil As Date = Today
    Public IsModified As Boolean = False
    ''' <summary>
    ''' Both texts are read when the form is built. The OK handler later uses them as the all-day
    ''' start and end times, so they must parse as times.
    ''' </summary>
    Public StartTimeText As String = Session.AppState.Caption
    Public EndTimeText As String = Session.AppState.LastMessage
    Public ShowEditTitle As Boolean = False

    Private Sub AppointmentForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        If Not (Utilities.AppointmentUtilities.CheckScreenAccess(Me.Name, Nothing) = True) Then
            Me.Close()
        Else

            ' From hour 10 upward both formats give the same text. Only earlier hours differ,
            ' giving 9:30 rather than 09:30. If nothing matches, FindStringExact returns -1 and
            ' the selection is cleared.
            If ApptDateDateTimePicker.Value.Hour >= 10 And ApptDateDateTimePicker.Value.Hour <= 12 Then
                ComboBox1.SelectedIndex = ComboBox1.FindStringExact(Format$(ApptDateDateTimePicker.Value, "HH:mm"))
            Else
                ComboBox1.SelectedIndex = ComboBox1.FindStringExact(Format$(ApptDateDateTimePicker.Value, "H:mm"))
            End If
            ' default change
            If ShowRecurrence Then
                Me.Text = "New Appointment"

                DurationTextBox.Text = 30 'default 1/2 hr 
                Me.Height = 346
                cbWeeks.SelectedIndex = 0
            Else
                Me.Text = "Update Appointment"
                GroupBox1.Visible = False
                cbRecur.Visible = False
                Me.Height = 212
            End If
            If ShowEditTitle Then Me.Text = "New Appointment"

            ' make my list of durations
            Dim sCount As String = ""
            ' Adds 15 through 240 in steps of 15, which is 16 entries, each left-padded to three
            ' characters (" 15" ... "240"), so matching must use the same padding.
            Dim iCount As Integer = 15
            Do
                sCount = iCount
                Do Until sCount.Length >= 3
                    sCount = " " & sCount
                Loop

                cboDuration.Items.Add(sCount)
                iCount += 15
            Loop Until iCount > 240
            sCount = DurationTextBox.Text.Trim

            Do Until sCount.Length >= 3
                sCount = " " & sCount

            Loop

            ' A duration that is not on the list, such as 50, is appended and then selected.
            Dim drow As Integer = cboDuration.FindStringExact(sCount)
            If drow < 0 Then
                drow = cboDuration.Items.Add(sCount)

            End If
            cboDuration.SelectedIndex = drow

        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' use all day times
        If cbAllDay.Checked Then
            Record.ApptDate = Format$(ApptDateDateTimePicker.Value, "d") & " " & StartTimeText
            ' Both times sit on the same fixed day, so the difference is the span in minutes, for
            ' example 8:00 to 17:00 gives 540.
            Dim Str = (CDate("12/1/1999 " & EndTimeText) - CDate("12/1/1999 " & StartTimeText)).TotalMinutes.ToString

            Record.duration = Str
        Else
            ' DateTimePicker1 holds the time copied from ComboBox1. DurationTextBox gets its value
            ' from cboDuration when that combo loses focus.
            Record.ApptDate = Format$(ApptDateDateTimePicker.Value, "d") & " " & Format$(DateTimePicker1.Value, "HH:mm")
            Record.duration = DurationTextBox.Text
        End If
        Record.Notes = NotesComboBox.Text

        If cbRecur.Checked Then
            IsRecurring = True
            RecurWeeks = cbWeeks.Text
            RecurUntil = untilDt.Value
        End If

        ' Setting DialogResult closes the modal dialog. IsRecurring is only ever set to True here,
        ' never cleared.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Joins the date part of ApptDateDateTimePicker with the chosen time text and converts the
        ' result to a Date.
        DateTimePicker1.Value = Format(ApptDateDateTimePicker.Value, "d") & " " & ComboBox1.Text
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub cbRecur_CheckedChanged(sender As Object, e As System.EventArgs) Handles cbRecur.CheckedChanged
        GroupBox1.Enabled = cbRecur.Checked
    End Sub


    Private Sub cboDuration_LostFocus(sender As Object, e As System.EventArgs) Handles cboDuration.LostFocus
        DurationTextBox.Text = cboDuration.Text
        ' Pads typed text the same way as the list entries, so a value already listed is selected
        ' and a new one is added.
        Dim sCount = DurationTextBox.Text.Trim
        Dim iCount As Integer
        Do Until sCount.Length >= 3
            sCount = " " & sCount

        Loop
        iCount = cboDuration.FindStringExact(sCount)
        If iCount < 0 Then
            iCount = cboDuration.Items.Add(sCount)
        End If
        cboDuration.SelectedIndex = iCount

    End Sub

    Private Sub cboDuration_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboDuration.SelectedIndexChanged

    End Sub

    Private Sub DateTimePicker1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DateTimePicker1.ValueChanged

    End Sub

    Private Sub cbAllDay_CheckedChanged(sender As Object, e As EventArgs) Handles cbAllDay.CheckedChanged

        ' In all-day mode the duration comes from the two time texts, so the duration list is
        ' disabled.
        cboDuration.Enabled = Not cbAllDay.Checked
        cbRecur.Enabled = Not cbAllDay.Checked


    End Sub

End Class
End Namespace
