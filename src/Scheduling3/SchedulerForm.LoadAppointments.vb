' Closing hides the form, LoadAppointments refills SolvaRex's Appt table for RangeStart to
' RangeEnd, and IsSameAppointment compares a displayed appointment with a data row.
Imports ComponentGo.Calendars
Imports SolvaRex
Imports Localization

Namespace Scheduling3
Partial Public Class SchedulerForm
    Inherits System.Windows.Forms.Form

    Public WithEvents NextApptReport As C1.C1Report.C1Report
    Public WithEvents NextApptReportPOS58 As C1.C1Report.C1Report
    Public WithEvents NextApptReportPOS582 As C1.C1Report.C1Report

    Private Sub FocusCalendarControl(ByVal sender As Object, ByVal e As System.EventArgs)
        Calendar.Focus()
    End Sub
    ''' <summary>
    ''' Unless ForceClose is True, closing is cancelled and the form hidden, so the instance
    ''' survives; only a forced close clears the current session.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ForceClose = False Then
            e.Cancel = True
            Hide()
            Exit Sub
        End If
        Session.AppState.CurrentSession = Nothing
    End Sub
    Private Sub LoadAppointments()
        If ResourceStrings.GetFlag(2848) Then Exit Sub
        ' Clearing first stops rows from an earlier range from remaining.
        SolvaRex.Appt.Clear()
        Dim s = ResourceStrings.GetString(348272)
        s = s & Format(RangeStart, ResourceStrings.GetString(348346)) & ResourceStrings.GetString(75544)
        s = s & ResourceStrings.GetString(348384) & Format(RangeEnd, ResourceStrings.GetString(58642)) & ResourceStrings.GetString(75544)
        ApptAdapter.SelectCommand.CommandText = s
        ' A failed fill is retried once; a second failure propagates.
        Try
            ApptAdapter.Fill(SolvaRex, ResourceStrings.GetString(177178))
        Catch ex As Exception
            ApptAdapter.Fill(SolvaRex, ResourceStrings.GetString(177178))
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the flag is set or when start, duration, resource index or text differ,
    ''' and False only when all four match.
    ''' </summary>
    Private Function IsSameAppointment(ByVal calAppt As ComponentGo.Calendars.Appointment, ByVal myAppt As SolvaRexDataSet.ApptRow) As Boolean
        If ResourceStrings.GetFlag(2852) Then
            IsSameAppointment = True
        Else
            IsSameAppointment = False
            If calAppt.Start <> myAppt.ApptDate Then
                IsSameAppointment = True
            End If
            ' The right side is a TimeSpan of duration minutes, for example 30 gives 00:30:00.
            If calAppt.Duration <> myAppt.ApptDate.AddMinutes(myAppt.duration).Subtract(myAppt.ApptDate) Then
                IsSameAppointment = True
            End If
            If calAppt.ResourceIndex <> GetEmployeeRefIndex(myAppt.Emp_ID) Then
                IsSameAppointment = True
            End If
        End If

        If calAppt.Text <> BuildAppointmentText(myAppt) Then IsSameAppointment = True
    End Function
End Class
End Namespace
