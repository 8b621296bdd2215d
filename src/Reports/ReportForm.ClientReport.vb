' Builds and shows two client reports on the report form: a full client report and a client quick
' list, each bound to its own report object. Both methods follow the same path. They run one-time
' setup while _isLoaded is False, then assemble a client query from resource-string fragments and
' the form's filter controls. Next they fill SolvaRex.Client and walk every client row, deriving
' totals, visit counts and employee names from tables already held in SolvaRex. Finally they bind
' the table and call ShowReport. SolvaRex2 holds only the employee and client-type lookup rows
' behind the two combo boxes, and both methods set the shared fields ReportCode, _activeReport,
' the sort keys and CountSummary.
Imports System.Data.SqlClient
Imports C1.C1Excel
Imports C1.C1Report
Imports Localization
Imports Utilities
Imports DataAccess
Imports SolvaRex

Namespace Reports
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form


    Public Sub LoadClientReport()
        ' When resource flag 304 is set, the method returns before touching any form state.
        If ResourceStrings.GetFlag(304) Then Return
        ' The screen-access check runs only while ReportCode is still 0, so a reload after a
        ' report code has been set skips it; a failed check closes the form instead of building
        ' the report.
        If ReportCode = 0 AndAlso Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(63008), Nothing) Then
            Close()
        Else
            ' ReportCode 3 identifies this report in the form's shared state.
            ReportCode = 3
            ' One-time setup, skipped when _isLoaded is True. If it ran again, ComboBox1 would
            ' receive the employee list a second time and ClientType would get another row with ID
            ' 0.
            If Not _isLoaded Then
                ExpensesAdapter.Fill(SolvaRex)
                ' The visits adapter's select text is replaced before its fill, so Visits here
                ' holds the result of resource query 63036.
                VisitsAdapter.SelectCommand.CommandText = ResourceStrings.GetString(63036)
                VisitsAdapter.Fill(SolvaRex)
                EmpNameAdapter.Fill(SolvaRex)
                ' The query for the merged dataset is three resource fragments joined in order;
                ' the result is merged into SolvaRex under the name from resource 63878.
                Dim sSQL As String = ResourceStrings.GetString(63364)
                sSQL += ResourceStrings.GetString(63562)
                sSQL += ResourceStrings.GetString(63764)
                SolvaRex.Merge(DatabaseHelper.FillPbDataSet(sSQL, ResourceStrings.GetString(63878)))
                combolabel.Text = ResourceStrings.GetString(63896)
                ' Index 0 is a placeholder entry, so every later "SelectedIndex > 0" test means a
                ' specific employee was picked; names follow in SolvaRex2.Employee row order.
                ComboBox1.Items.Add(ResourceStrings.GetString(63950))
                EmpNameAdapter.Fill(SolvaRex2)
                For Each oRow As SolvaRexDataSet.EmployeeRow In SolvaRex2.Employee.Rows
                    ComboBox1.Items.Add(oRow.Name)
                Next
                ComboBox1.SelectedIndex = 0
                ClientTypePanel.Visible = True
                ClientTypePanel.Left = 0
                ClientTypePanel.Top = PanelClient.Top + PanelClient.Height
                ' A client-type row with ID 0 is added ahead of the merged types, which makes the
                ' "SelectedValue > 0" test below skip the client-type filter for that entry.
                SolvaRex2.ClientType.AddClientTypeRow(0, ResourceStrings.GetString(64002))
                SolvaRex2.Merge(DatabaseHelper.FillPbDataSet(ResourceStrings.GetString(64038), ResourceStrings.GetString(64090)))
                cbEmpfromSales.Visible = True
                ' The form stays TopMost while the report is built and is reset after ShowReport
                ' at the end.
                TopMost = True
            End If

            ' Layout is recomputed on every call and depends on the current positions of Button1
            ' and DatePanel.
            CustPanel.Visible = True
            CustPanel.Left = Button1.Left
            CustPanel.Top = DatePanel.Top + 40
            cbEmpfromSales.Left = CustPanel.Left
            cbEmpfromSales.Top = CustPanel.Top - 30

            ComboBox1.Width = 150

            _activeReport = ClientReport
            SortButton0.Text = ResourceStrings.GetString(57742)
            SortButton1.Text = ResourceStrings.GetString(64114)
            ' This report uses only two sort buttons, so the third is blanked and hidden.
            SortButton2.Text = ""
            SortButton2.Visible = False
            _sortKey0 = ResourceStrings.GetString(64160)
            _sortKey1 = ResourceStrings.GetString(810)
            _filterText = ""

            PanelClient.Visible = True
            ' Clearing first means the fill below leaves only rows matching the current filters,
            ' not rows left over from an earlier call.
            SolvaRex.Client.Clear()

            Dim SQLAPP As String
            SQLAPP = ""
            ' SQLAPP is assembled in fixed order: base text, date-mode filter, employee filter,
            ' client-type filter, then closing text from resource 64742.
            SQLAPP = ResourceStrings.GetString(64186)
            ' First-in and last-in modes widen the picked range by one day on each side. For
            ' example, a start of 10 March and an end of 20 March are written into the query as 9
            ' March and 21 March.
            If rbFirstIn.Checked = True Then
                SQLAPP += ResourceStrings.GetString(64248)
                SQLAPP = SQLAPP & ResourceStrings.GetString(64266) & Format(StartDate.Value.AddDays(-1), ResourceStrings.GetString(24666)) & ResourceStrings.GetString(58678)
                SQLAPP = SQLAPP & ResourceStrings.GetString(64294) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(24666)) & ResourceStrings.GetString(60514)
            End If

            If rbLastIn.Checked = True Then
                SQLAPP += ResourceStrings.GetString(64248)
                SQLAPP = SQLAPP & ResourceStrings.GetString(64322) & Format(StartDate.Value.AddDays(-1), ResourceStrings.GetString(24666)) & ResourceStrings.GetString(58678)
                SQLAPP = SQLAPP & ResourceStrings.GetString(64348) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(24666)) & ResourceStrings.GetString(60514)
            End If

            ' Birth-date mode uses the picked dates unshifted and a different format string
            ' (64430), with its own surrounding fragments.
            If rbBirthDate.Checked = True Then
                SQLAPP += ResourceStrings.GetString(64248)
                SQLAPP = SQLAPP & ResourceStrings.GetString(64374) & Format(StartDate.Value, ResourceStrings.GetString(64430)) & ResourceStrings.GetString(64442)
                SQLAPP = SQLAPP & ResourceStrings.GetString(64460) & Format(EndDate.Value, ResourceStrings.GetString(64430)) & ResourceStrings.GetString(64516)
            End If
            ' Since mode uses only StartDate, moved forward one day; EndDate plays no part. Each
            ' radio-button test appends on its own, so their fragments are independent.
            If rbSince.Checked = True Then
                SQLAPP += ResourceStrings.GetString(64248)
                SQLAPP = SQLAPP & ResourceStrings.GetString(64348) & Format(StartDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
            End If
            ' Here the employee filter goes into the query only when cbEmpfromSales is unchecked.
            ' When it is checked, filtering happens later from transaction lines.
            If ComboBox1.SelectedIndex > 0 And cbEmpfromSales.Checked = False Then
                Dim empRow() As SolvaRexDataSet.EmployeeRow
                ' The employee name is looked up with one resource string replaced by another
                ' inside the combo text. empRow(0) requires at least one employee row to match
                ' that name.
                empRow = SolvaRex2.Employee.Select(ResourceStrings.GetString(27686) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)) & ResourceStrings.GetString(26240))
                ' The joining fragment depends on whether the upper-cased query already contains
                ' resource text 64528.
                If SQLAPP.ToUpper.Contains(ResourceStrings.GetString(64528)) Then
                    SQLAPP = SQLAPP & ResourceStrings.GetString(64588) & empRow(0).Emp_ID & ResourceStrings.GetString(57468)
                Else
                    SQLAPP = SQLAPP & ResourceStrings.GetString(64542) & empRow(0).Emp_ID & ResourceStrings.GetString(57468)
                End If

            End If
            ' The client-type filter is added only for a real type; the ID 0 row added at load
            ' leaves it out.
            If ClientTypeComboBox.SelectedValue > 0 Then
                If SQLAPP.Contains(ResourceStrings.GetString(64632)) = True Then

                    SQLAPP = SQLAPP & ResourceStrings.GetString(64646) & CStr(ClientTypeComboBox.SelectedValue) & ResourceStrings.GetString(57468)

                Else
                    SQLAPP = SQLAPP & ResourceStrings.GetString(64692) & CStr(ClientTypeComboBox.SelectedValue) & ResourceStrings.GetString(57468)
                End If
            End If
            SQLAPP += ResourceStrings.GetString(64742)
            ClientAdapter.SelectCommand.CommandText = SQLAPP
            ClientAdapter.Fill(SolvaRex)
            ' Expense totals start at 0 for each client. If a client has several expense rows of
            ' the same ItemType, the last one wins because each value is assigned rather than
            ' added.
            For Each ulrow As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
                ulrow.TotalRetail = 0
                ulrow.TotalService = 0
                Dim total1Array() As SolvaRexDataSet.ExpensesRow
                total1Array = SolvaRex.Expenses.Select(ResourceStrings.GetString(64788) & ulrow.Client_ID)
                For Each cRow As SolvaRexDataSet.ExpensesRow In total1Array
                    If cRow.ItemType = 0 Then
                        ulrow.TotalService = Format(cRow.Expense, ResourceStrings.GetString(64814))
                    End If

                    If cRow.ItemType = 1 Then
                        ulrow.TotalRetail = Format(cRow.Expense, ResourceStrings.GetString(64846))
                    End If

                Next
                Dim total2Array() As SolvaRexDataSet.VisitsRow
                ' Only the first matching Visits row is used; when there is none, TotalVisits
                ' takes resource string 444.
                total2Array = SolvaRex.Visits.Select(ResourceStrings.GetString(64788) & ulrow.Client_ID)
                If total2Array.Length > 0 Then
                    ulrow.TotalVisits = total2Array(0).Visits
                Else
                    ulrow.TotalVisits = ResourceStrings.GetString(444)
                End If
                ' Sales mode rebuilds EmpName from the client's transaction lines. Each kept line
                ' appends a fragment with its ClientName and Qty.
                If cbEmpfromSales.Checked = True Then
                    Dim empArray() As SolvaRexDataSet.TransactionLineRow
                    empArray = SolvaRex.TxnLine.Select(ResourceStrings.GetString(64876) & ulrow.Client_ID)
                    ' EmpName starts empty so the deletion pass after the loop can tell which
                    ' clients had no kept lines.
                    ulrow.EmpName = ""
                    For Each empRow As SolvaRexDataSet.TransactionLineRow In empArray
                        If ComboBox1.SelectedIndex > 0 Then
                            Dim empRow1() As SolvaRexDataSet.EmployeeRow
                            ' The selected employee is looked up again for every line. If the name
                            ' matches no employee row, nothing is appended for that line.
                            empRow1 = SolvaRex2.Employee.Select(ResourceStrings.GetString(27686) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)) & ResourceStrings.GetString(26240))
                            If empRow1.Length > 0 Then
                                If empRow.EmployeeId <> empRow1(0).Emp_ID Then
                                    ' Lines sold by another employee jump to SkipRecord at the end
                                    ' of the loop body, which moves on to the next line.
                                    GoTo SkipRecord
                                Else
                                    ulrow.EmpName = ulrow.EmpName & ResourceStrings.GetString(16418) & empRow.ClientName & ResourceStrings.GetString(57614) & empRow.Qty & ResourceStrings.GetString(28346)
                                End If
                            End If
                        Else
                            ulrow.EmpName = ulrow.EmpName & ResourceStrings.GetString(16418) & empRow.ClientName & ResourceStrings.GetString(57614) & empRow.Qty & ResourceStrings.GetString(28346)
                        End If

