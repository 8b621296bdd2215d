' The form shows rooms as calendar columns and a week of room bookings as boxes in those columns.
' Load reads the rooms once, tags each column with its Facility_ID, sets the date box and loads
' the bookings. Each later date change reloads only the bookings, for the seven days starting at
' the new date. Bookings are placed by matching their Facility_ID to a column's tag. Both queries
' use SecondaryConnection.
Imports System.Data.OleDb

Namespace AppointmentScheduler
    ''' <summary>
    ''' Facility schedule: the rooms (Facility) as columns and the bookings that use a room, from
    ''' TodayDate on. Opened by the appointment book (Button10) and the main window's menu.
    ''' </summary>
    Public Class SchedulerForm
        Inherits Form

        ''' <summary>
        ''' The caller may set this before the form is shown. Only its date part is used.
        ''' </summary>
        Public TodayDate As Date = Today
        Friend WithEvents Calendar As New ComponentGo.Calendars.DailyCalendar
        Friend WithEvents C1DateEdit1 As New C1.Win.C1Input.C1DateEdit

        Public Sub New()
            Calendar.Name = "Calendar"
            Calendar.Dock = DockStyle.Fill
            C1DateEdit1.Name = "C1DateEdit1"
            C1DateEdit1.Dock = DockStyle.Top
            Controls.Add(Calendar)
            Controls.Add(C1DateEdit1)
            Name = "SchedulerForm"
            Text = "Facility Schedule"
            ClientSize = New Size(900, 600)
        End Sub

        Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
            Dim facilities As New DataTable
            Using a As New OleDbDataAdapter("SELECT Facility_ID, Name FROM Facility ORDER BY Name", Session.AppState.SecondaryConnection)
                a.Fill(facilities)
            End Using
            For Each f As DataRow In facilities.Rows
                Dim r As New ComponentGo.Calendars.Resource
                ' Appending "" turns a null room name into empty text.
                r.Text = f("Name") & ""
                r.Tag = f("Facility_ID")
                CType(Calendar, ComponentGo.Calendars.RootCalendar).Resources.Add(r)
            Next
            ' The rooms are already added at this point, so the booking load that follows has
            ' columns to place boxes in.
            C1DateEdit1.Value = TodayDate.Date
            LoadBookings()
        End Sub

        Private Sub OnDateChanged(sender As Object, e As EventArgs) Handles C1DateEdit1.ValueChanged
            TodayDate = CDate(C1DateEdit1.Value).Date
            ' A date change before the rooms exist loads nothing, because no booking could be
            ' placed without its column.
            If Calendar.Resources.Count > 0 Then LoadBookings()
        End Sub

        ''' <summary>The bookings with a room in the week from TodayDate, one box per booking in its room's column.</summary>
        Private Sub LoadBookings()
            Dim bookings As New DataTable
            ' Only bookings with a room (Facility_ID > 0) in the half-open range [from, to) are
            ' returned. The left joins keep a booking even when its client or service row is
            ' missing.
            Using a As New OleDbDataAdapter("SELECT a.uid, a.ApptDate, a.duration, a.Facility_ID, c.Fname, c.Lname, s.Description FROM (Appt a LEFT JOIN Client c ON a.Client_ID = c.Client_ID) LEFT JOIN Service s ON a.Service_ID = s.Service_ID WHERE a.Facility_ID > 0 AND a.ApptDate >= ? AND a.ApptDate < ?", Session.AppState.SecondaryConnection)
                ' OleDb binds each "?" by position, so "from" must be added before "to".
                a.SelectCommand.Parameters.AddWithValue("from", TodayDate.Date)
                a.SelectCommand.Parameters.AddWithValue("to", TodayDate.Date.AddDays(7))
                a.Fill(bookings)
            End Using
            ' Clearing first keeps a date change from stacking a new week on top of the old boxes.
            Calendar.Appointments.Clear()
            Calendar.FirstDate = TodayDate.Date
            For Each b As DataRow In bookings.Rows
                For Each r As ComponentGo.Calendars.Resource In Calendar.Resources
                    ' A booking whose Facility_ID matches no column gets no box.
                    If CInt(r.Tag) = CInt(b("Facility_ID")) Then
                        Dim appt As New ComponentGo.Calendars.Appointment
                        appt.Start = CDate(b("ApptDate"))
                        ' A null duration is drawn as 30 minutes. A duration of 45 gives a
                        ' 45-minute box.
                        appt.Duration = TimeSpan.FromMinutes(If(IsDBNull(b("duration")), 30, CInt(b("duration"))))
                        ' Null name parts join as empty text, and Trim drops the spare space.
                        ' First name "Ann" with a null last name gives "Ann". The service
                        ' description goes on the second line.
                        appt.Text = (b("Fname") & " " & b("Lname")).Trim & vbCrLf & b("Description")
                        appt.ToolTip = appt.Text
                        appt.Tag = b("uid")
                        appt.ResourceIndex = r.Index
                        appt.BackColor = Color.LightSteelBlue
                        Calendar.Appointments.Add(appt)
                    End If
                Next
            Next
        End Sub
    End Class
End Namespace
