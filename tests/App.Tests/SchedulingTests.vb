Imports System.Windows.Forms

' Appointment book, bookings, employee hours and the schedule rules.
<Collection("Forms")>
Public Class SchedulingTests

    ' Shows the form modally; on the first tick runs act, then closes the form if it is still open. Any other modal
    ' window (a message box) is closed and fails the test, so nothing waits for a click.
    Private Shared Sub RunModal(f As Form, act As Action)
        Dim t As New Timer With {.Interval = 50}
        Dim failure As Exception = Nothing
        Dim watch As New Timer With {.Interval = 500}
        AddHandler watch.Tick, Sub()
                                   For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If w IsNot f AndAlso w.Modal Then
                                           failure = New Exception("unexpected dialog: " & w.Text)
                                           w.Close()
                                       End If
                                   Next
                               End Sub
        watch.Start()
        AddHandler t.Tick, Sub()
                               If Not f.Visible Then Exit Sub
                               t.Stop()
                               Try
                                   act()
                               Catch ex As Exception
                                   failure = ex
                               End Try
                               If Not f.IsDisposed Then f.Close()
                           End Sub
        t.Start()
        f.ShowDialog()
        t.Dispose()
        watch.Dispose()
        If failure IsNot Nothing Then Throw failure
    End Sub

    ' Client 1 Ann Lee, service 3 "Cut", employee 2 "Jo" (and a second of each, as the book requires); a 30-minute
    ' booking Monday 1 March 2027 10:00 in room 5.
    Private Shared Function SeedBooking(db As TestDatabase) As Integer
        Session.AppState.Caption = "9:00 AM"
        Session.AppState.LastMessage = "6:00 PM"
        Exec("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (1, 'Ann', 'Lee')")
        Exec("INSERT INTO Service (Service_ID, Description) VALUES (3, 'Cut')")
        Exec("INSERT INTO Employee (Emp_ID, Name) VALUES (2, 'Jo')")
        Exec("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (4, 'Bo', 'Ray')")
        Exec("INSERT INTO Service (Service_ID, Description) VALUES (6, 'Wash')")
        Exec("INSERT INTO Employee (Emp_ID, Name) VALUES (7, 'Zed')")
        Exec("INSERT INTO Appt (Client_ID, Emp_ID, Service_ID, ApptDate, duration, Facility_ID, Notes) VALUES (1, 2, 3, ?, 30, 5, 'seed')", #3/1/2027 10:00 AM#)
        Return CInt(db.Scalar("SELECT uid FROM Appt WHERE Notes = 'seed'"))
    End Function

    ' Job 1: the book is built on the program's database; its day count sets the columns and its Appt adapter
    ' reads and writes bookings (the online inbox books through it).
    <Fact>
    Public Sub AppointmentBookReadsAndSavesBookingsThroughItsAdapter()
        Using db As New TestDatabase()
            SeedBooking(db)
            Using f As New Scheduling3.SchedulerForm()
                f.ComboBox1.SelectedIndex = 2
                Assert.Equal(3, f.Calendar.VisibleColumns)
                Assert.Equal(1, f.ApptAdapter.Fill(f.SolvaRex))
                Dim r = f.SolvaRex.Appt.NewApptRow()
                r.Client_ID = 1 : r.Emp_ID = 2 : r.Service_ID = 3 : r.ApptDate = #3/2/2027 11:00 AM# : r.duration = 45 : r.Notes = "online"
                f.SolvaRex.Appt.AddApptRow(r)
                Assert.Equal(1, f.ApptAdapter.Update(f.SolvaRex.Appt))
                Assert.Equal(45, CInt(db.Scalar("SELECT duration FROM Appt WHERE Notes = 'online'")))
                ' The book's own save, under a culture that reads dates day-first, keeps the day and cuts the seconds.
                Dim b = f.SolvaRex.Appt.NewApptRow()
                b.Client_ID = 1 : b.Emp_ID = 2 : b.Service_ID = 3 : b.ApptDate = #3/2/2027 11:00:30 AM# : b.duration = 30 : b.Notes = "saved"
                InCulture("en-GB", Sub() Run(f, "SaveAppointmentRecord", b))
                Assert.Equal(#3/2/2027 11:00 AM#, CDate(db.Scalar("SELECT ApptDate FROM Appt WHERE Notes = 'saved'")))
            End Using
        End Using
    End Sub

    ' Job 1: the book's missing-setup rule reads the client's names as the client file stores them: one named client
    ' (with two employees and two services) opens the book.
    <Fact>
    Public Sub BookOpensWithASingleNamedClient()
        Using db As New TestDatabase()
            SeedBooking(db)
            Exec("DELETE FROM Client WHERE Client_ID = 4")
            Dim book As New Scheduling3.SchedulerForm()
            Dim shown = False
            RunModal(book, Sub() shown = Not book.IsDisposed)
            Assert.True(shown)
        End Using
    End Sub

    ' Job 2: the booking dialog's duplicate and employee-conflict checks.
    <Fact>
    Public Sub BookingChecksFindTheDuplicateAndTheEmployeeConflict()
        Using db As New TestDatabase()
            Dim uid = SeedBooking(db)
            Dim ds As New SolvaRex.SolvaRexDataSet
            Dim r = ds.Appt.NewApptRow()
            r.uid = 0 : r.Client_ID = 1 : r.Service_ID = 3 : r.ApptDate = #3/1/2027 9:00 AM#
            Assert.Equal(uid, Scheduling4.ScheduleService.CountExistingAppointments(r))
            Assert.Contains("Ann Lee Cut", Scheduling4.ScheduleService.GetAppointmentConflictText(#3/1/2027 9:45 AM#, 2, 30))
            Assert.Equal("", Scheduling4.ScheduleService.GetAppointmentConflictText(#3/1/2027 9:30 AM#, 2, 30))
            Assert.Equal("", Scheduling4.ScheduleService.GetAppointmentConflictText(#3/1/2027 9:45 AM#, 2, 30, uid))
        End Using
    End Sub

    ' Job 8: work hours saved in the hours form are what the day-off and unavailable-hours rules read.
    <Fact>
    Public Sub WorkHoursFormSavesDaysOffAndHoursTheRulesRead()
        Using db As New TestDatabase()
            SeedBooking(db)
            Dim f As New ScheduleApp.ScheduleForm()
            RunModal(f, Sub()
                            f.HoursGrid.Rows(1).Cells(1).Value = True
                            f.HoursGrid.Rows(2).Cells(2).Value = "11:00 AM"
                            f.HoursGrid.Rows(2).Cells(3).Value = "3:00 PM"
                            f.btnSave.PerformClick()
                        End Sub)
            Assert.Equal(DialogResult.OK, f.DialogResult)
            Assert.True(Scheduling4.ScheduleService.IsDayOff(2, 1))
            Assert.False(Scheduling4.ScheduleService.IsDayOff(2, 2))
            Assert.True(Scheduling4.ScheduleService.IsSlotUnavailable(2, #3/2/2027 10:00 AM#, 30))
            Assert.False(Scheduling4.ScheduleService.IsSlotUnavailable(2, #3/2/2027 12:00 PM#, 30))
            Exec("INSERT INTO EmpSchedule (Emp_ID, ApptDate, duration, Notes, SchType) VALUES (2, ?, 60, 'Doctor', 0)", #3/2/2027 1:00 PM#)
            Assert.True(Scheduling4.ScheduleService.IsSlotUnavailable(2, #3/2/2027 1:30 PM#, 30))
        End Using
    End Sub

    ' Job 8: a time-off block on the book is deleted from its menu; the book's saved query DeleteAppt removes its row.
    <Fact>
    Public Sub BookDeletesATimeOffBlockThroughItsSavedQuery()
        Using db As New TestDatabase()
            SeedBooking(db)
            Exec("INSERT INTO EmpSchedule (Emp_ID, ApptDate, duration, Notes, SchType) VALUES (2, ?, 60, 'Doctor', 0)", #3/2/2027 1:00 PM#)
            Dim uid = CInt(db.Scalar("SELECT uid FROM EmpSchedule"))
            Using book As New Scheduling3.SchedulerForm()
                book.Calendar.Appointments.Add(New ComponentGo.Calendars.Appointment With {.Tag = -uid, .Start = #3/2/2027 1:00 PM#, .Selected = True})
                book.DeleteEmployeeTimeOffToolStripMenuItem.PerformClick()
                Assert.Equal(0, book.Calendar.Appointments.Count)
                Assert.Equal(0, CInt(db.Scalar("SELECT COUNT(*) FROM EmpSchedule")))
            End Using
        End Using
    End Sub

    ' A one-sheet workbook (.xlsx) whose rows are the given cells, as text.
    Private Shared Sub WriteWorkbook(file As String, rows As String()())
        Dim zipType = Type.GetType("System.IO.Compression.ZipArchive, System.IO.Compression, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089")
        Dim parts As New Dictionary(Of String, String) From {
            {"xl/workbook.xml", "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Sheet1"" sheetId=""1"" r:id=""r1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""r1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>"},
            {"xl/worksheets/sheet1.xml", "<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>" &
                String.Concat(rows.Select(Function(r) "<row>" & String.Concat(r.Select(Function(c) "<c t=""inlineStr""><is><t>" & Security.SecurityElement.Escape(c) & "</t></is></c>")) & "</row>")) & "</sheetData></worksheet>"}}
        Using fs As New FileStream(file, FileMode.Create)
            Using zip = CType(Activator.CreateInstance(zipType, fs, [Enum].ToObject(zipType.Assembly.GetType("System.IO.Compression.ZipArchiveMode"), 1)), IDisposable)
                For Each part In parts
                    Using w As New StreamWriter(CType(CObj(zip).CreateEntry(part.Key).Open(), Stream))
                        w.Write(part.Value)
                    End Using
                Next
            End Using
        End Using
    End Sub

    ' The import runs from the main window, and its posting ends by handing on to that window by name (FindOpenForm).
    ' The window's Load is the program's whole start, so it is entered among the open forms as its Load would enter it.
    Private Shared Sub WithMainWindow(act As Action)
        Dim openForms = Sub(name As String, f As Form) GetType(Application).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, {f})
        Using main As New App.MainMenu.MainForm()
            openForms("AddForm", main)
            Try
                act()
            Finally
                openForms("RemoveForm", main)
            End Try
        End Using
    End Sub

    ' Job 12: a workbook row (Import Tickets) matches its employee and creates the new client (e-mail in Email) and
    ' the new service, priced from the sheet; today's ticket is posted (ApptStat 1). (LogAppointment's SQL is hidden, so
    ' posting writes no log row.)
    <Fact>
    Public Sub WorkbookImportCreatesClientAndPricedService()
        Using db As New TestDatabase()
            Exec("INSERT INTO Employee (Emp_ID, Name) VALUES (2, 'Jo Smith')")
            Dim file = Path.Combine(db.Folder, "book.xlsx")
            Dim head = Enumerable.Range(0, 15).Select(Function(i) If(i = 14, "PRICE", "h")).ToArray()
            WriteWorkbook(file, {head, head, head, New String() {Format(Today, "yyyy-MM-dd"), "10:00:00 - 10:30:00", "Cut and Color", "Jo Smith", "ABCD",
                "Ann Lee", "ann@example.com", "555-123-4567", "x", "APPT", "note", "2027-03-01", "x", "WEB", "25"}})
            Dim f As New ec.AppointmentImportForm()
            WithMainWindow(Sub() RunModal(f, Sub() f.ImportWorkbook(file)))
            Assert.Equal("Ann Lee 123-4567 ann@example.com", CStr(db.Scalar("SELECT Fname || ' ' || LName || ' ' || HPhone || ' ' || Email FROM Client")))
            Assert.Equal(1, f.myImp.ImportAppt(0).ApptStat)
            Assert.Equal("CUT AND COLOR 25", CStr(db.Scalar("SELECT Service_Name || ' ' || price0 FROM Service")))
            Assert.Equal(1, CInt(db.Scalar("SELECT COUNT(*) FROM Employee")))
            Assert.Equal(CInt(db.Scalar("SELECT Client_ID FROM Client")), f.myImp.ImportAppt(0).Client_ID)
        End Using
    End Sub

    ' Job 12: a known client (names as the client file stores them) is matched by name, or by phone under another
    ' name; an unknown employee is added under the name the book shows and handed on.
    <Fact>
    Public Sub WorkbookImportMatchesKnownClientAndAddsNewEmployee()
        Using db As New TestDatabase()
            Exec("INSERT INTO Client (Client_ID, Fname, Lname, HPhoneCountryCode, HPhone) VALUES (5, 'Ann', 'Lee', '555', '987-6543')")
            Exec("INSERT INTO Employee (Emp_ID, Name) VALUES (2, 'Jo Smith')")
            Dim file = Path.Combine(db.Folder, "book.xlsx")
            Dim head = Enumerable.Range(0, 15).Select(Function(i) If(i = 14, "PRICE", "h")).ToArray()
            WriteWorkbook(file, {head, head, head, New String() {"2027-03-01", "10:00:00 - 10:30:00", "Cut", "Max Pay", "ABCD",
                "Ann Lee", "ann@example.com", "555-111-2222", "x", "APPT", "note", "2027-03-01", "x", "WEB", "25"},
                New String() {"2027-03-01", "11:00:00 - 11:30:00", "Cut", "Jo Smith", "ABCD", "Annie L", "x@example.com", "555-987-6543", "x", "APPT", "", "2027-03-01", "x", "WEB", "25"}})
            Dim f As New ec.AppointmentImportForm()
            WithMainWindow(Sub() RunModal(f, Sub() f.ImportWorkbook(file)))
            Assert.Equal(1, CInt(db.Scalar("SELECT COUNT(*) FROM Client")))
            Assert.Equal(5, f.myImp.ImportAppt(0).Client_ID)
            Assert.Equal(5, f.myImp.ImportAppt(1).Client_ID)
            Assert.Equal(CInt(db.Scalar("SELECT Emp_ID FROM Employee WHERE Name = 'Max Pay'")), f.myImp.ImportAppt(0).Emp_ID)
        End Using
    End Sub

    ' Job 10: rescheduling a ticket's appointment returns the chosen day and slot, the notes and the employee.
    <Fact>
    Public Sub TicketRescheduleDialogReturnsSlotNotesAndEmployee()
        Using db As New TestDatabase()
            SeedBooking(db)
            Dim d As New App.Scheduling.AppointmentDialog()
            Dim r = d.SolvaRex.Appt.NewApptRow()
            r.ApptDate = #3/1/2027 10:00 AM# : r.Notes = "trim"
            d.SolvaRex.Appt.AddApptRow(r)
            d.EmployeeId = 2
            RunModal(d, Sub()
                            d.NotesTextBox.Text = "Bob's hair"
                            d.ComboBox1.SelectedIndex = d.ComboBox1.FindStringExact("11:15 AM")
                            d.OK_Button.PerformClick()
                        End Sub)
            Assert.Equal("01-Mar-2027 11:15 AM", d.ScheduleText)
            Assert.Equal("Bob`s hair", d.Notes)
            Assert.Equal(2, d.EmployeeId)
        End Using
    End Sub

    ' Job 11: the online inbox lists the requests of table inetappt with their checks, and a booked request leaves it;
    ' a request without a client id is linked to the client whose phone it gives.
    ' (The book's own load stops at its hidden Appt query, so the book is marked loaded here, as its Load would.)
    ' It runs under a culture that reads dates day-first, where the 1 March request still meets the 1 March booking.
    <Fact>
    Public Sub OnlineInboxListsRequestsAndDropsABookedOne()
        Using db As New TestDatabase()
            SeedBooking(db)
            Exec("INSERT INTO inetappt (deleted, Client_ID, APPT_NAME, ADDRESS, City, STATE, zip, EMAIL_ADDR, AREA_CODE1, HM_PHONE1, AREA_CODE2, OTH_PHONE, APPT_EMP, APPT_DATE, APPT_TIME, Service_ID, Service_Desc) VALUES (0, 1, 'Ann Lee', '1 Main', 'Town', 'ST', '11111', 'a@b.c', '555', '1234', '', '', 'Jo', ?, '9:45 AM', 3, 'Cut')", #3/1/2027#)
            Exec("INSERT INTO inetappt (deleted, APPT_NAME, APPT_DATE) VALUES (-1, 'Gone', ?)", #3/1/2027#)
            Exec("UPDATE Client SET Area1 = '555', Phone1 = '9876' WHERE Client_ID = 4")
            Exec("INSERT INTO inetappt (deleted, Client_ID, APPT_NAME, ADDRESS, City, STATE, zip, EMAIL_ADDR, AREA_CODE1, HM_PHONE1, AREA_CODE2, OTH_PHONE, APPT_EMP, APPT_DATE, APPT_TIME, Service_ID, Service_Desc) VALUES (0, 0, 'Bo Ray', '2 Main', 'Town', 'ST', '11111', 'b@b.c', '555', '9876', '', '', 'Jo', ?, '11:00 AM', 3, 'Cut')", #3/1/2027#)
            Dim onError As Threading.ThreadExceptionEventHandler = Sub(o, te) Console.WriteLine(te.Exception.Message)
            AddHandler Application.ThreadException, onError
            Dim culture = Threading.Thread.CurrentThread.CurrentCulture
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
            Dim book As New Scheduling3.SchedulerForm()
            Try
                book.AutoRefresh = True
                Session.AppState.CurrentSession = book
                Dim inbox As New AppointmentApp.AppointmentForm()
                RunModal(inbox, Sub()
                                    Assert.Equal(2, inbox.InetapptBindingSource.Count)
                                    Assert.Contains("Schedule Conflict", CStr(inbox.InetapptBindingSource.Current("StatMsg")))
                                    inbox.DeleteCurrentAppointment()
                                    Assert.Equal(1, inbox.InetapptBindingSource.Count)
                                End Sub)
                Assert.Equal(2, CInt(db.Scalar("SELECT COUNT(*) FROM inetappt WHERE deleted <> 0")))
                Assert.Equal(1, CInt(db.Scalar("SELECT COUNT(*) FROM inetappt WHERE Client_ID = 4 AND connected <> 0 AND HM_PHONE1 = '9876'")))
            Finally
                RemoveHandler Application.ThreadException, onError
                Threading.Thread.CurrentThread.CurrentCulture = culture
                Session.AppState.CurrentSession = Nothing
                book.ForceClose = True
                book.Close()
            End Try
        End Using
    End Sub

    ' Job 13: room overlap (rooms, not employees), day off, unavailable hours and the busy colours.
    <Fact>
    Public Sub ScheduleRulesRoomOverlapAndBusyColours()
        Using db As New TestDatabase()
            Dim uid = SeedBooking(db)
            Assert.Contains("Ann Lee Cut", Scheduling4.ScheduleService.GetOverlappingAppointmentsMessage(#3/1/2027 9:45 AM#, 5, 30))
            Assert.Equal("", Scheduling4.ScheduleService.GetOverlappingAppointmentsMessage(#3/1/2027 9:45 AM#, 2, 30))
            Assert.Equal("", Scheduling4.ScheduleService.GetOverlappingAppointmentsMessage(#3/1/2027 9:30 AM#, 5, 30))
            Assert.Equal("", Scheduling4.ScheduleService.GetOverlappingAppointmentsMessage(#3/1/2027 9:45 AM#, 5, 30, uid))
            Assert.True(Scheduling4.ScheduleService.IsSlotUnavailable(2, #3/3/2027 8:30 AM#, 30))

            Dim ds As New SolvaRex.SolvaRexDataSet
            Dim row = ds.Appt.NewApptRow()
            row.IsPackagePart = True : row.IsStandingApp = False : row.ApptType = "" : row.Status = 0 : row.Service_ID = 3
            Dim box As New ComponentGo.Calendars.Appointment
            Scheduling4.ScheduleService.ApplyBusyColors(box, row)
            Assert.Equal(System.Drawing.Color.Red, box.BusyColor)
            row.IsStandingApp = True : row.Status = 3
            Scheduling4.ScheduleService.ApplyBusyColors(box, row)
            Assert.Equal(System.Drawing.Color.YellowGreen, box.BusyColor)
            Assert.Equal(System.Drawing.Color.Gray, box.BackColor)
            row.Status = 2
            Scheduling4.ScheduleService.ApplyBusyColors(box, row)
            Assert.Equal(System.Drawing.Color.Yellow, box.BusyColor)
        End Using
    End Sub
End Class
