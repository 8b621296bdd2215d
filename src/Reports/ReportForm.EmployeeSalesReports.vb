' Five report loaders share one path. Each exits early on a boolean resource flag and checks
' screen access only while ReportCode is 0, closing the form if access is refused. It then records
' the active report and ReportCode, and seeds dates and combo items only while _isLoaded is False.
' Next it resets the sort buttons, sort keys and _filterText and builds a query string from
' resource fragments and the formatted date range. Finally it fills the shared SolvaRex dataset
' through an adapter, binds a table to a C1Report and calls ShowReport last.
Imports C1.C1Report
Imports Localization
Imports Utilities
Imports DataAccess

Namespace Reports
Partial Public Class ReportForm

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both dates default to today on first load; the query's lower bound is StartDate itself, and
    ''' its upper bound is the day after EndDate, both formatted with resource 58750.
    ''' </summary>
    Sub LoadEmployeeTipsReport()
        If ResourceStrings.GetBoolean(396) Then Exit Sub
        ' In a single-line If, every colon-separated statement after Then belongs to the Then
        ' branch, so Close and Exit Sub both run only when access is refused.
        If ReportCode = 0 AndAlso Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(66292), Nothing) Then Me.Close() : Exit Sub
        _activeReport = EmployeeTipsReport
        ' Once ReportCode is nonzero, later loads on this form skip the access check above until
        ' something sets it back to 0.
        ReportCode = 16
        ' When _isLoaded is True, the dates already in the pickers are kept, so a re-run queries
        ' whatever range the user left there.
        If Not _isLoaded Then
            StartDate.Value = Today
            EndDate.Value = Today
        End If
        DatePanel.Enabled = True
        Dim WS As String
        WS = ""

        SortButton0.Text = ResourceStrings.GetString(37248)
        SortButton1.Text = ResourceStrings.GetString(2392)
        SortButton2.Text = ""
        SortButton2.Visible = False

        _sortKey0 = ResourceStrings.GetString(35762)
        _sortKey1 = ResourceStrings.GetString(2392)
        _filterText = ""
        WS = ResourceStrings.GetString(87298)
        WS = WS & ResourceStrings.GetString(87424)
        WS = WS & ResourceStrings.GetString(78596)
        WS = WS & ResourceStrings.GetString(87650) & Format(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58678)
        WS = WS & ResourceStrings.GetString(62110) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
        WS = WS & ResourceStrings.GetString(87688)
        ' DataSet.Clear empties every table in SolvaRex, so rows left by another report cannot
        ' leak into this one.
        SolvaRex.Clear()
        EmpTipsAdapter.SelectCommand.CommandText = WS
        EmpTipsAdapter.Fill(SolvaRex)
        EmployeeTipsReport.DataSource.Recordset = SolvaRex.Tips
        ShowReport(EmployeeTipsReport)

    End Sub

    ''' <summary>
    ''' Unlike the tips loader, this one exits when flag 400 is False. Binding goes to the new
    ''' C1Report Bb, which takes a copy of either the summary or the detail template, not to the
    ''' templates themselves.
    ''' </summary>
    Sub LoadBackBarReport()
        If Not ResourceStrings.GetBoolean(400) Then Exit Sub
        If ReportCode = 0 AndAlso Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(87762), Nothing) Then Me.Close() : Exit Sub
        _activeReport = BackBarReport
        ReportCode = 32
        Dim Bb As New C1.C1Report.C1Report
        If Not _isLoaded Then
            ' The start date is assigned from the current month and year joined by a resource
            ' separator. If that string parses to the first of a month, for example March 1, then
            ' AddMonths(1) gives April 1 and AddDays(-1) gives March 31 as EndDate.
            StartDate.Value = CStr(Today.Month) & ResourceStrings.GetString(57406) & Today.Year
            EndDate.Value = StartDate.Value.AddMonths(1).AddDays(-1)
            combolabel.Text = ResourceStrings.GetString(65084)
            ComboBox1.Items.Add(ResourceStrings.GetString(65120))
            ' The back-bar options box is placed at top 105, left 3 and shown only on first load,
            ' so its position is set once.
            BackBarGroupBox.Top = 105
            BackBarGroupBox.Left = 3
            BackBarGroupBox.Visible = True
        End If

        DatePanel.Enabled = True
        Dim WS As String
        WS = ""

        SortButton0.Text = ResourceStrings.GetString(17884)
        SortButton1.Text = ""
        SortButton2.Text = ""
        SortButton1.Visible = False
        SortButton2.Visible = False

        _sortKey0 = ResourceStrings.GetString(35762)
        _sortKey1 = ResourceStrings.GetString(2392)
        _filterText = ""

        ' Both branches use the same date bounds: StartDate minus one day in format 58642 and
        ' EndDate plus one day in format 58750. For March 1 to March 31 that is the last day of
        ' February and April 1. The summary branch copies BackBarSummaryReport and the detail
        ' branch copies BackBarReport.
        If backbarRBSummary.Checked Then
            WS = ResourceStrings.GetString(87794)
            WS = WS & ResourceStrings.GetString(88088)
            WS = WS & ResourceStrings.GetString(88150)
            WS = WS & ResourceStrings.GetString(60388)
            WS = WS & ResourceStrings.GetString(88324) & Format(StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
            WS = WS & ResourceStrings.GetString(88382) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
            WS = WS & ResourceStrings.GetString(88440)
            Bb.CopyFrom(BackBarSummaryReport)
        Else
            Bb.CopyFrom(BackBarReport)
            WS = ResourceStrings.GetString(88702)
            WS = WS & ResourceStrings.GetString(89034)
            WS = WS & ResourceStrings.GetString(88088)
            WS = WS & ResourceStrings.GetString(89310)
            WS = WS & ResourceStrings.GetString(89380)
            WS = WS & ResourceStrings.GetString(89516)
            WS = WS & ResourceStrings.GetString(60388)
            WS = WS & ResourceStrings.GetString(88324) & Format(StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
            WS = WS & ResourceStrings.GetString(88382) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
        End If
        SolvaRex.Clear()
        ' These settings are applied before Fill. With constraints off, loading does not fail on
        ' rows that break the dataset's keys or relations. The column changes let that
        ' BackBarTxnLine column take nulls and stop the table from generating its own values for
        ' it.
        SolvaRex.EnforceConstraints = False
        SolvaRex.BackBarTxnLine.Columns(ResourceStrings.GetString(54668)).AutoIncrement = False
        SolvaRex.BackBarTxnLine.Columns(ResourceStrings.GetString(54668)).AllowDBNull = True
        BackBarDataAdapter.SelectCommand.CommandText = WS
        BackBarDataAdapter.Fill(SolvaRex)
        ' Only detail rows get a TranType: one resource text when TxnID is 0 and another for any
        ' other TxnID. This is set before binding so the report sees the filled column.
        If backbarRBDetail.Checked Then
            Dim BbRow As Global.SolvaRex.SolvaRexDataSet.BackBarTxnLineRow
            For Each BbRow In SolvaRex.BackBarTxnLine.Rows
                If BbRow.TxnID = 0 Then
                    BbRow.TranType = ResourceStrings.GetString(89624)
                Else
                    BbRow.TranType = ResourceStrings.GetString(89660)
                End If
            Next
        End If
        Bb.DataSource.Recordset = SolvaRex.BackBarTxnLine
        ShowReport(Bb)

    End Sub




    ''' <summary>
    ''' This loader runs only when flag 404 is True. On first load it fills the employee combo and
    ''' the checked service list, which later runs reuse as filters.
    ''' </summary>
    Sub LoadSalesSummaryReport()
        If Not ResourceStrings.GetBoolean(404) Then Exit Sub
        If ReportCode = 0 AndAlso Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(87762), Nothing) Then Me.Close() : Exit Sub
        _activeReport = SalesSummaryReport
        ReportCode = 36
        ChecklistPanel.Visible = True
        If Not _isLoaded Then
            StartDate.Value = CStr(Today.Month) & ResourceStrings.GetString(57406) & Today.Year
            EndDate.Value = StartDate.Value.AddMonths(1).AddDays(-1)
            combolabel.Text = ResourceStrings.GetString(65084)
            ComboBox1.Items.Add(ResourceStrings.GetString(65120))


            ' Load Employee Names from database
            EmpNameAdapter.Fill(SolvaRex2)
            Dim EmpRow As Global.SolvaRex.SolvaRexDataSet.EmployeeRow
            For Each EmpRow In SolvaRex2.Employee.Rows
                ComboBox1.Items.Add(EmpRow.Name)
            Next
            CustPanel.Visible = True
            ComboBox1.SelectedIndex = 0

            ' Add Services
            ControlData.CheckedServiceList.AddCheckedServiceListRow(0, "", ResourceStrings.GetString(89704), True)
            ' The extra row with Service_ID 0 is added already checked, ahead of the services
            ' merged from FillHzDataSet. The filter loop below skips IDs of 0 or less, so this row
            ' never adds a service condition.
            ControlData.Merge(DatabaseHelper.FillHzDataSet(ResourceStrings.GetString(89732), ResourceStrings.GetString(43996)))
        End If

        DatePanel.Enabled = True
        Dim WS, GB As String
        WS = ""
        SortGroupBox.Visible = False
        SortButton0.Text = ResourceStrings.GetString(43760)
        SortButton1.Text = ResourceStrings.GetString(2392)
        SortButton2.Text = ""
        SortButton1.Visible = False
        SortButton2.Visible = False
        _sortKey0 = ResourceStrings.GetString(35762)
        _sortKey1 = ResourceStrings.GetString(2392)
        _filterText = ""

        ' Build Where Clause
        WS = ResourceStrings.GetString(89892)

        ' Grouping by none replaces the base select fragment outright instead of appending to it.
        If rbgrpbyNone.Checked Then
            WS = ResourceStrings.GetString(90222)
        End If

        WS = WS & ResourceStrings.GetString(90500)
        WS = WS & ResourceStrings.GetString(90730)
        WS = WS & ResourceStrings.GetString(62074) & Format(StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
        WS = WS & ResourceStrings.GetString(62110) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)

        ' Index 0 is the resource item added before the employee names, so only a picked name adds
        ' a filter. The name is looked up in SolvaRex2.Employee, and the first matching row's
        ' Emp_ID is appended.
        If ComboBox1.SelectedIndex > 0 Then
            Dim EmpRows() As Global.SolvaRex.SolvaRexDataSet.EmployeeRow = SolvaRex2.Employee.Select(ResourceStrings.GetString(27686) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)) & ResourceStrings.GetString(26240))
            WS = WS & ResourceStrings.GetString(90844) & CStr(EmpRows(0).Emp_ID) & ResourceStrings.GetString(28346)
        End If
        Dim LocalServiceSelection As String = ""
        Dim CheckedServList As fa.ControlDataModel.ServiceRow
        ' Builds the service condition. The first checked positive ID uses prefix 90872, later
        ' ones use 90922, and each is followed by 28346; one more 28346 closes the list. For
        ' example, checked IDs 0, 5 and 9 give 90872+"5"+28346 + 90922+"9"+28346 + 28346.
        For Each CheckedServList In ControlData.CheckedServiceList.Rows
            If CheckedServList.Checked Then
                If CheckedServList.Service_ID > 0 Then
                    If LocalServiceSelection.Length = 0 Then
                        LocalServiceSelection = ResourceStrings.GetString(90872) & CStr(CheckedServList.Service_ID) & ResourceStrings.GetString(28346)
                    Else
                        LocalServiceSelection = LocalServiceSelection & ResourceStrings.GetString(90922) & CStr(CheckedServList.Service_ID) & ResourceStrings.GetString(28346)
                    End If
                End If
            End If
        Next

        If LocalServiceSelection.Length > 0 Then
            LocalServiceSelection = LocalServiceSelection & ResourceStrings.GetString(28346)
        End If
        WS = WS & LocalServiceSelection
        ' Build List of Invoices
        Dim SR As New C1.C1Report.C1Report
        ' GB is a separate query for the invoice count. It uses the same date bounds and employee
        ' filter but no service condition, and fragment 57468 stands in when no employee is
        ' picked.
        GB = ResourceStrings.GetString(90968)
        GB = GB & ResourceStrings.GetString(90500)
        GB = GB & ResourceStrings.GetString(90730)
        GB = GB & ResourceStrings.GetString(62074) & Format(StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
        GB = GB & ResourceStrings.GetString(62110) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(91094)
        If ComboBox1.SelectedIndex > 0 Then
            Dim EmpRows() As Global.SolvaRex.SolvaRexDataSet.EmployeeRow = SolvaRex2.Employee.Select(ResourceStrings.GetString(27686) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)) & ResourceStrings.GetString(26240))
            GB = GB & ResourceStrings.GetString(91104) & CStr(EmpRows(0).Emp_ID) & ResourceStrings.GetString(91152)
        Else
            GB = GB & ResourceStrings.GetString(57468)
        End If

        ' The checked grouping option picks both the query's closing fragment and the template. SR
        ' then refers to the form's own template object, so the field texts and groups set below
        ' change that template and carry over to later runs.
        If rbgrpbyemp.Checked Then
            WS = WS & ResourceStrings.GetString(91160)
            SR = SalesSummaryReport
        End If
        If rbgrpbyService.Checked Then
            WS = WS & ResourceStrings.GetString(91312)
            SR = SalesSummaryReport2
        End If
        If rbgrpbyNone.Checked Then
            WS = WS & ResourceStrings.GetString(91464)
            SR = SalesSummaryReport3
        End If

        SolvaRex.Clear()
        EmpSalesAdapter.SelectCommand.CommandText = WS
        ' Only the TxnLine table is filled here; the invoice count comes from a separate dataset
        ' returned by FillPbDataSet.
        EmpSalesAdapter.Fill(SolvaRex.TxnLine)
        ' Calc Total Invoices
        Dim TI As New Global.SolvaRex.SolvaRexDataSet
        Dim TotalInvoices As Integer = 0
        Dim TotalSold As Integer = 0
        TI = DatabaseHelper.FillPbDataSet(GB, ResourceStrings.GetString(91586))
        If TI.Txn.Rows.Count > 0 Then
            TotalInvoices = TI.Txn.Rows(0).Item(ResourceStrings.GetString(91596))
        End If
        If SolvaRex.TxnLine.Rows.Count > 0 Then
            Dim TxnLineRow As Global.SolvaRex.SolvaRexDataSet.TransactionLineRow
            For Each TxnLineRow In SolvaRex.TxnLine.Rows
                TotalSold = TotalSold + TxnLineRow.TotalSold
            Next
        End If
        ' A zero invoice count is raised to 1, so the count written into the field texts is always
        ' at least 1. For example, no invoices shows as 1.
        If TotalInvoices = 0 Then TotalInvoices = 1
        ' Fields 91614 and 91840 get identical text holding TotalSold once and TotalInvoices
        ' twice. CanGrow lets each field's height expand to fit that text.
        SR.Fields(ResourceStrings.GetString(91614)).Text = ResourceStrings.GetString(91644) & CStr(TotalSold) & ResourceStrings.GetString(91682) & CStr(TotalInvoices) & ResourceStrings.GetString(91720) & CStr(TotalInvoices) & ResourceStrings.GetString(91816)
        SR.Fields(ResourceStrings.GetString(91614)).CanGrow = True
        SR.Fields(ResourceStrings.GetString(91840)).Text = ResourceStrings.GetString(91644) & CStr(TotalSold) & ResourceStrings.GetString(91682) & CStr(TotalInvoices) & ResourceStrings.GetString(91720) & CStr(TotalInvoices) & ResourceStrings.GetString(91816)
        SR.Fields(ResourceStrings.GetString(91840)).CanGrow = True


        SR.DataSource.Recordset = SolvaRex.TxnLine
        Dim SortParam As String = ResourceStrings.GetString(35762)
        If rbSerSort2.Checked Then
            SortParam = ResourceStrings.GetString(2392)
        End If
        ' An existing group named by 57416 is removed before adding it again, so repeated runs on
        ' the same template do not stack duplicate groups. The group sorts ascending by 35762, or
        ' by 2392 when rbSerSort2 is checked.
        If SR.Groups.Contains(ResourceStrings.GetString(57416)) Then
            SR.Groups.Remove(ResourceStrings.GetString(57416))
        End If
        SR.Groups.Add(ResourceStrings.GetString(57416), SortParam, SortEnum.Ascending)

        ShowReport(SR)

    End Sub

    ''' <summary>
    ''' This loader exits when flag 408 is True. It runs two queries, sales lines and tips, that
    ''' share the date range and the optional employee filter, and a subreport shows the tips.
    ''' </summary>
    Sub LoadEmpSalesReport()
        If ResourceStrings.GetBoolean(408) Then Exit Sub
        If ReportCode = 0 AndAlso Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(87762), Nothing) Then Me.Close() : Exit Sub
        _activeReport = EmpSalesReport
        ReportCode = 6
        If Not _isLoaded Then
            StartDate.Value = CStr(Today.Month) & ResourceStrings.GetString(57406) & Today.Year
            EndDate.Value = StartDate.Value.AddMonths(1).AddDays(-1)
            combolabel.Text = ResourceStrings.GetString(65084)
            ComboBox1.Items.Add(ResourceStrings.GetString(65120))
            ' Load Employee Names from database
            EmpNameAdapter.Fill(SolvaRex2)
            Dim EmpRow As Global.SolvaRex.SolvaRexDataSet.EmployeeRow
            For Each EmpRow In SolvaRex2.Employee.Rows
                ComboBox1.Items.Add(EmpRow.Name)
            Next
            CustPanel.Visible = True
            ComboBox1.SelectedIndex = 0
        End If

        DatePanel.Enabled = True
        Dim WS As String
        WS = ""

        SortButton0.Text = ResourceStrings.GetString(17884)
        SortButton1.Text = ""
        SortButton2.Text = ""
        SortButton1.Visible = False
        SortButton2.Visible = False

        _sortKey0 = ResourceStrings.GetString(35762)
        _sortKey1 = ResourceStrings.GetString(2392)
        _filterText = ""

        WS = ResourceStrings.GetString(91872)
        WS = WS & ResourceStrings.GetString(92370)
        WS = WS & ResourceStrings.GetString(92638)
        WS = WS & ResourceStrings.GetString(62074) & Format(StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
        WS = WS & ResourceStrings.GetString(62110) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)

        ' WSTEMP holds the same employee ID with prefix 92704 for the tips query built below, and
        ' stays empty when no employee is picked.
        Dim WSTEMP As String = ""
        If ComboBox1.SelectedIndex > 0 Then
            Dim EmpRows() As Global.SolvaRex.SolvaRexDataSet.EmployeeRow = SolvaRex2.Employee.Select(ResourceStrings.GetString(27686) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)) & ResourceStrings.GetString(26240))
            WSTEMP = ResourceStrings.GetString(92704) & CStr(EmpRows(0).Emp_ID) & ResourceStrings.GetString(28346)
            WS = WS & ResourceStrings.GetString(90844) & CStr(EmpRows(0).Emp_ID) & ResourceStrings.GetString(28346)
        End If


        WS = WS & ResourceStrings.GetString(92742)

        ' Detaches the current report from SolvaRex before the dataset is cleared and refilled.
        EmpSalesReport.DataSource.DataObject = Nothing


        SolvaRex.Clear()
        EmpSalesAdapter.SelectCommand.CommandText = WS
        EmpSalesAdapter.Fill(SolvaRex, ResourceStrings.GetString(92980))
        Dim TR As Global.SolvaRex.SolvaRexDataSet.TransactionLineRow
        ' Lines with a null employee get placeholder name 92998 and EmployeeId 0, so these rows
        ' carry both a name and an ID.
        For Each TR In SolvaRex.TxnLine.Rows
            If TR.IsEmployeeIdNull() Then
                TR.EmpName = ResourceStrings.GetString(92998)
                TR.EmployeeId = 0
            End If
        Next
        ' When the query returns nothing, one placeholder row with ItemType 0 is added, so the
        ' bound recordset is never empty.
        If SolvaRex.TxnLine.Rows.Count = 0 Then
            TR = SolvaRex.TxnLine.NewTxnLineRow()
            TR.EmpName = ResourceStrings.GetString(93054)
            TR.ItemType = 0
            SolvaRex.TxnLine.AddTxnLineRow(TR)
        End If


        ' The tips query uses StartDate minus one day and EndDate plus one day plus WSTEMP. It
        ' fills SolvaRex.Tips, which the earlier Clear has already emptied.
        WS = ResourceStrings.GetString(93110)

        WS = WS & ResourceStrings.GetString(93258)
        WS = WS & ResourceStrings.GetString(93480) & Format(StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
        WS = WS & ResourceStrings.GetString(62110) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
        WS = WS & WSTEMP
        EmpSalestipsAdapter.SelectCommand.CommandText = WS
        EmpSalestipsAdapter.Fill(SolvaRex.Tips)

        ' A fresh C1Report is built on each run from EmpSalesReport2's definition. The definition
        ' is assigned before the Fields lookup, because the subreport field 93530 exists only once
        ' the definition is loaded; that field is then bound to Tips.
        EmpSalesReport = New C1.C1Report.C1Report
        EmpSalesReport.DataSource.DataObject = SolvaRex
        EmpSalesReport.ReportDefinition = EmpSalesReport2.ReportDefinition
        EmpSalesReport.DataSource.Recordset = SolvaRex.TxnLine
        EmpSalesReport.Fields(ResourceStrings.GetString(93530)).Subreport.DataSource.Recordset = SolvaRex.Tips
        ShowReport(EmpSalesReport)


    End Sub

    ''' <summary>
    ''' This loader exits when flag 412 is True. It defaults to the calendar week holding today and
    ''' totals the loyalty points used over the returned rows.
    ''' </summary>
    Sub LoadLoyaltyPointsReport()
        If ResourceStrings.GetBoolean(412) Then Exit Sub
        If ReportCode = 0 AndAlso Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(93548), Nothing) Then Me.Close() : Exit Sub
        _activeReport = LoyaltyPointsUsage
        ReportCode = 19
        If Not _isLoaded Then
            StartDate.Value = Today
            ' Steps back one day at a time to Sunday, and EndDate is six days later. For a
            ' Wednesday, three steps reach Sunday and the end is the following Saturday; on a
            ' Sunday the loop does not run.
            Do While StartDate.Value.DayOfWeek <> DayOfWeek.Sunday
                StartDate.Value = StartDate.Value.AddDays(-1)
            Loop
            EndDate.Value = StartDate.Value.AddDays(6)
        End If


        SortButton0.Text = ResourceStrings.GetString(57742)
        SortButton1.Text = ResourceStrings.GetString(93580)
        SortButton1.Visible = True
        SortButton2.Text = ""
        SortButton2.Visible = False

        _sortKey0 = ResourceStrings.GetString(93600)
        _sortKey1 = ResourceStrings.GetString(39900)
        _filterText = ""

        SolvaRex.Clear()
        DatePanel.Enabled = True
        Dim WS As String

        WS = ResourceStrings.GetString(2392)
        WS = ResourceStrings.GetString(93626)
        WS = WS & ResourceStrings.GetString(93906)

        ' One fragment holds both bounds: StartDate minus one day in format 58642 and EndDate plus
        ' one day in format 58750.
        WS = WS & ResourceStrings.GetString(94038) & Format(StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(94140) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(94192)

        EmpCommPointsAdapter.SelectCommand.CommandText = WS
        EmpCommPointsAdapter.Fill(SolvaRex)
        ' PointsUsed is added only when a row's TxnID differs from the previous row's, so each run
        ' of equal TxnIDs counts once. For example, TxnIDs 7, 7, 8 with points 10, 10, 5 give 15.
        ' Because TxnID starts at 0, leading rows with TxnID 0 add nothing, and a TxnID that
        ' reappears later counts again.
        Dim TxnID As Integer = 0
        Dim CommRow As Global.SolvaRex.SolvaRexDataSet.CommisionPointsRow
        Dim TotalPointsUsed As Double = 0
        For Each CommRow In SolvaRex.CommisionPoints.Rows
            If CommRow.TxnID <> TxnID Then
                TotalPointsUsed = TotalPointsUsed + CDbl(CommRow.PointsUsed)
                TxnID = CommRow.TxnID
            End If
        Next
        LoyaltyPointsUsage.DataSource.Recordset = SolvaRex.CommisionPoints
        ' The total is written as plain text into field 94208 after the recordset is bound and
        ' before the report is shown.
        LoyaltyPointsUsage.Fields(ResourceStrings.GetString(94208)).Text = CStr(TotalPointsUsed)
        ShowReport(LoyaltyPointsUsage)
    End Sub

End Class

End Namespace
