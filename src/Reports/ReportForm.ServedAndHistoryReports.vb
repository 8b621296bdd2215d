' Builds three reports: a daily cash report, a clients-served report and a client history report.
' Each run clears the shared SolvaRex dataset and fills it through adapters whose SQL is assembled
' from ResourceStrings fragments and the date pickers, then binds tables to the report's main
' source and subreports and calls ShowReport. ReportCode, _activeReport, the sort keys and
' _filterText record which report is active. _isLoaded guards the one-time setup of the date
' pickers and ComboBox1, whose list comes from SolvaRex2. SolvaRex2 is never cleared here, so name
' lookups made from the combo text keep working on later runs.
Imports c1.Win.C1FlexGrid
Imports C1.C1Report
Imports C1.C1Excel
Imports C1.Win.C1Input
Imports Localization
Imports Utilities
Imports Session
Imports DataAccess
Imports SolvaRex

Namespace Reports
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' e is an optional date string parsed with CDate. It only seeds StartDate and EndDate on first
    ''' load; after that, the pickers keep the user's values.
    ''' </summary>
    Public Sub RunDailyCashReport(Optional ByVal e As String = "")
        If Not ResourceStrings.GetFlag(360) Then Return
        ' The access check runs only while ReportCode is still 0, before any report has run in
        ' this form. On denial the form closes, and nothing is queried.
        If ReportCode = 0 AndAlso Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(66292), Nothing) Then
            Close()
            Return
        End If
        Dim sql = ""
        ' 46 marks this report as active for code elsewhere in the form that reads ReportCode.
        ReportCode = 46
        Dim reportDate = Today
        Label2.Text = ResourceStrings.GetString(73240)
        If e.Length > 0 Then reportDate = CDate(e)
        If Not _isLoaded Then
            StartDate.Value = reportDate
            EndDate.Value = reportDate
        End If
        Label3.Visible = True : EndDate.Visible = True : DatePanel.Enabled = True
        _activeReport = MultiDailyCashReport
        ' The designer report is copied with CopyFrom, and all recordset and field changes below
        ' are made on the copy, so MultiDailyCashReport's own fields stay as designed.
        Dim report = New C1.C1Report.C1Report()
        report.CopyFrom(MultiDailyCashReport)
        ' This report has no sort choices, so all three sort buttons, the group box, both sort
        ' keys and the filter text are blanked.
        SortButton0.Text = "" : SortButton0.Visible = False
        SortButton1.Text = "" : SortButton1.Visible = False
        SortButton2.Text = "" : SortButton2.Visible = False : SortGroupBox.Visible = False
        _sortKey0 = "" : _sortKey1 = "" : _filterText = ""
        ' Clearing empties every table, so rows from a previous report or date range cannot mix
        ' into this one.
        SolvaRex.Clear()
        sql = ResourceStrings.GetString(76470)
        sql += ResourceStrings.GetString(60388)
        ' The sales window is widened by a day on each side: a range of D to D gives bounds D-1
        ' and D+1.
        sql = sql & ResourceStrings.GetString(62074) & Format$(StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
        sql = sql & ResourceStrings.GetString(62110) & Format$(EndDate.Value.AddDays(+1), ResourceStrings.GetString(24666)) & ResourceStrings.GetString(60514)
        SalesAdapter.SelectCommand.CommandText = sql
        SalesAdapter.Fill(SolvaRex)
        Dim surchargeTotal As Decimal = 0
        ' The typed getters throw on DBNull, so null CCSurcharge and CC are set to 0 before
        ' summing. The total covers every Txn row that was filled.
        For Each Record As SolvaRexDataSet.TxnRow In SolvaRex.Txn.Rows
            If Record.IsCCSurchargeNull() Then Record.CCSurcharge = 0
            If Record.IsCCNull() Then Record.CC = 0
            surchargeTotal += Record.CCSurcharge
        Next
        sql = ResourceStrings.GetString(74352)
        ' The cash-drawer window runs from StartDate to the day after EndDate, with no extra day
        ' before the start.
        sql = sql & ResourceStrings.GetString(74412) & Format$(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(74456) & Format$(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(74496)
        CashDrawerAdapter.SelectCommand.CommandText = sql
        CashDrawerAdapter.Fill(SolvaRex)
        ' When the query returns no rows, the period is loaded through GetCashDrawerForPeriod and
        ' merged in instead.
        If SolvaRex.CashDrawerMgt.Rows.Count = 0 Then SolvaRex.Merge(AppointmentUtilities.GetCashDrawerForPeriod(StartDate.Value, EndDate.Value, True))
        ' The surcharge total is written only into the first CashDrawerMgt row. If there are no
        ' rows, the total is not shown.
        If SolvaRex.CashDrawerMgt.Rows.Count > 0 Then SolvaRex.CashDrawerMgt.Rows(0).Item(ResourceStrings.GetString(74524)) = surchargeTotal
        sql = ResourceStrings.GetString(75552)
        sql += ResourceStrings.GetString(75646)
        sql = sql & ResourceStrings.GetString(75798) & Format$(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(75864) & Format$(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(75544)
        sql += ResourceStrings.GetString(75926)
        CashDrawerAdapter2.SelectCommand.CommandText = sql
        CashDrawerAdapter2.Fill(SolvaRex)
        ' Codes 0 to 6 each map to a label; any other code leaves Operation as it came from the
        ' query. Code 6 embeds the client's contact text between two resource fragments.
        For Each Rec As SolvaRexDataSet.CashDrawerRow In SolvaRex.CashDrawer.Rows
            Select Case Rec.Code
                Case 0
                    Rec.Operation = ResourceStrings.GetString(69590)
                Case 1
                    Rec.Operation = ResourceStrings.GetString(75988)
                Case 2
                    Rec.Operation = ResourceStrings.GetString(76036)
                Case 3
                    Rec.Operation = ResourceStrings.GetString(76064)
                Case 4
                    Rec.Operation = ResourceStrings.GetString(76108)
                Case 5
                    Rec.Operation = ResourceStrings.GetString(76148)
                Case 6
                    Rec.Operation = ResourceStrings.GetString(69790) & AppointmentUtilities.GetClientContact(Rec.Client_ID, False) & ResourceStrings.GetString(28346)
            End Select
        Next
        ' The main report is bound to SysVals, so a single placeholder row (UID 0, CompanyName
        ' from AppState.State) is added when the table is empty. That gives the report one record
        ' to print its subreports under.
        If SolvaRex.SysVals.Rows.Count = 0 Then
            Dim Sysval = SolvaRex.SysVals.NewSysValsRow()
            Sysval.UID = 0
            Sysval.CompanyName = CStr(AppState.State)
            SolvaRex.SysVals.AddSysValsRow(Sysval)
        End If

        ' The subreports carry the data: one shows the management rows and one shows the labelled
        ' drawer operations.
        report.Fields(ResourceStrings.GetString(76208)).Subreport.DataSource.Recordset = SolvaRex.CashDrawerMgt
        report.Fields(ResourceStrings.GetString(49744)).Subreport.DataSource.Recordset = SolvaRex.CashDrawer
        ' The caption is StartDate and EndDate, formatted the same way and joined by a resource
        ' separator. The same text is set on the other subreport below.
        report.Fields(ResourceStrings.GetString(49744)).Subreport.Fields(ResourceStrings.GetString(57508)).Text = Format$(StartDate.Value, ResourceStrings.GetString(57526)) & ResourceStrings.GetString(57498) & Format$(EndDate.Value, ResourceStrings.GetString(57526))
        report.DataSource.Recordset = SolvaRex.SysVals
        report.Fields(ResourceStrings.GetString(76180)).Visible = False : report.Fields(ResourceStrings.GetString(76180)).Visible = False : report.Fields(ResourceStrings.GetString(76238)).Visible = False
        report.Fields(ResourceStrings.GetString(76208)).Subreport.Fields(ResourceStrings.GetString(57508)).Text = Format$(StartDate.Value, ResourceStrings.GetString(57526)) & ResourceStrings.GetString(57498) & Format$(EndDate.Value, ResourceStrings.GetString(57526))

        ShowReport(report)
    End Sub
    ''' <summary>
    ''' The client-served report keeps the same shape as the cash report: a parsed optional date, a
    ''' first-load setup, a copied report, a cleared dataset, then fills and binding. ReportCode
    ''' becomes 41.
    ''' </summary>
    Public Sub RunClientServedReport(Optional ByVal e As String = "")
        ' Unlike the cash report, this returns early when the flag is set.
        If ResourceStrings.GetFlag(364) Then Return
        If ReportCode = 0 AndAlso Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(66292), Nothing) Then
            Close()
            Return
        End If
        Dim sql = ""
        ReportCode = 41
        Dim reportDate = Today
        Label2.Text = ResourceStrings.GetString(76570)
        If e.Length > 0 Then reportDate = CDate(e)
        If Not _isLoaded Then
            StartDate.Value = reportDate
            EndDate.Value = reportDate
            combolabel.Text = ResourceStrings.GetString(65084)
            ' Index 0 is a fixed resource entry, and employee names follow it. Only an index above
            ' 0 adds an employee filter to the sales query.
            ComboBox1.Items.Add(ResourceStrings.GetString(65120))
            EmpNameAdapter.Fill(SolvaRex2)
            For Each Rec As SolvaRexDataSet.EmployeeRow In SolvaRex2.Employee.Rows
                ComboBox1.Items.Add(Rec.Name)
            Next
            CustPanel.Visible = True
            ComboBox1.SelectedIndex = 0
        End If
        DatePanel.Enabled = True
        _activeReport = ClientServedRepo
        Dim report = New C1.C1Report.C1Report()
        report.CopyFrom(ClientServedRepo)
        SortButton0.Text = "" : SortButton0.Visible = False
        SortButton1.Text = "" : SortButton1.Visible = False
        SortButton2.Text = "" : SortButton2.Visible = False : SortGroupBox.Visible = False
        _sortKey0 = "" : _sortKey1 = "" : _filterText = ""
        SolvaRex.Clear()
        sql = ResourceStrings.GetString(73266)
        sql += ResourceStrings.GetString(66456)
        sql = ResourceStrings.GetString(66634)
        sql += ResourceStrings.GetString(73412)
        sql += ResourceStrings.GetString(60388)
        ' The same widened window is used as in the cash report: the day before StartDate to the
        ' day after EndDate.
        sql = sql & ResourceStrings.GetString(62074) & Format$(StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
        sql = sql & ResourceStrings.GetString(62110) & Format$(EndDate.Value.AddDays(+1), ResourceStrings.GetString(24666)) & ResourceStrings.GetString(60514)
        If ComboBox1.SelectedIndex > 0 Then
            Dim Select2 As SolvaRexDataSet.EmployeeRow()
            ' The combo text is passed through Replace with resource fragments before it goes into
            ' the DataTable.Select filter. With duplicate names, the first match's Emp_ID is used.
            Select2 = SolvaRex2.Employee.Select(ResourceStrings.GetString(27686) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)) & ResourceStrings.GetString(26240))
            sql = sql & ResourceStrings.GetString(76596) & CStr(Select2(0).Emp_ID) & ResourceStrings.GetString(28346)
        End If
        sql += ResourceStrings.GetString(66590)
        SalesAdapter.SelectCommand.CommandText = sql
        SalesAdapter.Fill(SolvaRex)

        For Each Record As SolvaRexDataSet.TxnRow In SolvaRex.Txn.Rows
            ' Tips is computed by a separate GetDecimalTotal call for each transaction, keyed by
            ' TxnID.
            Record.Tips = AppointmentUtilities.GetDecimalTotal(Record.TxnID, "", "")
        Next
        ' Transaction lines are filled for the same date window. The employee condition above is
        ' appended only to the sales query.
        sql = ResourceStrings.GetString(76638)
        sql += ResourceStrings.GetString(67574)
        sql += ResourceStrings.GetString(60388)
        sql = sql & ResourceStrings.GetString(62074) & Format$(StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
        sql = sql & ResourceStrings.GetString(62110) & Format$(EndDate.Value.AddDays(+1), ResourceStrings.GetString(24666)) & ResourceStrings.GetString(60514)
        sql += ResourceStrings.GetString(67802)
        SalesDetailAdapter.SelectCommand.CommandText = sql

        SalesDetailAdapter.Fill(SolvaRex)


        For Each Rec As SolvaRexDataSet.TxnRow In SolvaRex.Txn.Rows
            ' SortDate is a string form of TxnDate in the same format as the window's upper bound.
            Rec.SortDate = Format$(Rec.TxnDate, ResourceStrings.GetString(24666))
            If AppState.IsHighContrast Then
                If Rec.IsEntryEmployeeNull() Then Rec.EntryEmployee = 0
                If Rec.EntryEmployee > 0 Then
                    Rec.EntryEmployeeName = ResourceStrings.GetString(73924) & AppointmentUtilities.GetEmployeeName(Rec.EntryEmployee)
                Else
                    Rec.EntryEmployeeName = ""
                End If
            End If

        Next
        For Each Rec As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine.Rows
            ' Each line gets its own GetClientContact call, so repeated clients are looked up once
            ' per line.
            Rec.ClientName = AppointmentUtilities.GetClientContact(Rec.Client_ID, False)
        Next

        If SolvaRex.SysVals.Rows.Count = 0 Then
            Dim Sysval = SolvaRex.SysVals.NewSysValsRow()
            Sysval.UID = 0
            Sysval.CompanyName = CStr(AppState.State)
            SolvaRex.SysVals.AddSysValsRow(Sysval)
        End If

        ' The binding is nested three levels deep: SysVals for the main report, Txn for the first
        ' subreport, and TxnLine for the subreport inside it.
        report.DataSource.Recordset = SolvaRex.SysVals
        report.Fields(ResourceStrings.GetString(76180)).Subreport.DataSource.Recordset = SolvaRex.Txn
        report.Fields(ResourceStrings.GetString(76180)).Subreport.Fields(ResourceStrings.GetString(67876)).Subreport.DataSource.Recordset = SolvaRex.TxnLine
        If AppState.AutoSave Then
            ' With AutoSave on, the resource prefix is added to the field only when the text does
            ' not already contain the marker string.
            If report.Fields(ResourceStrings.GetString(76180)).Subreport.Fields(ResourceStrings.GetString(76262)).Text.Contains(ResourceStrings.GetString(76280)) Then
            Else
                report.Fields(ResourceStrings.GetString(76180)).Subreport.Fields(ResourceStrings.GetString(76262)).Text = ResourceStrings.GetString(76310) & report.Fields(ResourceStrings.GetString(76180)).Subreport.Fields(ResourceStrings.GetString(76262)).Text
            End If
        End If
        If AppState.IsHighContrast Then
            report.Fields(ResourceStrings.GetString(76180)).Subreport.Fields(ResourceStrings.GetString(76406)).Visible = True
        End If
        ShowReport(report)
    End Sub
    ''' <summary>
    ''' e is a client ID. On first load, a positive e preselects that client in ComboBox1. This
    ''' report edits ClientHistory directly instead of a copy, so field text and positions set here
    ''' persist into the next run.
    ''' </summary>
    Public Sub RunClientHistoryReport(Optional ByVal e As Integer = 0)
        If ResourceStrings.GetFlag(368) Then Return
        ' The repeated ReportCode test has the same effect as a single one: the access check runs
        ' only before any report has set ReportCode.
        If ReportCode = 0 AndAlso ReportCode = 0 AndAlso Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(77034), Nothing) Then
            Close()
            Return
        End If

        ReportCode = 7
        _activeReport = ClientHistory
        SortButton0.Text = ResourceStrings.GetString(57742)
        SortButton1.Text = "" : SortButton1.Visible = False
        SortButton2.Text = "" : SortButton2.Visible = False
        CustPanel.Visible = True
        DatePanel.Enabled = True
        _sortKey0 = ResourceStrings.GetString(64160)
        _sortKey1 = "" : _filterText = ""
        ' Top7Panel is moved onto the form itself and brought to the front, so the Top 7 checkbox
        ' appears above the other panels.
        Top7Panel.Visible = True
        Top7Panel.Parent = Me
        Top7Panel.BringToFront()
        If Not _isLoaded Then
            ' This is a single-day report: EndDate is hidden, and every window below runs from
            ' StartDate to StartDate+1.
            EndDate.Visible = False : Label3.Visible = False
            Label2.Text = ResourceStrings.GetString(17596)
            combolabel.Text = ResourceStrings.GetString(77070)
            ComboBox1.Items.Add(ResourceStrings.GetString(77102))
            ClientNamedapter.Fill(SolvaRex2)
            For Each Rec As SolvaRexDataSet.ClientRow In SolvaRex2.Client.Rows
                ComboBox1.Items.Add(Rec.FullName)
            Next
            If e > 0 Then
                Dim Select2 As SolvaRexDataSet.ClientRow() = SolvaRex2.Client.Select(ResourceStrings.GetString(64876) & CStr(e))
                ' FindStringExact returns -1 for an unknown name. The index is then not above 0,
                ' and the all-clients branch runs.
                If Select2.Length > 0 Then ComboBox1.SelectedIndex = ComboBox1.FindStringExact(Select2(0).FullName)
            Else
                ComboBox1.SelectedIndex = 0
            End If
        End If
        ' Three queries are built in parallel. Sql feeds ClientHistoryAdapter, Par feeds
        ' TxnAdapter, and Accel feeds ClientAdapter.
        SolvaRex.Clear()
        Dim Sql As String
        Sql = ResourceStrings.GetString(77132)
        Sql += ResourceStrings.GetString(77376)
        Dim Par As String

        Par = ResourceStrings.GetString(77622)

        Par += ResourceStrings.GetString(77672)
        Sql += ResourceStrings.GetString(77800)
        Par += ResourceStrings.GetString(77800)
        Dim Accel As String
        Accel = ""
        Accel = ResourceStrings.GetString(77816)
        Accel += ResourceStrings.GetString(78070)
        Accel += ResourceStrings.GetString(78596)
        Accel = Accel & ResourceStrings.GetString(78612) & Format$(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58678)
        Accel = Accel & ResourceStrings.GetString(78662) & Format$(StartDate.Value.AddDays(+1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
        Accel += ResourceStrings.GetString(78712)
        Accel += ResourceStrings.GetString(23544)
        ' In the single-client branch, the client's ID is appended to all three queries. The
        ' client is found by full name in SolvaRex2, using the first match.
        If ComboBox1.SelectedIndex > 0 Then
            Accel += ResourceStrings.GetString(78764)
            Dim Select2 As SolvaRexDataSet.ClientRow() = SolvaRex2.Client.Select(ResourceStrings.GetString(28138) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)) & ResourceStrings.GetString(26240))
            Sql = Sql & ResourceStrings.GetString(78778) & CStr(Select2(0).Client_ID) & ResourceStrings.GetString(23544)
            Par = Par & ResourceStrings.GetString(78778) & CStr(Select2(0).Client_ID) & ResourceStrings.GetString(23544)
            ClientAdapter.SelectCommand.CommandText = Accel & ResourceStrings.GetString(78818) & CStr(Select2(0).Client_ID)
            ClientAdapter.Fill(SolvaRex)
            ' If the date-limited client query finds nothing, a second query built only from the
            ' client ID fills SolvaRex.Client.
            If SolvaRex.Client.Rows.Count = 0 Then
                ClientAdapter.SelectCommand.CommandText = ResourceStrings.GetString(78858) & CStr(Select2(0).Client_ID)
                ClientAdapter.Fill(SolvaRex)
            End If
            ' Rows after the first are marked deleted, so only one client row stays current for
            ' the report, which is bound to SolvaRex.Client.
            Dim I As Integer = 0
            If SolvaRex.Client.Rows.Count > 1 Then
                For Each Rec As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
                    If I > 0 Then Rec.Delete()
                    I += 1
                Next
            End If
        Else
            ' In the all-clients branch, Accel, Sql and Par are rebuilt from the start, with no ID
            ' condition, for the StartDate day.
            Accel = ResourceStrings.GetString(77816)
            Accel += ResourceStrings.GetString(78070)
            Accel += ResourceStrings.GetString(78596)
            Accel = Accel & ResourceStrings.GetString(78612) & Format$(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58678)
            Accel = Accel & ResourceStrings.GetString(78662) & Format$(StartDate.Value.AddDays(+1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
            Accel += ResourceStrings.GetString(78712)
            ClientAdapter.SelectCommand.CommandText = Accel
            ClientAdapter.Fill(SolvaRex)
            Sql = ResourceStrings.GetString(78950)
            Sql += ResourceStrings.GetString(79194)
            Sql += ResourceStrings.GetString(78596)
            Sql = Sql & ResourceStrings.GetString(79538) & Format$(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58678)
            Sql = Sql & ResourceStrings.GetString(79578) & Format$(StartDate.Value.AddDays(+1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
            Par = ResourceStrings.GetString(79618)
            Par += ResourceStrings.GetString(78596)
            Par = Par & ResourceStrings.GetString(79538) & Format$(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58678)
            Par = Par & ResourceStrings.GetString(79578) & Format$(StartDate.Value.AddDays(+1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
        End If
        Sql += ResourceStrings.GetString(79896)
        ClientHistoryAdapter.SelectCommand.CommandText = Sql

        ClientHistoryAdapter.Fill(SolvaRex)
        ' The main report iterates client rows, and the subreports below attach history,
        ' appointments and lines to them.
        ClientHistory.DataSource.Recordset = SolvaRex.Client

        TxnAdapter.SelectCommand.CommandText = Par
        ' TxnAdapter fills its own dataset so that its Txn rows stay out of SolvaRex.Txn.
        Dim HistorySet = New SolvaRexDataSet()
        TxnAdapter.Fill(HistorySet)
        ' Par is reused for a third query, which runs through DatabaseHelper.FillPbDataSet. The
        ' result is merged into HistorySet, whose Txn and PrePayTransactions tables are read
        ' below.
        Par = ResourceStrings.GetString(79980)
        Par += ResourceStrings.GetString(80206)
        Par += ResourceStrings.GetString(80726)
        If ComboBox1.SelectedIndex > 0 Then
            Dim Select2 As SolvaRexDataSet.ClientRow() = SolvaRex2.Client.Select(ResourceStrings.GetString(28138) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)) & ResourceStrings.GetString(26240))
            Par = Par & ResourceStrings.GetString(80824) & CStr(Select2(0).Client_ID)
        End If
        Par += ResourceStrings.GetString(80896)
        Dim Ds = DatabaseHelper.FillPbDataSet(Par, ResourceStrings.GetString(80972))
        HistorySet.Merge(Ds)
        ' Appointments for the day are loaded into SolvaRex, filtered to the chosen client when
        ' there is one.
        Sql = ResourceStrings.GetString(81012)
        Sql += ResourceStrings.GetString(78596)
        Sql = Sql & ResourceStrings.GetString(78612) & Format$(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58678)
        Sql = Sql & ResourceStrings.GetString(78662) & Format$(StartDate.Value.AddDays(+1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
        If ComboBox1.SelectedIndex > 0 Then
            Dim Select2 As SolvaRexDataSet.ClientRow() = SolvaRex2.Client.Select(ResourceStrings.GetString(28138) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)) & ResourceStrings.GetString(26240))
            Sql = Sql & ResourceStrings.GetString(81434) & CStr(Select2(0).Client_ID)
        End If
        AppointmentAdapter.SelectCommand.CommandText = Sql
        AppointmentAdapter.Fill(SolvaRex)
        FillEmployeeSymbols()
        ClientHistory.Fields(ResourceStrings.GetString(81486)).Subreport.DataSource.Recordset = SolvaRex.ApptEmail

        ' Because ClientHistory is reused across runs, both branches set the message text and the
        ' Top position. That way, neither the empty-day layout (390) nor the normal layout (30)
        ' carries over from an earlier run.
        If SolvaRex.ApptEmail.Rows.Count = 0 Then
            ClientHistory.Fields(ResourceStrings.GetString(81486)).Subreport.Fields(ResourceStrings.GetString(81516)).Text = ResourceStrings.GetString(81534) & Format$(StartDate.Value, ResourceStrings.GetString(24666))
            ClientHistory.Fields(ResourceStrings.GetString(81486)).Subreport.Fields(ResourceStrings.GetString(81598)).Top = 390
        Else
            ClientHistory.Fields(ResourceStrings.GetString(81486)).Subreport.Fields(ResourceStrings.GetString(81516)).Text = ""
            ClientHistory.Fields(ResourceStrings.GetString(81486)).Subreport.Fields(ResourceStrings.GetString(81598)).Top = 30
        End If
        ClientHistory.Fields(ResourceStrings.GetString(81486)).Subreport.Fields(ResourceStrings.GetString(81618)).Text = ResourceStrings.GetString(81640) & Format$(StartDate.Value, ResourceStrings.GetString(24666))
        ' Each Txn row matching the resource filter becomes a synthetic line: Amount takes
        ' PointsUsed, EmployeeId is 0, EmpName is empty and ItemType is 0.
        Dim Sales() As SolvaRexDataSet.TxnRow = HistorySet.Txn.Select(ResourceStrings.GetString(81678))
        For Each Rec As SolvaRexDataSet.TxnRow In Sales
            Dim T As SolvaRexDataSet.TransactionLineRow = SolvaRex.TxnLine.NewTxnLineRow()
            T.TxnId = Rec.TxnID : T.Amount = Rec.PointsUsed : T.EmployeeId = 0
            T.Client_ID = Rec.Client_ID : T.TxnDate = Rec.TxnDate : T.Description = ResourceStrings.GetString(81706) : T.EmpName = ""
            T.ItemType = 0
            SolvaRex.TxnLine.AddTxnLineRow(T)
        Next
        ' ItemType values above 1 are collapsed to 1. This runs before the prepay rows are added,
        ' so their ItemType of 99 is kept.
        For Each Rec As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine
            If Rec.ItemType > 1 Then Rec.ItemType = 1
        Next
        ' Prepay rows become lines with TxnId and Amount set to 0, Facility shown in EmpName, and
        ' ItemType 99.
        For Each Rec As SolvaRexDataSet.PrePayTransactionsRow In HistorySet.PrePayTransactions.Rows
            Dim T As SolvaRexDataSet.TransactionLineRow = SolvaRex.TxnLine.NewTxnLineRow()
            T.TxnId = 0 : T.Amount = 0 : T.EmployeeId = 0
            T.Client_ID = Rec.Client_ID : T.TxnDate = Rec.TxnDate : T.Description = Rec.Description : T.EmpName = Rec.Facility : T.ItemType = 99
            SolvaRex.TxnLine.AddTxnLineRow(T)
        Next
        Dim RowNo As Integer = 0
        Dim RecNo As Integer = 0

        ' Rows are counted per run of consecutive equal Client_IDs, in the table's current order,
        ' and every row after the seventh gets Client_ID 0. For example, if client 12 has nine
        ' adjacent rows, rows 8 and 9 become 0. RecNo keeps 12 through those rows, so zeroing a
        ' row does not restart the count.
        If cbTop7.Checked Then
            For Each Rec As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine
                If RecNo <> Rec.Client_ID Then
                    RowNo = 0
                    RecNo = Rec.Client_ID
                End If
                RowNo += 1
                If RowNo > 7 Then Rec.Client_ID = 0
            Next
        End If
        ' The report is bound to the sorted copy in HistorySet. It is not bound to
        ' SolvaRex.TxnLine, whose row order is not sorted.
        HistorySet.Clear()
        ' Select with an empty filter and a sort string returns every line in sort order.
        ' HistorySet was cleared first, so it holds only these lines.
        HistorySet.Merge(SolvaRex.TxnLine.Select("", ResourceStrings.GetString(81752)))
        ClientHistory.Fields(ResourceStrings.GetString(67876)).Subreport.DataSource.Recordset = HistorySet.TxnLine
        ClientHistory.Fields(ResourceStrings.GetString(81800)).Text = ResourceStrings.GetString(81820) & Format$(StartDate.Value, ResourceStrings.GetString(24666))
        ' ShowReport receives ClientHistory itself, the same object whose fields were edited
        ' above.
        ShowReport(ClientHistory)
    End Sub


End Class
End Namespace