SkipRecord:
                    Next

                Else

                    ' Outside sales mode, EmpName comes from the client's own Emp_ID. If that ID
                    ' matches no employee row, EmpName keeps the value the fill gave it.
                    If Not ulrow.IsEmp_IDNull Then
                        Dim empArray() As SolvaRexDataSet.EmployeeRow
                        empArray = SolvaRex.Employee.Select(ResourceStrings.GetString(64900) & ulrow.Emp_ID)
                        If empArray.Length > 0 Then
                            ulrow.EmpName = empArray(0).Name
                        End If
                    Else
                        ulrow.EmpName = ""
                    End If

                End If

            Next
            ' Clients with no lines for the chosen employee are deleted. Rows just filled are
            ' Unchanged or Modified, so Delete marks them Deleted rather than removing them, and
            ' the For Each over Rows can go on.
            If cbEmpfromSales.Checked = True And ComboBox1.SelectedIndex > 0 Then
                For Each ulrow As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
                    If ulrow.EmpName.Length = 0 Then
                        ulrow.Delete()
                    End If
                Next
            End If
            If cbEmpfromSales.Checked = True Then
                ' The heading field text depends on the mode, so the report shows where the
                ' employee column came from.
                ClientReport.Fields(ResourceStrings.GetString(64918)).Text = ResourceStrings.GetString(64934)
            Else
                ClientReport.Fields(ResourceStrings.GetString(64918)).Text = ResourceStrings.GetString(64986)
            End If
            ClientReport.DataSource.Recordset = SolvaRex.Client
            ' Select() with no arguments leaves out rows marked Deleted, so the count reflects the
            ' deletion pass, whereas Rows.Count would still include them.
            CountSummary = ResourceStrings.GetString(65050) & SolvaRex.Client.Select().Length
            ShowReport(ClientReport)
            ' Cleared after the report is shown, undoing the TopMost set during first-load setup.
            TopMost = False
        End If

    End Sub
    Public Sub LoadClientQuickList()
        ' This report is built only when resource flag 308 is set; otherwise the method does
        ' nothing.
        If ResourceStrings.GetFlag(308) Then
            If ReportCode = 0 AndAlso Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(63008), Nothing) Then
                Close()
            Else
                ' ReportCode 51 identifies the quick list in the form's shared state.
                ReportCode = 51
                ' subtitle3 collects the text for the subtitle field: the date mode and its range,
                ' then the visit window.
                Dim subtitle3 As String = ""

                If Not _isLoaded Then

                    EmpNameAdapter.Fill(SolvaRex)


                    SortGroupBox.Visible = True
                    SortGroupBox.Top = VisitPanel.Top + VisitPanel.Height
                    combolabel.Text = ResourceStrings.GetString(65084)

                    ComboBox1.Items.Add(ResourceStrings.GetString(65120))
                    ' The placeholder at index 0 again means "no employee filter"; SolvaRex itself
                    ' gets employee names from the fill above.
                    EmpNameAdapter.Fill(SolvaRex2)
                    For Each oRow As SolvaRexDataSet.EmployeeRow In SolvaRex2.Employee.Rows
                        ComboBox1.Items.Add(oRow.Name)
                    Next
                    ComboBox1.SelectedIndex = 0

                    ClientTypePanel.Visible = True
                    ClientTypePanel.Left = 0
                    ClientTypePanel.Top = PanelClient.Top + PanelClient.Height
                    SolvaRex2.ClientType.AddClientTypeRow(0, ResourceStrings.GetString(64002))
                    SolvaRex2.Merge(DatabaseHelper.FillPbDataSet(ResourceStrings.GetString(64038), ResourceStrings.GetString(64090)))

                    SortButton0.Checked = True
                    VisitPanel.Visible = True
                    ' The default visit start is a string built from the current month, a resource
                    ' separator and last year's year, converted on assignment to Value. In month 6
                    ' of year Y, for example, it is built from 6 and Y-1.
                    visitstartdate.Value = CStr(Today.Month) & ResourceStrings.GetString(57406) & ((Today.AddYears(-1)).Year)
                End If

                Dim SQLVisit As String
                ' The visit query is rebuilt on every call. visitstartdate is moved back one day
                ' and visitenddate forward one day, each with its own format string.
                SQLVisit = ResourceStrings.GetString(65154)
                SQLVisit += Format(visitstartdate.Value.AddDays(-1), ResourceStrings.GetString(58642))
                SQLVisit += ResourceStrings.GetString(65312)
                SQLVisit += Format(visitenddate.Value.AddDays(1), ResourceStrings.GetString(58750))
                SQLVisit += ResourceStrings.GetString(65348)

                ' Visits is cleared before the fill so counts from an earlier visit window do not
                ' remain. Expenses is not refilled here, so totals use whatever that table already
                ' holds.
                SolvaRex.Visits.Clear()

                VisitsAdapter.SelectCommand.CommandText = SQLVisit
                VisitsAdapter.Fill(SolvaRex)
                CustPanel.Visible = True
                CustPanel.Left = DatePanel.Left + DatePanel.Width
                CustPanel.Top = DatePanel.Top + 10

                ComboBox1.Width = 150

                _activeReport = ClientQuickListReport

                ' The quick list uses six sort buttons; buttons 3 to 5 get their labels through
                ' _clientText, _employeeText and _serviceText.
                SortButton0.Text = ResourceStrings.GetString(46344)
                SortButton1.Visible = True
                SortButton1.Text = ResourceStrings.GetString(57742)
                SortButton2.Visible = True
                SortButton2.Text = ResourceStrings.GetString(65402)
                _sortKey1 = ResourceStrings.GetString(64160)
                _filterText = ResourceStrings.GetString(25562)

                _sortKey0 = ResourceStrings.GetString(810)

                SortButton3.Visible = True
                _clientText = ResourceStrings.GetString(65440)
                SortButton4.Visible = True
                _employeeText = ResourceStrings.GetString(65458)
                SortButton5.Visible = True
                _serviceText = ResourceStrings.GetString(37344)


                PanelClient.Visible = True

                SolvaRex.Client.Clear()

                Dim SQLAPP As String
                Dim Visit_app As String
                SQLAPP = ""
                ' Visit_app is the closing query text. It starts with a default, and each date
                ' mode replaces it; last-in and since share resource 65584.
                Visit_app = ResourceStrings.GetString(65474)

                SQLAPP = ResourceStrings.GetString(64186)

                If rbFirstIn.Checked = True Then
                    SQLAPP += ResourceStrings.GetString(64248)
                    SQLAPP = SQLAPP & ResourceStrings.GetString(64266) & Format(StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
                    SQLAPP = SQLAPP & ResourceStrings.GetString(64294) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(24666)) & ResourceStrings.GetString(60514)
                    Visit_app = ResourceStrings.GetString(65522)
                    ' The subtitle shows the picked dates unshifted, even though the query uses
                    ' the widened range.
                    subtitle3 = rbFirstIn.Text & ResourceStrings.GetString(23544) & Format(StartDate.Value, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(57498) & Format(EndDate.Value, ResourceStrings.GetString(24666))
                End If

                If rbLastIn.Checked = True Then
                    SQLAPP += ResourceStrings.GetString(64248)
                    SQLAPP = SQLAPP & ResourceStrings.GetString(64322) & Format(StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
                    SQLAPP = SQLAPP & ResourceStrings.GetString(64348) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(24666)) & ResourceStrings.GetString(60514)
                    Visit_app = ResourceStrings.GetString(65584)
                    subtitle3 = rbLastIn.Text & ResourceStrings.GetString(23544) & Format(StartDate.Value, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(57498) & Format(EndDate.Value, ResourceStrings.GetString(24666))
                End If

                If rbBirthDate.Checked = True Then
                    SQLAPP += ResourceStrings.GetString(64248)
                    SQLAPP = SQLAPP & ResourceStrings.GetString(64374) & Format(StartDate.Value, ResourceStrings.GetString(64430)) & ResourceStrings.GetString(64442)
                    SQLAPP = SQLAPP & ResourceStrings.GetString(64460) & Format(EndDate.Value, ResourceStrings.GetString(64430)) & ResourceStrings.GetString(64516)
                    Visit_app = ResourceStrings.GetString(65644)
                    subtitle3 = rbBirthDate.Text & ResourceStrings.GetString(23544) & Format(StartDate.Value, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(57498) & Format(EndDate.Value, ResourceStrings.GetString(24666))
                End If
                If rbSince.Checked = True Then
                    SQLAPP += ResourceStrings.GetString(64248)
                    SQLAPP = SQLAPP & ResourceStrings.GetString(64348) & Format(StartDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
                    Visit_app = ResourceStrings.GetString(65584)
                    subtitle3 = rbSince.Text & ResourceStrings.GetString(23544) & Format(StartDate.Value, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(57498) & Format(EndDate.Value, ResourceStrings.GetString(24666))
                End If
                ' With no date mode chosen, the subtitle opens with a different prefix and shows
                ' only the visit window.
                If subtitle3.Length > 0 Then
                    subtitle3 = subtitle3 & ResourceStrings.GetString(65698) & Format(visitstartdate.Value, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(57498) & Format(visitenddate.Value, ResourceStrings.GetString(24666))
                Else
                    subtitle3 = ResourceStrings.GetString(65742) & Format(visitstartdate.Value, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(57498) & Format(visitenddate.Value, ResourceStrings.GetString(24666))
                End If


                ' Unlike the client report, the employee filter goes into the query whenever a
                ' specific employee is picked, since there is no sales mode here.
                If ComboBox1.SelectedIndex > 0 Then
                    Dim empRow() As SolvaRexDataSet.EmployeeRow
                    empRow = SolvaRex2.Employee.Select(ResourceStrings.GetString(27686) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)) & ResourceStrings.GetString(26240))
                    If SQLAPP.ToUpper.Contains(ResourceStrings.GetString(64528)) Then
                        SQLAPP = SQLAPP & ResourceStrings.GetString(64588) & empRow(0).Emp_ID & ResourceStrings.GetString(57468)
                    Else
                        SQLAPP = SQLAPP & ResourceStrings.GetString(64542) & empRow(0).Emp_ID & ResourceStrings.GetString(57468)
                    End If

                End If
                If ClientTypeComboBox.SelectedValue > 0 Then
                    If SQLAPP.Contains(ResourceStrings.GetString(64632)) = True Then

                        SQLAPP = SQLAPP & ResourceStrings.GetString(64646) & CStr(ClientTypeComboBox.SelectedValue) & ResourceStrings.GetString(57468)
                    Else
                        SQLAPP = SQLAPP & ResourceStrings.GetString(64692) & CStr(ClientTypeComboBox.SelectedValue) & ResourceStrings.GetString(57468)
                    End If
                End If
                ' Visit_app goes last, after every filter fragment.
                SQLAPP += Visit_app

                ClientAdapter.SelectCommand.CommandText = SQLAPP
                ClientAdapter.Fill(SolvaRex)
                ' RemoveBlankClients receives the dataset after the fill and before the per-row
                ' derivation loop.
                RemoveBlankClients(SolvaRex)

                For Each ulrow As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
                    ulrow.TotalRetail = 0
                    ulrow.TotalService = 0
                    Dim total1Array() As SolvaRexDataSet.ExpensesRow
                    total1Array = SolvaRex.Expenses.Select(ResourceStrings.GetString(64788) & ulrow.Client_ID)
                    For Each cRow As SolvaRexDataSet.ExpensesRow In total1Array
                        If cRow.ItemType = 0 Then
                            ulrow.TotalService = Format(cRow.Expense, ResourceStrings.GetString(64814))
                        End If

                        If cRow.ItemType = 1 Then
                            ulrow.TotalRetail = Format(cRow.Expense, ResourceStrings.GetString(64846))
                        End If

                    Next
                    Dim total2Array() As SolvaRexDataSet.VisitsRow
                    total2Array = SolvaRex.Visits.Select(ResourceStrings.GetString(64788) & ulrow.Client_ID)
                    ' PointBalance receives the same visit count as TotalVisits, but falls back to
                    ' 0 rather than a resource string when no visit row matches.
                    If total2Array.Length > 0 Then
                        ulrow.TotalVisits = total2Array(0).Visits
                        ulrow.PointBalance = total2Array(0).Visits
                    Else
                        ulrow.TotalVisits = ResourceStrings.GetString(444)
                        ulrow.PointBalance = 0
                    End If
                    If Not ulrow.IsEmp_IDNull Then
                        Dim empArray() As SolvaRexDataSet.EmployeeRow
                        empArray = SolvaRex.Employee.Select(ResourceStrings.GetString(64900) & ulrow.Emp_ID)
                        If empArray.Length > 0 Then
                            ulrow.EmpName = empArray(0).Name
                        End If
                    Else
                        ulrow.EmpName = ""
                    End If

                    If Not ulrow.IsDOBNull Then
                        ' DOB is formatted with resource format 65782 and written back into the
                        ' same column.
                        ulrow.DOB = Format(ulrow.DOB, ResourceStrings.GetString(65782))
                    End If

                Next
                ' The recordset is bound before field visibility and texts are set, and the report
                ' is shown last.
                ClientQuickListReport.DataSource.Recordset = SolvaRex.Client
                ClientQuickListReport.Fields(ResourceStrings.GetString(65806)).Visible = True
                ClientQuickListReport.Fields(ResourceStrings.GetString(46344)).Visible = True
                ClientQuickListReport.Fields(ResourceStrings.GetString(65826)).Text = ResourceStrings.GetString(65846)
                ' Rows.Count counts every row in the table, including any in Deleted state.
                CountSummary = ResourceStrings.GetString(65050) & SolvaRex.Client.Rows.Count
                ' The subtitle built above, covering the date mode and the visit window, is
                ' written into the report field named by resource 65898.
                ClientQuickListReport.Fields(ResourceStrings.GetString(65898)).Text = subtitle3

                ShowReport(ClientQuickListReport)
            End If
        End If

    End Sub

End Class
End Namespace
