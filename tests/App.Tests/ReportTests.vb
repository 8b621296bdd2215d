' Opens report screens on a TestDatabase, seeds rows with Exec and calls the load or run method
' each menu item calls. The checks read either the form's DataSet tables or the report's laid-out
' text. Rendered turns a C1Report into text through a temporary file, and AnswerDialogs and SaveAs
' are timers that answer modal windows while a blocking call runs; callers dispose them with Using
' so they stop. Most tests pair rows that should appear with rows just outside a date range,
' status or type, so each filter is checked on both sides.
Imports System.Windows.Forms

' Report screens on a fresh database, each from the call its menu item makes.
<Collection("Forms")>
Public Class ReportTests

    ' Answers the message boxes a screen raises while it runs (OK), as a person would.
    Private Shared Function AnswerDialogs() As Timer
        ' The timer runs until it is disposed. Each tick clicks the OK-result button of every open
        ' modal form, or closes a form that has no such button.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' ToList copies OpenForms first, since clicking or closing a form
                               ' changes that collection during the loop.
                               For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If Not w.Modal Then Continue For
                                   Dim ok = w.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = DialogResult.OK)
                                   If ok IsNot Nothing Then ok.PerformClick() Else w.Close()
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ' The lines a report lays out, as its text export writes them.
    Private Shared Function Rendered(ByVal report As C1.C1Report.C1Report) As String
        ' GetTempFileName creates the file, so the render writes to a name that already exists;
        ' the file is deleted once read.
        Dim file As String = Path.GetTempFileName()
        ' TextPaged writes the laid-out pages as plain text, which is what the Contains checks
        ' search.
        report.RenderToFile(file, C1.C1Report.FileFormatEnum.TextPaged)
        Dim text As String = IO.File.ReadAllText(file)
        IO.File.Delete(file)
        Return text
    End Function

    <Fact>
    Public Sub ServiceReportPreviewsTheServicesOfTheDatabase()
        Using db As New TestDatabase()
            Exec("INSERT INTO Service (Service_Name, Price) VALUES (?, ?)", "Haircut", 25D)
            Exec("INSERT INTO Service (Service_Name, Price) VALUES (?, ?)", "Manicure", 15D)
            Using f As New Reports.ReportForm
                f.LoadServiceReport()
                ' The preview control's Document is the C1Report that LoadServiceReport set up.
                Dim text As String = Rendered(CType(CType(Member(f, "C1PrintPreview1"), C1.Win.C1Preview.C1PrintPreviewControl).Document, C1.C1Report.C1Report))
                Assert.Contains("Haircut", text)
                Assert.Contains("Manicure", text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub RunRecomputesTheReportAndExportHandsThePdfToTheEmailSender()
        Using db As New TestDatabase()
            Exec("INSERT INTO Service (Service_Name, Price) VALUES (?, ?)", "Haircut", 25D)
            Using f As New Reports.ReportForm
                f.LoadServiceReport()
                ' Pedicure is inserted after the report loaded, so it can appear only if
                ' RunSelectedReport queries the database again.
                Exec("INSERT INTO Service (Service_Name, Price) VALUES (?, ?)", "Pedicure", 30D)
                Handler(f, "RunSelectedReport")
                Dim attached As String = Nothing
                Dim t As New Timer With {.Interval = 50}
                ' On the export form the timer picks the PDF-by-e-mail option and clicks OK; on
                ' the e-mail form it reads PendingId, the path of the attached file, and closes
                ' the form.
                AddHandler t.Tick, Sub()
                                       For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If TypeOf w Is ReportExport.ExportOptionsForm Then
                                               CType(Member(w, "rbPDFEmail"), RadioButton).Checked = True
                                               CType(Member(w, "OK_Button"), Button).PerformClick()
                                           ElseIf TypeOf w Is Dialogs6.EmailSenderForm Then
                                               attached = CType(w, Dialogs6.EmailSenderForm).PendingId
                                               w.Close()
                                           End If
                                       Next
                                   End Sub
                t.Start()
                Handler(f, "ExportReportClick")
                t.Dispose()
                ' Backslashes become slashes so the path opens where '/' is the separator; the
                ' file is removed once read, and %PDF is the start of every PDF file.
                Dim pdf As String = IO.File.ReadAllText(attached.Replace("\", "/"))
                IO.File.Delete(attached.Replace("\", "/"))
                Assert.StartsWith("%PDF", pdf)
                Assert.Contains("Haircut", pdf)
                Assert.Contains("Pedicure", pdf)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AppointmentListingShowsTheDaysAppointmentsWithClientEmployeeAndService()
        Using db As New TestDatabase()
            Exec("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (?, ?, ?)", 5, "Ann", "Lee")
            Exec("INSERT INTO Employee (Emp_ID, Name, FirstName, LastName) VALUES (?, ?, ?, ?)", 1, "Dana", "Dana", "Cole")
            Exec("INSERT INTO Service (Service_ID, Service_Name, Service) VALUES (?, ?, ?)", 3, "Haircut", "Haircut")
            Exec("INSERT INTO Service (Service_ID, Service_Name, Service) VALUES (?, ?, ?)", 4, "Manicure", "Manicure")
            Dim add As String = "INSERT INTO Appointment (Client_ID, Emp_ID, Service_ID, ApptDate, ApptTime, ApptDuration, CreateDate) VALUES (?, ?, ?, ?, ?, ?, ?)"
            ' One appointment today at 10 (Haircut) and one tomorrow at 10 (Manicure); the listing
            ' for True should show only today's.
            Exec(add, 5, 1, 3, Today.AddHours(10), Today.AddHours(10), 30, Today)
            Exec(add, 5, 1, 4, Today.AddDays(1).AddHours(10), Today.AddDays(1).AddHours(10), 30, Today)
            Using f As New Reports.ReportForm
                f.LoadAppointmentReport(True)
                Dim text As String = Rendered(CType(CType(Member(f, "C1PrintPreview1"), C1.Win.C1Preview.C1PrintPreviewControl).Document, C1.C1Report.C1Report))
                Assert.Contains("Haircut", text)
                Assert.Contains("Cole", text)
                Assert.DoesNotContain("Manicure", text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ClientReferralReportNamesTheClientsReferredInTheMonth()
        Using db As New TestDatabase()
            Exec("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (?, ?, ?)", 5, "Ann", "Lee")
            Exec("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (?, ?, ?)", 6, "Bob", "Ray")
            Exec("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (?, ?, ?)", 7, "Cy", "Old")
            ' One referral dated today and one a year ago; only the current month's referral
            ' should count.
            Exec("INSERT INTO ClientReferrals (Client_ID, ReferredClients_ID, EntryDate) VALUES (?, ?, ?)", 5, 6, Today)
            Exec("INSERT INTO ClientReferrals (Client_ID, ReferredClients_ID, EntryDate) VALUES (?, ?, ?)", 5, 7, Today.AddYears(-1))
            Using f As New Reports.ReportForm
                f.ShowClientReferrals()
                Dim shown As DataTable = CType(Member(f, "SolvaRex"), DataSet).Tables("ClientReferral")
                ' The joined text puts client 5, the row's Client_ID, in ClientName and client 6,
                ' the referred client, in ReferredBy.
                Assert.Equal({"Ann Lee / Bob Ray"}, shown.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("ClientName")) & " / " & CStr(r("ReferredBy"))).ToArray())
                ' One referral is counted as one, whatever the referred client's ID.
                Assert.Equal(1, CInt(shown.Rows(0)("NumberReferred")))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TimeOffReportListsScheduledTimeOffInTheRange()
        Using db As New TestDatabase()
            Exec("INSERT INTO Employee (Name) VALUES (?)", "Dana")
            ' Vacation two days ago is expected. Booked has another status, and Sick Day, 90 days
            ' back, falls outside a 30-day range.
            Exec("INSERT INTO EmpSchedule (Emp_Id, ApptDate, Duration, Status) VALUES (?, ?, ?, ?)", 1, Today.AddDays(-2).AddHours(9), 60, "Vacation")
            Exec("INSERT INTO EmpSchedule (Emp_Id, ApptDate, Duration, Status) VALUES (?, ?, ?, ?)", 1, Today.AddDays(-3).AddHours(9), 60, "Booked")
            Exec("INSERT INTO EmpSchedule (Emp_Id, ApptDate, Duration, Status) VALUES (?, ?, ?, ?)", 1, Today.AddDays(-90), 60, "Sick Day")
            Using f As New TimeOffReports.TimeOffReportForm
                ' The load's default range, under a culture that reads dates day-first: 30 days back to a day short of a month.
                InCulture("en-GB", Sub() f.Show())
                Assert.Equal(Today.AddDays(-30).AddMonths(1).AddDays(-1), CType(Member(f, "EndDate"), DateTimePicker).Value.Date)
                CType(Member(f, "StartDate"), DateTimePicker).Value = Today.AddDays(-30)
                CType(Member(f, "EndDate"), DateTimePicker).Value = Today
                ' RefreshReport queries again with the range just set, from 30 days ago to today.
                f.RefreshReport()
                Dim shown As DataTable = CType(Member(f, "MySolvaRex"), DataSet).Tables("EmpSchedule")
                Assert.Equal({"Vacation"}, shown.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Status"))).ToArray())
                Assert.Contains("Vacation", Rendered(CType(CType(Member(f, "C1PrintPreview1"), C1.Win.C1Preview.C1PrintPreviewControl).Document, C1.C1Report.C1Report)))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ReminderReportShowsUnsentMessagesOfTheChosenTypeWithTheirClient()
        Using db As New TestDatabase()
            Exec("INSERT INTO Client (Fname, Lname, Email, Address1, City, State, Zip) VALUES (?, ?, ?, ?, ?, ?, ?)", "Ann", "Lee", "ann@example.com", "1 Main St", "Springfield", "IL", "62701")
            Dim add As String = "INSERT INTO email (id, issent, EmailType, recipient, client_email, FirstName, LastName, sdate, ApNo, TimeCreated) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' Row 1 is unsent and of type 1, row 2 is already sent, and row 3 is of type 0, so
            ' only row 1 should be listed with rbRemind checked.
            Exec(add, 1, 0, 1, "ann@example.com", "ann@example.com", "Ann", "Lee", Today, Today.AddDays(1), Today)
            Exec(add, 2, 1, 1, "ann@example.com", "ann@example.com", "Sent", "Already", Today, Today.AddDays(1), Today)
            Exec(add, 3, 0, 0, "ann@example.com", "ann@example.com", "Other", "Type", Today, Today.AddDays(1), Today)
            Using f As New App.Reminders.ReminderForm
                ' Load raises message boxes; the timer answers them and is disposed when Load
                ' returns.
                Using answer As Timer = AnswerDialogs()
                    Handler(f, "ReminderForm_Load")
                End Using
                CType(Member(f, "rbRemind"), RadioButton).Checked = True
                CType(Member(f, "StartDate"), DateTimePicker).Value = Today.AddDays(-1)
                CType(Member(f, "EndDate"), DateTimePicker).Value = Today
                Handler(f, "Button1_Click")
                ' _reportData is read back as a DataSet, and its Email table's Name column should
                ' hold only Ann Lee.
                Dim rows = CType(f._reportData, DataSet).Tables("Email").Rows.Cast(Of DataRow)()
                Assert.Equal({"Ann Lee"}, rows.Select(Function(r) CStr(r("Name"))).ToArray())
                Assert.Contains("1 Main St", Rendered(CType(Member(f, "C1Report1"), C1.C1Report.C1Report)))
                ' A machine whose culture writes dates its own way (Thai, with Buddhist years) finds the same days.
                InCulture("th-TH", Sub() Handler(f, "Button1_Click"))
                Assert.Equal({"Ann Lee"}, CType(f._reportData, DataSet).Tables("Email").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Name"))).ToArray())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ClientListPreviewShowsTheClientsItIsGiven()
        ' No database is used here: the client table is built in memory and handed to the form as
        ' ClientData, along with the Remarks text.
        Dim data As New SolvaRex.SolvaRexDataSet
        Dim clients As DataTable = data.Tables("Client")
        Dim row As DataRow = clients.NewRow()
        row("Lname") = "Lee"
        clients.Rows.Add(row)
        Using f As New ClientReports2.ReportPreviewForm
            f.ClientData = data
            f.Remarks = "Selected Period 2024-Jan-01 To 2024-Jan-31"
            f.Show()
            ' The rendered text must show the client's last name and the Remarks line as given.
            Dim text As String = Rendered(CType(CType(Member(f, "C1PrintPreviewControl1"), C1.Win.C1Preview.C1PrintPreviewControl).Document, C1.C1Report.C1Report))
            Assert.Contains("Lee", text)
            Assert.Contains("Selected Period 2024-Jan-01 To 2024-Jan-31", text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ClientQuickListRunsForTheClientsFirstInTheRange()
        Using db As New TestDatabase()
            Dim add As String = "INSERT INTO Client (Fname, Lname, FirstInDate) VALUES (?, ?, ?)"
            ' Ann's first visit was 3 days ago, inside the 7-day range; Bob's was two years ago,
            ' outside it.
            Exec(add, "Ann", "Lee", Today.AddDays(-3))
            Exec(add, "Bob", "Old", Today.AddYears(-2))
            Using f As New Reports.ReportForm
                f.LoadClientQuickList2()
                f.rbFirstIn.Checked = True
                f.StartDate.Value = Today.AddDays(-7)
                f.EndDate.Value = Today
                Handler(f, "RunSelectedReport")
                Dim text As String = Rendered(CType(CType(Member(f, "C1PrintPreview1"), C1.Win.C1Preview.C1PrintPreviewControl).Document, C1.C1Report.C1Report))
                Assert.Contains("Lee", text)
                Assert.DoesNotContain("Old", text)
            End Using
            ' The e-mail list keeps to the same range: a first visit on the afternoon before its start stays out.
            Exec("INSERT INTO Client (Fname, Lname, Email, FirstInDate) VALUES (?, ?, ?, ?)", "Cy", "Early", "cy@example.com", Today.AddDays(-8).AddHours(15))
            ' Worked: the start is D − 7 at midnight, so Cy at D − 8 15:00 falls before it and Di
            ' at D − 7 09:00 falls inside.
            Exec("INSERT INTO Client (Fname, Lname, Email, FirstInDate) VALUES (?, ?, ?, ?)", "Di", "Kim", "di@example.com", Today.AddDays(-7).AddHours(9))
            Using f As New Reports.ReportForm
                f.rbFirstIn.Checked = True
                f.StartDate.Value = Today.AddDays(-7)
                f.EndDate.Value = Today
                f.LoadClientEmailReport()
                ' Deleted rows are skipped because reading a field of a Deleted DataRow throws.
                Dim listed = CType(Member(f, "SolvaRex"), DataSet).Tables("Client").Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) CStr(r("Lname"))).ToArray()
                Assert.Equal({"Kim"}, listed)
            End Using
        End Using
    End Sub

    ' Answers the save dialog a screen opens with this file name, as a person would.
    Private Shared Function SaveAs(ByVal file As String) As Timer
        ' Polls every 100 ms for the first modal form, then stops so it acts only once.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim w As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal)
                               If w Is Nothing Then Return
                               t.Stop()
                               ' A breadth-first walk: the list grows as each control's children
                               ' are appended, so every nested control of the dialog is reached.
                               Dim all As New List(Of Control) From {w}
                               Dim i As Integer = 0
                               While i < all.Count
                                   all.AddRange(all(i).Controls.Cast(Of Control)()) : i += 1
                               End While
                               ' The file name goes into the first editable (DropDown) combo box,
                               ' then the button whose text is Save once '&' is removed is
                               ' clicked; First throws if either one is missing.
                               all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                               all.OfType(Of Button)().First(Function(c) c.Text.Replace("&", "") = "Save").PerformClick()
                           End Sub
        t.Start()
        Return t
    End Function

    ' The menu item calls PrintLabels before the window loads; the filters set here are the ones that need no list.
    ' (Once loaded, the client-type list is bound to a typed table whose name is a hidden string.)
    <Fact>
    Public Sub ClientLabelsChooseTheClientsByLastVisitAndMailingAndExportTheirAddresses()
        Using db As New TestDatabase()
            Dim add As String = "INSERT INTO Client (Fname, Lname, Address, City, State, Zip, LastInDate, SendMail) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
            ' Ann was last in 3 days ago with mail allowed, Bob a year ago, and Cy 3 days ago but
            ' with SendMail 0.
            Exec(add, "Ann", "Lee", "1 Elm St, Apt 2", "Springfield", "IL", "62701", Today.AddDays(-3), -1)
            Exec(add, "Bob", "Old", "2 Elm St", "Springfield", "IL", "62701", Today.AddYears(-1), -1)
            Exec(add, "Cy", "Nomail", "3 Elm St", "Springfield", "IL", "62701", Today.AddDays(-3), 0)
            Dim names = Function(f As ClientLabels.ClientReportForm) f.SolvaRex.Client.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Lname"))).OrderBy(Function(n) n).ToArray()
            Dim file As String = Path.Combine(db.Folder, "labels.csv")
            Using f As New ClientLabels.ClientReportForm
                ' With no filter set, all three clients load; names sorts them by last name for
                ' the check.
                f.PrintLabels()
                Assert.Equal({"Lee", "Nomail", "Old"}, names(f))
                f.rbLastIn.Checked = True
                f.StartDate.Value = Today.AddDays(-7)
                f.EndDate.Value = Today
                f.cbEmail.Checked = True
                ' With the 7-day last-visit range and cbEmail checked, Bob is out by date and Cy
                ' by SendMail 0, leaving Lee.
                f.PrintLabels()
                Assert.Equal({"Lee"}, names(f))
                Using SaveAs(file)
                    f.ExportLabels()
                End Using
            End Using
            ' The CSV line quotes three fields: the full name, the address with its comma dropped,
            ' and city, state and zip joined by spaces.
            Assert.Equal({"""Ann Lee"",""1 Elm St Apt 2"",""Springfield IL 62701"""}, IO.File.ReadAllLines(file))
        End Using
    End Sub

    ' The report opens on the last 30 days; a deletion on the day before that range stays out.
    <Fact>
    Public Sub DeletedGiftCertificateReportListsTheDeletionsOfItsRangeOnly()
        Using db As New TestDatabase()
            Exec("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (?, ?, ?)", 5, "Ann", "Lee")
            Exec("INSERT INTO Employee (Emp_ID, Name) VALUES (?, ?)", 1, "Dana")
            Dim add As String = "INSERT INTO ConvDelGiftCert (TIMESTAMP, Emp_ID, Client_ID, SerialNum, Amount) VALUES (?, ?, ?, ?, ?)"
            ' Worked: the report's range is the last 30 days, so the deletion at D − 2 falls
            ' inside and the one at D − 31 falls outside.
            Exec(add, Today.AddDays(-2).AddHours(10), 1, 5, "G-1001", 25D)
            Exec(add, Today.AddDays(-31).AddHours(10), 1, 5, "G-0999", 40D)
            Using f As New Reports.ReportForm
                f.LoadDeletedGiftReport()
                Dim shown As DataTable = CType(Member(f, "SolvaRex"), DataSet).Tables("DeletedGiftCerts")
                Assert.Equal({"G-1001"}, shown.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("SerialNum"))).ToArray())
            End Using
        End Using
    End Sub

End Class
