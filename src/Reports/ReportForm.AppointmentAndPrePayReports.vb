' Builds and displays appointment, client-referral and prepaid-account reports on this form. Each
' method follows the same path: it checks screen access while ReportCode is still 0, sets
' ReportCode and _activeReport, seeds StartDate and EndDate on first load, builds an OLE DB SQL
' string with #MM/dd/yyyy# date literals, fills a table of the shared SolvaRex dataset and binds
' it to a C1 report. The report is then either passed to ShowReport or rendered to a PDF beside
' the executable, after which the form closes. The appointment methods use _hasDateFilter as a
' re-entry guard: they set it on entry and clear it when they finish normally. SolvaRex2 holds the
' employee and client name lists that the combo-box filters look up.
Imports C1.C1Report
Imports Session
Imports SolvaRex
Imports Utilities

Namespace Reports
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    ''----------------------------------------------------------------------------------------------------------------------------------
    Public Sub LoadAppointmentReport(Optional ByVal e As Boolean = False)
        ' A True argument switches on client-filter mode. This method never clears
        ' _hasClientFilter, so later calls with False still take the client-filter branches.
        If (e = True) And Not _hasClientFilter Then
            _hasClientFilter = True
        End If
        ' The access check runs only while ReportCode is still 0, so refreshes after any report
        ' method has set a code skip it. If access is refused, the form closes before any other
        ' state changes.
        If ReportCode = 0 Then
            If Not AppointmentUtilities.CheckScreenAccess("74526", Nothing) Then
                Me.Close()
                Exit Sub
            End If
        End If
        ' A nested call made while this one is still running returns at once. The flag is set just
        ' below and cleared at the end of the method.
        If _hasDateFilter Then Exit Sub
        _hasDateFilter = True
        _activeReport = InvSoldReport
        ReportCode = 10
        Dim appointmentAdaptercommandText As String
        ' First-load setup sets the range to today only and fills the combo with "All Employees"
        ' at index 0, followed by each employee name from SolvaRex2. Index 0 therefore means no
        ' employee filter, which is why the filter below tests SelectedIndex > 0.
        If _isLoaded = False Then
            StartDate.Value = Today
            EndDate.Value = Today
            combolabel.Text = "Employee:"
            ComboBox1.Items.Add("All Employees")
            EmpNameAdapter.Fill(SolvaRex2)
            For Each myEmployee As SolvaRexDataSet.EmployeeRow In SolvaRex2.Employee.Rows
                ComboBox1.Items.Add(myEmployee.Name)
            Next
            CustPanel.Visible = True
            ComboBox1.SelectedIndex = 0
            ' SortButton2 starts checked, so the first display uses the employee branch of the
            ' report choice below.
            SortButton2.Checked = True
            _employeeListLoaded = True
            cbEmpfromSales.Text = "Just Employees with Appts"
            cbEmpfromSales.Visible = True
        End If
        DatePanel.Enabled = True
        appointmentAdaptercommandText = ""
        ' Both branches set the same captions, sort keys and filter text. Client mode also shows
        ' SortGroupBox, and it changes the ORDER BY and the third report choice further down.
        If _hasClientFilter = False Then
            SortButton0.Text = "Date Scheduled"
            SortButton1.Text = "Client Name"
            SortButton2.Text = "Employee"
            SortButton2.Visible = True
            _sortKey0 = "Date"
            _sortKey1 = "Time"
            _filterText = ""
        Else
            SortButton0.Text = "Date Scheduled"
            SortButton1.Text = "Client Name"
            _sortKey0 = "Date"
            SortGroupBox.Visible = True
            SortButton2.Text = "Employee"
            SortButton2.Visible = True
            _sortKey0 = "Date"
            _sortKey1 = "Time"
            _filterText = ""
        End If
        appointmentAdaptercommandText = "SELECT CAST(NULL AS INT) AS HOME, CAST(NULL AS INT) AS WORK, CAST(NULL AS INT) AS MOBILE,"
        ' The NULL casts give the result the ApptEmail table's columns. CreateDate and DelDate are
        ' placeholders here; the client-mode export branch later fills them from ApptDate.
        appointmentAdaptercommandText = "SELECT CAST(NULL AS INT) AS HOME, CAST(NULL AS INT) AS WORK, CAST(NULL AS INT) AS MOBILE, a.Appointment_ID, a.Client_ID, a.ApptDate, a.ApptTime, a.ApptDuration, a.Service_ID, a.CreateDate As AppEntryDate, a.Emp_ID, CAST(NULL AS DATETIME) AS CreateDate, CAST(NULL AS DATETIME) AS DelDate, s.Service, e.FirstName, e.LastName, c.Fname, c.Lname, c.Email1,"
        appointmentAdaptercommandText += " c.HomePhone, c.WorkPhone, c.CellPhone FROM (((Appointment a INNER JOIN  Client c on a.Client_ID = c.Client_ID) INNER JOIN  Employee e on a.Emp_ID = e.Emp_ID) INNER JOIN  Service s ON s.Service_ID = a.Service_ID)"
        ' The upper bound is EndDate plus one day with a strict less-than, so appointments on the
        ' whole end day are included. For example, Start and End both on day D give D <= ApptDate
        ' < D+1.
        appointmentAdaptercommandText = appointmentAdaptercommandText + " WHERE (a.ApptDate >= #" & Format(StartDate.Value, "MM/dd/yyyy") & "#"
        appointmentAdaptercommandText = appointmentAdaptercommandText + " AND a.ApptDate < #" & Format(EndDate.Value.AddDays(1), "MM/dd/yyyy") & "#)"
        ' When "Just Employees with Appts" is checked, the whole query is rebuilt. Date, time,
        ' employee and service come from sh columns, the name and email fields become sized NULL
        ' casts, and only rows with a non-null sh.Time are kept. The a.ApptDate range is still
        ' applied.
        If cbEmpfromSales.Checked Then
            appointmentAdaptercommandText = "SELECT CAST(NULL AS INT) AS HOME, CAST(NULL AS INT) AS WORK, CAST(NULL AS INT) AS MOBILE,  CAST(NULL AS INT) AS Appointment_ID, CAST(NULL AS INT) AS Client_ID, sh.Date AS ApptDate, sh.Time AS ApptTime,"
            appointmentAdaptercommandText += " CAST(NULL AS INT) AS ApptDuration, CAST(NULL AS INT) AS Service_ID, CAST(NULL AS DATETIME) AS AppEntryDate, CAST(NULL AS DATETIME) AS CreateDate, CAST(NULL AS DATETIME) AS DelDate, sh.Emp_ID, sh.Description as Service, CAST(NULL AS VARCHAR(75)) AS FirstName, CAST(NULL AS VARCHAR(75)) AS LastName, CAST(NULL AS VARCHAR(20)) AS  Fname, CAST(NULL AS VARCHAR(20)) AS  Lname, CAST(NULL AS VARCHAR(50)) AS Email1,"
            appointmentAdaptercommandText += " c.HomePhone, c.WorkPhone, c.CellPhone FROM ((((Appointment a INNER JOIN  Client c on a.Client_ID = c.Client_ID) INNER JOIN  Employee e on a.Emp_ID = e.Emp_ID) INNER JOIN  Service s ON s.Service_ID = a.Service_ID)"
            appointmentAdaptercommandText = appointmentAdaptercommandText + " WHERE (a.ApptDate >= #" & Format(StartDate.Value, "MM/dd/yyyy") & "#"
            appointmentAdaptercommandText = appointmentAdaptercommandText + " AND a.ApptDate < #" & Format(EndDate.Value.AddDays(1), "MM/dd/yyyy") & "#)"
            appointmentAdaptercommandText += " AND sh.Time IS NOT NULL"
        End If
        ' The combo text is matched against SolvaRex2.Employee, with single quotes doubled so
        ' names containing apostrophes still parse in the Select expression. Only the first
        ' matching row's Emp_ID is used, so two employees with the same name both resolve to the
        ' first one.
        If ComboBox1.SelectedIndex > 0 Then
            Dim selectedRows() As SolvaRexDataSet.EmployeeRow
            selectedRows = SolvaRex2.Employee.Select("Name='" & ComboBox1.Text.Replace("'", "''") & "'")
            appointmentAdaptercommandText = appointmentAdaptercommandText & " and e.Emp_ID=" & CStr(selectedRows(0).Emp_ID) & " "
        End If
        ' An ORDER BY is appended only in client-filter mode; otherwise the query is sent without
        ' one.
        If _hasClientFilter = True Then
            If SortButton0.Checked Then
                appointmentAdaptercommandText = appointmentAdaptercommandText & " order by a.CreateDate"
            Else
                appointmentAdaptercommandText = appointmentAdaptercommandText & " order by CreateDate"
            End If
        End If
        ' Clear empties every table in the shared SolvaRex dataset, so data from any earlier
        ' report is gone before this fill.
        SolvaRex.Clear()
        AppointmentAdapter.SelectCommand.CommandText = appointmentAdaptercommandText
        AppointmentAdapter.Fill(SolvaRex)
        AppendPrivateDescriptions()
        ' The count is the number of rows returned after post-processing. For example, 12 rows
        ' give "Appts:12".
        CountSummary = "Appts:" & CStr(SolvaRex.ApptEmail.Rows.Count)
        ' The checked sort button picks the layout: button 0 gives ApptReport, button 1 gives
        ' ApptNameReport, and otherwise ApptEmpReport. In client mode the third choice uses the
        ' ApptForExport layout instead.
        If _hasClientFilter = False Then
            If SortButton0.Checked Then
                ApptReport.DataSource.Recordset = SolvaRex.ApptEmail
                ShowReport(ApptReport)
            ElseIf SortButton1.Checked Then
                ApptNameReport.DataSource.Recordset = SolvaRex.ApptEmail
                ShowReport(ApptNameReport)
            Else
                ApptEmpReport.DataSource.Recordset = SolvaRex.ApptEmail
                ShowReport(ApptEmpReport)
            End If
        Else
            If SortButton0.Checked Then
                ApptReport.DataSource.Recordset = SolvaRex.ApptEmail
                ShowReport(ApptReport)
            ElseIf SortButton1.Checked Then
                ApptNameReport.DataSource.Recordset = SolvaRex.ApptEmail
                ShowReport(ApptNameReport)
            Else
                ' Each row's CreateDate and DelDate are overwritten with ApptDate formatted as a
                ' short date and as "hh:mm tt". The rows are then taken in CreateDate, DelDate
                ' order and merged into a fresh dataset, which becomes the export report's source.
                For Each myRow As SolvaRexDataSet.ApptEmailRow In SolvaRex.ApptEmail.Rows
                    myRow.CreateDate = Format(myRow.ApptDate, "d")
                    myRow.DelDate = Format(myRow.ApptDate, "hh:mm tt")
                Next
                Dim MyPrintableData As New SolvaRexDataSet
                MyPrintableData.Merge(SolvaRex.ApptEmail.Select("", "CreateDate,DelDate"))
                ApptForExport.DataSource.Recordset = MyPrintableData.ApptEmail
                ShowReport(ApptForExport)
            End If
        End If
        ' Clearing the guard allows the next refresh to run.
        _hasDateFilter = False
    End Sub
    ''----------------------------------------------------------------------------------------------------------------------------------
    Public Sub ExportAppointmentPdf()
        Dim currentappointment As SolvaRexDataSet.ApptEmailRow
        Dim appointmentAdaptercommandText As String
        ' This uses the same re-entry guard as LoadAppointmentReport.
        If _hasDateFilter Then Exit Sub
        _hasDateFilter = True

        ReportCode = 10
        StartDate.Value = Today
        ' The range runs from today to a fixed far-future end date, so every appointment from
        ' today onward is exported.
        EndDate.Value = New Date(2037, 12, 31)
        appointmentAdaptercommandText = ""
        appointmentAdaptercommandText = "SELECT CAST(NULL AS INT) AS HOME, CAST(NULL AS INT) AS WORK, CAST(NULL AS INT) AS MOBILE,"
        appointmentAdaptercommandText = "SELECT CAST(NULL AS INT) AS HOME, CAST(NULL AS INT) AS WORK, CAST(NULL AS INT) AS MOBILE, a.Appointment_ID, a.Client_ID, a.ApptDate, a.ApptTime, a.ApptDuration, a.Service_ID, a.CreateDate As AppEntryDate, a.Emp_ID, CAST(NULL AS DATETIME) AS CreateDate, CAST(NULL AS DATETIME) AS DelDate, s.Service, e.FirstName, e.LastName, c.Fname, c.Lname, c.Email1,"
        appointmentAdaptercommandText += " c.HomePhone, c.WorkPhone, c.CellPhone FROM (((Appointment a INNER JOIN  Client c on a.Client_ID = c.Client_ID) INNER JOIN  Employee e on a.Emp_ID = e.Emp_ID) INNER JOIN  Service s ON s.Service_ID = a.Service_ID)"
        appointmentAdaptercommandText = appointmentAdaptercommandText + " WHERE (a.ApptDate >= #" & Format(StartDate.Value, "MM/dd/yyyy") & "#"
        appointmentAdaptercommandText = appointmentAdaptercommandText + " AND a.ApptDate < #" & Format(EndDate.Value.AddDays(1), "MM/dd/yyyy") & "#)"
        appointmentAdaptercommandText = appointmentAdaptercommandText + " order by a.CreateDate"

        SolvaRex.Clear()
        AppointmentAdapter.SelectCommand.CommandText = appointmentAdaptercommandText
        AppointmentAdapter.Fill(SolvaRex)
        AppendPrivateDescriptions()
        ' From here on, the form's ApptReport refers to the ApptForExport report object. That
        ' includes the date-sorted branch of LoadAppointmentReport.
        ApptReport = ApptForExport
        ' The export layout gets the same date and time text in CreateDate and DelDate as the
        ' client-mode export branch, and the rows are then merged in that order.
        For Each currentappointment In SolvaRex.ApptEmail.Rows
            currentappointment.CreateDate = Format(currentappointment.ApptDate, "d")
            currentappointment.DelDate = Format(currentappointment.ApptDate, "hh:mm tt")
        Next
        CountSummary = "Appts:" & CStr(SolvaRex.ApptEmail.Rows.Count)
        Dim MyPrintableData As New SolvaRexDataSet
        MyPrintableData.Merge(SolvaRex.ApptEmail.Select("", "CreateDate,DelDate"))

        ApptReport.DataSource.Recordset = MyPrintableData.ApptEmail
        ' Each header field is written only if the layout contains it, so layouts without these
        ' fields still render. Their text comes from AppState values.
        If ApptReport.Fields.Contains("dtCompName") Then ApptReport.Fields("dtCompName").Text = AppState.State

        If ApptReport.Fields.Contains("dtAddr") Then ApptReport.Fields("dtAddr").Text = AppState.State & ", " & AppState.FilterText & ", " & " " & AppState.SearchText & "  " & AppState.SelectedCode

        If ApptReport.Fields.Contains("dateOutPut") Then
            ' DateRangeText is stored on the form as well as being written into the field.
            DateRangeText = Format(StartDate.Value, "MM/dd/yyyy") & " - " & Format(EndDate.Value, "MM/dd/yyyy")
            ApptReport.Fields("dateOutPut").Text = DateRangeText
        End If
        ' "Long Date" is applied to StartDate, which is today here.
        If ApptReport.Fields.Contains("Date") Then ApptReport.Fields("Date").Text = Format(StartDate.Value, "Long Date")

        If ApptReport.Fields.Contains("dtHoliday") Then ApptReport.Fields("dtHoliday").Text = "Appts For Date Range: " & AppState.State & " " & AppState.SearchText & "  " & AppState.SelectedCode
        If ApptReport.Fields.Contains("dtCountOutput") Then ApptReport.Fields("dtCountOutput").Text = CountSummary
        ' The file ApptSchedule.pdf is written to the executable's folder. The steps that follow
        ' reset the guard, mark the form loaded, clear AppState.IsBusy and re-enable
        ' AppState.ReportSettings before the form closes.
        ApptReport.RenderToFile(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "\ApptSchedule.pdf", FileFormatEnum.PDF)
        _hasDateFilter = False
        _isLoaded = True
        AppState.IsBusy = False
        AppState.ReportSettings.Enabled = True
        Me.Close()
    End Sub
    '' ------------------------ make email appointment list
    Public Sub ExportMakeAppointmentReport()
        If _hasDateFilter Then Exit Sub
        _hasDateFilter = True
        _activeReport = InvSoldReport
        ReportCode = 45

        StartDate.Value = Today
        EndDate.Value = New Date(2037, 12, 31)
        Dim appointmentAdaptercommandText As String = ""
        ' ApptMonth is the month number of ApptDate. The filter is on the entry date (CreateDate
        ' from today) plus Status 1, not on ApptDate. For example, an appointment entered today
        ' for next month is listed, while one entered yesterday for tomorrow is not. EndDate is
        ' set but not used in this query.
        appointmentAdaptercommandText = "SELECT DATEPART(month, ApptDate) AS ApptMonth,"
        appointmentAdaptercommandText += " a.Appointment_ID, a.Client_ID, a.ApptDate, a.ApptTime, a.ApptDuration, a.Service_ID, a.CreateDate As AppEntryDate, a.Emp_ID, s.Service, e.FirstName, e.LastName, c.Fname, c.Lname, c.Email1,"
        appointmentAdaptercommandText += " c.HomePhone, c.WorkPhone, c.CellPhone FROM (((Appointment a INNER JOIN  Client c on a.Client_ID = c.Client_ID) INNER JOIN  Employee e on a.Emp_ID = e.Emp_ID) INNER JOIN  Service s ON s.Service_ID = a.Service_ID)"
        appointmentAdaptercommandText = appointmentAdaptercommandText + " WHERE a.CreateDate >= #" & Format(StartDate.Value, "MM/dd/yyyy") & "#"
        appointmentAdaptercommandText += " and a.Status=1  order by CreateDate"

        SolvaRex.Clear()
        AppointmentAdapter.SelectCommand.CommandText = appointmentAdaptercommandText
        AppointmentAdapter.Fill(SolvaRex)

        AppendPrivateDescriptions()
        ' Both post-processing calls run on the freshly filled ApptEmail rows after the fill and
        ' before the table is bound to makeappt2.
        FillOriginalEntryNames()
        makeappt2.DataSource.Recordset = SolvaRex.ApptEmail
        ' The file makeappt2.pdf is written to the executable's folder, then the same state reset
        ' and close as the schedule export follow.
        makeappt2.RenderToFile(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "\makeappt2.pdf", FileFormatEnum.PDF)
        'now exit form
        _hasDateFilter = False
        _isLoaded = True
        AppState.IsBusy = False
        AppState.ReportSettings.Enabled = True
        Me.Close()
    End Sub
    ''---------------------------------------------------------------------------------
    Public Sub ShowClientReferrals()
        Dim CurrentRow As SolvaRexDataSet.ClientReferralRow
        ' The client-referral reports use a different access code from the appointment and prepay
        ' reports.
        If ReportCode = 0 Then
            If Not AppointmentUtilities.CheckScreenAccess("74847", Nothing) Then
                Me.Close()
                Exit Sub
            End If
        End If
        ReportCode = 28
        _activeReport = ClientReferral
        If _isLoaded = False Then
            ' The default range is the current calendar month: the first day to the day before the
            ' first of next month. A 30-day month gives days 1 to 30.
            StartDate.Value = New Date(Today.Year, Today.Month, 1)
            EndDate.Value = StartDate.Value.AddMonths(1).AddDays(-1)
            SortGroupBox.Visible = False
        End If
        ' Only ClientReferral is cleared, so other SolvaRex tables keep their data.
        SolvaRex.ClientReferral.Clear()
        DatePanel.Enabled = True
        Dim clientadaptercommandtext As String
        clientadaptercommandtext = ""
        ' ReferredClients_ID is part of the GROUP BY, so each group is a single
        ' client/referred-client pair. NumberReferred counts the entries for that pair within the
        ' range. The second Client join (cc) supplies the rFname and rLname columns.
        clientadaptercommandtext = "Select cr.Client_ID, Count(cr.ReferredClients_ID) AS NumberReferred, c.Fname, c.Lname, c.Email1,"
        clientadaptercommandtext = clientadaptercommandtext + " cr.ReferredClients_ID, cc.Fname AS rFname, cc.Lname AS rLname, 00000000000 AS LastVisit From ((ClientReferrals cr INNER JOIN Client c ON c.Client_ID = cr.Client_ID) INNER JOIN Client cc ON cc.Client_ID = cr.ReferredClients_ID) "
        clientadaptercommandtext = clientadaptercommandtext + " Where (cr.EntryDate>= #" & Format(StartDate.Value, "MM/dd/yyyy") & "# AND cr.EntryDate < #" & Format(EndDate.Value.AddDays(1), "MM/dd/yyyy") & "#)"
        clientadaptercommandtext = clientadaptercommandtext + " GROUP BY cr.Client_ID, c.Fname, c.Lname, c.Email1, cr.ReferredClients_ID, cc.Fname, cc.Lname  ORDER BY c.Lname "
        ClientAdapter.SelectCommand.CommandText = clientadaptercommandtext
        ClientAdapter.Fill(SolvaRex, SolvaRex.ClientReferral.TableName)
        ' Null names are replaced with "" first, because reading a null column through a typed row
        ' throws. The combined names are trimmed, so a row with only a last name gives that name
        ' with no leading space.
        For Each CurrentRow In SolvaRex.ClientReferral.Rows
            If CurrentRow.IslnameNull Then CurrentRow.lname = ""
            If CurrentRow.IsfnameNull Then CurrentRow.fname = ""
            If CurrentRow.IsrlnameNull Then CurrentRow.rlname = ""
            If CurrentRow.IsrfnameNull Then CurrentRow.rfname = ""
            CurrentRow.ClientName = (CurrentRow.fname + " " + CurrentRow.lname).Trim
            CurrentRow.ReferredBy = (CurrentRow.rfname + " " + CurrentRow.rlname).Trim
            ' LastVisit is overwritten for each row with one GetDrawerDateById call, using that
            ' row's Client_ID.
            CurrentRow.LastVisit = AppointmentUtilities.GetDrawerDateById(CurrentRow.Client_ID)
        Next

        ClientReferral.DataSource.Recordset = SolvaRex.ClientReferral
        ShowReport(ClientReferral)
    End Sub
    Public Sub ShowEmployeeClientReferrals()
        Dim CurrentRow As SolvaRexDataSet.ClientReferralRow
        If ReportCode = 0 Then
            If Not AppointmentUtilities.CheckScreenAccess("74847", Nothing) Then
                Me.Close()
                Exit Sub
            End If
        End If
        ' This works like ShowClientReferrals, but the query also selects and groups by c.Emp_ID.
        ' The combined names are not trimmed, so a missing first name leaves a leading space.
        ReportCode = 29
        If _isLoaded = False Then
            StartDate.Value = New Date(Today.Year, Today.Month, 1)
            EndDate.Value = StartDate.Value.AddMonths(1).AddDays(-1)
            SortGroupBox.Visible = False
        End If

        DatePanel.Enabled = True
        _activeReport = EmpClientReferral

        SolvaRex.ClientReferral.Clear()
        Dim clientadaptercommandtext As String
        clientadaptercommandtext = ""
        clientadaptercommandtext = "Select cr.Client_ID, Count(cr.ReferredClients_ID) AS NumberReferred, c.Fname, c.Lname, c.Email1, cr.ReferredClients_ID, cc.Fname AS rFname, cc.Lname AS rLname,"
        clientadaptercommandtext = clientadaptercommandtext + " 00000000000 AS LastVisit, c.Emp_ID From ((ClientReferrals cr INNER JOIN Client c ON c.Client_ID = cr.Client_ID) INNER JOIN Client cc ON cc.Client_ID = cr.ReferredClients_ID)"
        clientadaptercommandtext = clientadaptercommandtext + " Where (cr.EntryDate>= #" & Format(StartDate.Value, "MM/dd/yyyy") & "# AND cr.EntryDate < #" & Format(EndDate.Value.AddDays(1), "MM/dd/yyyy") & "#)"
        clientadaptercommandtext = clientadaptercommandtext + " GROUP BY cr.Client_ID, c.Fname, c.Lname, c.Email1 , cr.ReferredClients_ID, cc.Fname, cc.Lname, c.Emp_ID ORDER BY c.Lname"
        ClientAdapter.SelectCommand.CommandText = clientadaptercommandtext
        ClientAdapter.Fill(SolvaRex, SolvaRex.ClientReferral.TableName)
        For Each CurrentRow In SolvaRex.ClientReferral.Rows
            If CurrentRow.IslnameNull Then CurrentRow.lname = ""
            If CurrentRow.IsfnameNull Then CurrentRow.fname = ""
            If CurrentRow.IsrlnameNull Then CurrentRow.rlname = ""
            If CurrentRow.IsrfnameNull Then CurrentRow.rfname = ""
            CurrentRow.ClientName = CurrentRow.fname + " " + CurrentRow.lname
            CurrentRow.ReferredBy = CurrentRow.rfname + " " + CurrentRow.rlname
            CurrentRow.LastVisit = AppointmentUtilities.GetDrawerDateById(CurrentRow.Client_ID)
        Next

        EmpClientReferral.DataSource.Recordset = SolvaRex.ClientReferral
        ShowReport(EmpClientReferral)
    End Sub
    Public Sub ShowPrePayActivity()
        If ReportCode = 0 Then
            If Not AppointmentUtilities.CheckScreenAccess("74526", Nothing) Then
                Me.Close()
                Exit Sub
            End If
        End If
        _activeReport = PrePayListing
        ReportCode = 35
        ' SortGroupBox is hidden on first load, but it is shown again just below on every call, so
        ' it always ends visible.
        If _isLoaded = False Then
            StartDate.Value = New Date(Today.Year, Today.Month, 1)
            EndDate.Value = StartDate.Value.AddMonths(1).AddDays(-1)
            SortGroupBox.Visible = False
        End If
        DatePanel.Enabled = True
        SortGroupBox.Visible = True
        SortButton0.Text = "Date"
        SortButton1.Text = "PrePaySales ID"
        SortButton2.Text = "Client Name"
        SortButton2.Visible = True
        _sortKey0 = "Date"
        _sortKey1 = "Pre-Paid_ID"
        _filterText = "Client Name"
        Dim myprepaysales As System.Data.OleDb.OleDbDataAdapter
        Dim PrePaySalesCommandText As String
        PrePaySalesCommandText = ""
        PrePaySalesCommandText = "SELECT ps.TxnDate, ps.PrePaySales_ID, cmp.CommPkg_ID, cmp.Description AS PrePayAcct,"
        ' TxnQty is a constant zero column. Rev is the package's Price minus its PurchasePrice; a
        ' price of 100 and a purchase price of 80 give Rev 20.
        PrePaySalesCommandText = PrePaySalesCommandText + " cmp.PurchasePrice, 00.00 AS TxnQty, (cmp.Price - cmp.PurchasePrice) AS Rev, ps.Client_ID AS SoldToClientID, ps.Emp_ID,	st.TxnType as [Type] "
        PrePaySalesCommandText = PrePaySalesCommandText + " FROM	((PrePaySales ps INNER JOIN CommissionPkg cmp ON ps.CommPkg_ID = cmp.CommPkg_ID) INNER JOIN ServiceTxnType st ON ps.TxnType_ID=st.TxnType_ID)"
        PrePaySalesCommandText = PrePaySalesCommandText + " WHERE (ps.TxnDate >= #" & Format(StartDate.Value, "MM/dd/yyyy") & "#"
        PrePaySalesCommandText = PrePaySalesCommandText + " AND ps.TxnDate < #" & Format(EndDate.Value.AddDays(1), "MM/dd/yyyy") & "#)"
        ' A new adapter is created on OleDbConnection1 for each call.
        myprepaysales = New System.Data.OleDb.OleDbDataAdapter(PrePaySalesCommandText, OleDbConnection1)
        myprepaysales.SelectCommand.CommandText = PrePaySalesCommandText
        ' Only PrePayTransactions is cleared, then it is filled by table name.
        SolvaRex.PrePayTransactions.Clear()
        myprepaysales.Fill(SolvaRex, "PrePayTransactions")
        PrePayActivityReport.DataSource.Recordset = SolvaRex.PrePayTransactions
        ShowReport(PrePayActivityReport)
    End Sub
    Public Sub ShowPrePaySales()
        If ReportCode = 0 Then
            If Not AppointmentUtilities.CheckScreenAccess("74526", Nothing) Then
                Me.Close()
                Exit Sub
            End If
        End If
        _activeReport = PrePayListing
        ReportCode = 33
        ' The date panel and sort options are disabled and hidden because this query has no date
        ' or sort parameters.
        DatePanel.Enabled = False
        SortGroupBox.Visible = False
        Dim myprepaysales As System.Data.OleDb.OleDbDataAdapter
        Dim PrePaySalesCommandText As String = ""

        ' Balance is the SUM of ServiceQty over the LEFT JOINed Sales rows, grouped per
        ' transaction ID and quantity. A group with PrePaySales_ID 1 and PrePayTxn_ID 1 fails all
        ' three WHERE tests and is dropped. A sale with ID 1 and no Sales rows has a NULL sum and
        ' a NULL transaction ID, so the HAVING clause drops it as well.
        PrePaySalesCommandText = "SELECT p.PrePaySales_ID, p.TxnDate, (cmp.Description + ' - ' + cl.Fname + ' ' + cl.Lname) AS name, ('SALES ACCT - ' + cmp.Description) AS [Type],"
        PrePaySalesCommandText = PrePaySalesCommandText + " SUM(s.ServiceQty) AS Balance, 0 AS PrepayQty,	            st.Description as Description, s.PrePayTxn_Id AS TxnId, s.ServiceQty, 0 AS UsageMinutes"
        PrePaySalesCommandText = PrePaySalesCommandText + " FROM ((((PrePaySales p INNER JOIN CommissionPkg cmp ON p.CommPkg_ID = cmp.CommPkg_ID)  INNER JOIN ServiceTxnType st ON st.TxnType_ID=p.TxnType_ID)  INNER JOIN Client cl ON p.Client_ID = cl.Client_ID) LEFT JOIN Sales s ON s.PrePaySales_ID=p.PrePaySales_ID)"
        PrePaySalesCommandText = PrePaySalesCommandText + " WHERE (p.PrePaySales_ID>1 or s.PrePayTxn_ID is null or s.PrePayTxn_ID>1)  GROUP BY p.PrePaySales_ID, p.TxnDate, Cmp.Description, cl.Fname, cl.Lname, st.Description, s.PrePayTxn_Id, s.ServiceQty HAVING (-Sum(s.ServiceQty)<>0 or p.PrePaySales_ID>1 or s.PrePayTxn_Id>1) order by name, type"

        myprepaysales = New System.Data.OleDb.OleDbDataAdapter(PrePaySalesCommandText, OleDbConnection1)
        myprepaysales.SelectCommand.CommandText = PrePaySalesCommandText
        SolvaRex.PrePaySales.Clear()
        ' The rows are filled into a separate dataset and then merged into
        ' SolvaRex.PrePaySales.
        Dim MyDataHolder As New SolvaRexDataSet
        myprepaysales.Fill(MyDataHolder, "PrePaySales")
        SolvaRex.PrePaySales.Merge(MyDataHolder.PrePaySales)
        PrePayListing.DataSource.Recordset = SolvaRex.PrePaySales
        ShowReport(PrePayListing)
    End Sub
    Public Sub ShowPrePayAccount()
        Dim CurrentPrepaySale As SolvaRexDataSet.PrePayTransactionsRow
        If ReportCode = 0 Then
            If Not AppointmentUtilities.CheckScreenAccess("74526", Nothing) Then
                Me.Close()
                Exit Sub
            End If
        End If
        _activeReport = PrePayAcctReport
        ReportCode = 34
        DatePanel.Enabled = True
        ' On first load, the client combo is filled from SolvaRex2 with nothing selected, and the
        ' report is shown without data before returning. Account data loads only on a later call,
        ' once _isLoaded is true and a client is chosen.
        If _isLoaded = False Then
            StartDate.Value = New Date(Today.Year, Today.Month, 1)
            EndDate.Value = StartDate.Value.AddMonths(1).AddDays(-1)
            SortGroupBox.Visible = False
            combolabel.Text = "Client(from Sales):"
            ClientNamedapter.Fill(SolvaRex2)
            For Each myClient As SolvaRexDataSet.ClientRow In SolvaRex2.Client.Rows
                ComboBox1.Items.Add(myClient.FullName)
            Next
            CustPanel.Visible = True
            ComboBox1.SelectedIndex = -1
            ShowReport(PrePayAcctReport)
            Exit Sub
        End If
        Dim myprepaysales As System.Data.OleDb.OleDbDataAdapter
        Dim PrePaySalesCommandText As String = ""

        PrePaySalesCommandText = "SELECT p.PrePaySales_ID, p.TxnDate, (cmp.Description + ' - ' + cl.Fname + ' ' + cl.Lname) AS name, ('SALES ACCT - ' + cmp.Description) AS [Type],"
        PrePaySalesCommandText = PrePaySalesCommandText + " SUM(s.ServiceQty) AS Balance, 0 AS PrepayQty,	            st.Description as Description, s.PrePayTxn_Id AS TxnId, s.ServiceQty, 0 AS UsageMinutes"
        PrePaySalesCommandText = PrePaySalesCommandText + " FROM ((((PrePaySales p INNER JOIN CommissionPkg cmp ON p.CommPkg_ID = cmp.CommPkg_ID)  INNER JOIN ServiceTxnType st ON st.TxnType_ID=p.TxnType_ID)  INNER JOIN Client cl ON p.Client_ID = cl.Client_ID) LEFT JOIN Sales s ON s.PrePaySales_ID=p.PrePaySales_ID)"
        Dim ClientIdNumber As Integer = 0
        ' The selected name is looked up with quotes doubled, and the first match's Client_ID is
        ' used. Because Sales is LEFT JOINed, filtering on s.ClientFromSales_ID drops prepaid
        ' sales that have no Sales rows.
        If ComboBox1.SelectedIndex > -1 Then
            Dim selectedRow() As SolvaRexDataSet.ClientRow
            selectedRow = SolvaRex2.Client.Select("FullName='" & ComboBox1.Text.Replace("'", "''") & "'")

            ClientIdNumber = selectedRow(0).Client_ID
            PrePaySalesCommandText = PrePaySalesCommandText + " WHERE s.ClientFromSales_ID=" & CStr(ClientIdNumber)
        Else
            ' With no client selected, the report is shown as it is and no query runs.
            ShowReport(PrePayAcctReport)
            Exit Sub
        End If

        myprepaysales = New System.Data.OleDb.OleDbDataAdapter(PrePaySalesCommandText, OleDbConnection1)
        myprepaysales.SelectCommand.CommandText = PrePaySalesCommandText
        ' This clears every table in SolvaRex, not only PrePaySales. The Starting Balance rows
        ' added below therefore go into an empty PrePayTransactions table.
        SolvaRex.Clear()
        Dim MyDataHolder As New SolvaRexDataSet
        myprepaysales.Fill(MyDataHolder, "PrePaySales")
        SolvaRex.PrePaySales.Merge(MyDataHolder.PrePaySales)

        MyDataHolder = New SolvaRexDataSet
        ' This loads every PrePayxn row for the client regardless of date; the loop below applies
        ' StartDate and EndDate.
        PrePaySalesCommandText = "Select * from PrePayxn where client_id=" & CStr(ClientIdNumber) & " "
        myprepaysales = New System.Data.OleDb.OleDbDataAdapter(PrePaySalesCommandText, OleDbConnection1)
        myprepaysales.Fill(MyDataHolder, "PrePayTransactions")

        Dim PrepaySalesArray() As SolvaRexDataSet.PrePayTransactionsRow
        ' Sorting by account and then date keeps each account's rows together and in date order.
        ' The loop depends on this to start one Starting Balance row per account and carry a
        ' correct running balance.
        PrepaySalesArray = MyDataHolder.PrePayTransactions.Select("", "PrePaySales_ID,TxnDate")
        ' running total for each prepaid account
        Dim PrepaySalesNumber As Integer = 0
        Dim TempBalance As Integer = 0

        For Each CurrentPrepaySale In PrepaySalesArray
            ' AddedRow has no initializer, and a VB local inside a loop keeps its value across
            ' iterations. That is how later rows of the same account still update the Starting
            ' Balance row created when the account began.
            Dim AddedRow As SolvaRexDataSet.PrePayTransactionsRow
            ' PrepaySalesNumber starts at 0, so the first row opens an account unless its
            ' PrePaySales_ID is 0.
            If PrepaySalesNumber <> CurrentPrepaySale.PrePaySales_ID Then
                'start a new account with its starting balance
                PrepaySalesNumber = CurrentPrepaySale.PrePaySales_ID
                AddedRow = SolvaRex.PrePayTransactions.NewPrePayTransactionsRow
                AddedRow.PrePaySales_ID = PrepaySalesNumber
                AddedRow.Description = "Starting Balance"
                AddedRow.Balance = 0
                AddedRow.TxnID = 0
                AddedRow.UsageMinutes = 0
                AddedRow.ServiceQty = 0
                TempBalance = 0
                SolvaRex.PrePayTransactions.AddPrePayTransactionsRow(AddedRow)
            End If
            ' Rows dated before StartDate are not listed; they are folded into the Starting
            ' Balance row. Negative quantities add their size to TxnID and ServiceQty, and other
            ' quantities add to UsageMinutes. For example, earlier quantities +10 and -4 give
            ' Balance 6, UsageMinutes 10, TxnID 4 and ServiceQty 4, and TempBalance carries the 6
            ' forward.
            If CurrentPrepaySale.TxnDate < StartDate.Value Then
                AddedRow.Balance = AddedRow.Balance + CurrentPrepaySale.ServiceQty
                TempBalance = AddedRow.Balance
                If CurrentPrepaySale.ServiceQty < 0 Then
                    AddedRow.TxnID = AddedRow.TxnID + -(CurrentPrepaySale.ServiceQty)
                    AddedRow.ServiceQty = AddedRow.ServiceQty + -(CurrentPrepaySale.ServiceQty)
                Else
                    AddedRow.UsageMinutes = AddedRow.UsageMinutes + CurrentPrepaySale.ServiceQty
                End If
            Else
                ' Rows dated after EndDate are skipped and do not change the running balance.
                If CurrentPrepaySale.TxnDate <= EndDate.Value Then
                    Dim tempArray() As SolvaRexDataSet.PrePayTransactionsRow
                    ' Merge takes an array of rows, so the single row is wrapped in a one-element
                    ' array.
                    ReDim tempArray(0)
                    tempArray(0) = CurrentPrepaySale
                    ' Each in-range row shows the running balance after its own quantity. Negative
                    ' quantities are shown as positive in TxnID and ServiceQty. For example,
                    ' TempBalance 6 and a row of -2 give Balance 4, TxnID 2, ServiceQty 2 and
                    ' UsageMinutes 0.
                    CurrentPrepaySale.Balance = TempBalance + CurrentPrepaySale.ServiceQty
                    TempBalance = TempBalance + CurrentPrepaySale.ServiceQty
                    If CurrentPrepaySale.ServiceQty < 0 Then
                        CurrentPrepaySale.TxnID = -(CurrentPrepaySale.ServiceQty)
                        CurrentPrepaySale.ServiceQty = -(CurrentPrepaySale.ServiceQty)
                        CurrentPrepaySale.UsageMinutes = 0
                    Else
                        CurrentPrepaySale.UsageMinutes = CurrentPrepaySale.ServiceQty
                        CurrentPrepaySale.TxnID = 0
                    End If
                    ' The adjusted row belongs to MyDataHolder. Merging it is what puts it into
                    ' SolvaRex, where the subreport reads it.
                    SolvaRex.Merge(tempArray)
                End If
            End If
        Next
        ' The main report lists the PrePaySales rows, and the subreport in the "reportName" field
        ' lists the PrePayTransactions rows built above.
        PrePayAcctReport.DataSource.Recordset = SolvaRex.PrePaySales
        PrePayAcctReport.Fields("reportName").Subreport.DataSource.Recordset = SolvaRex.PrePayTransactions
        ShowReport(PrePayAcctReport)
    End Sub

End Class
End Namespace
