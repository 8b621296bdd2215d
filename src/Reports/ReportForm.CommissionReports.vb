' Builds a weekly per-employee commission report and a variant that adds booth rental and
' miscellaneous deductions. Both methods follow the same path: check access, set a
' Sunday-to-Saturday range and an employee list on first load, and run three sales queries through
' EmpCommisionAdapter into the shared SolvaRex data set, two of them through a scratch data set.
' They then derive service and retail totals and commissions per row, add tips, a points subreport
' and optional time-clock data, and hand the result to ShowReport. SolvaRex is cleared at the
' start of each call, so the steps must run in this order within one call.
Imports C1.Win.C1Input
Imports C1.Win.C1Report
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid
Imports System.Management
Imports C1.C1Excel
Imports C1.Win.C1Chart
Imports Utilities
Imports Commissions
Imports Session
Imports SolvaRex
Imports TimeClockReports

Namespace Reports
    Partial Public Class ReportForm
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Builds EmpCommisionReport from three sales queries, per-row commission calculation,
        ''' tips, commission points and optional time-clock data. It can be called again after the
        ''' user changes dates or the employee, and it rebuilds everything from the current control
        ''' values each time.
        ''' </summary>
        Public Sub LoadCommissionReport()
            ' Everything in this method runs only when ReportSec(416) is False. When it is True,
            ' the method does nothing and the form stays as it was.
            If Localization.ResourceStrings.ReportSec(416) = False Then
                ' ReportCode is still 0 only on the first call, because it is set to 14 just
                ' below. Later refreshes therefore skip the screen-access check, and a denial
                ' closes the form before any data is loaded.
                If ReportCode = 0 Then
                    If Not AppointmentUtilities.CheckScreenAccess(sixfive, Nothing) Then
                        Me.Close()
                        Exit Sub
                    End If
                End If
                ' The active report and ReportCode are set before any data is loaded, so other
                ' code on the form that reads them sees this report even if a later query throws.
                _activeReport = EmpCommisionReport
                ReportCode = 14

                ' The defaults are filled only when the form is not yet loaded, so a refresh keeps
                ' the user's dates and selection and does not add the employee names to the combo
                ' a second time.
                If Not _isLoaded Then
                    StartDate.Value = Today
                    ' Steps back one day at a time until a Sunday is reached. A Wednesday takes
                    ' three steps, and a Sunday takes none.
                    Do Until StartDate.Value.DayOfWeek = DayOfWeek.Sunday
                        StartDate.Value = StartDate.Value.AddDays(-1)
                    Loop
                    ' Sunday plus six days gives the Saturday that closes the same week.
                    EndDate.Value = StartDate.Value.AddDays(6)

                    combolabel.Text = Scheduler.NameString

                    ' The "all employees" entry is added first so it sits at index 0. The check
                    ' further down treats index 0 as no employee filter.
                    ComboBox1.Items.Add(Scheduler.AllEmployeesString)
                    Me.EmpNameAdapter.Fill(Me.SolvaRex2)

                    For Each EmpRow As SolvaRexDataSet.EmployeeRow In Me.SolvaRex2.Employee.Rows
                        ComboBox1.Items.Add(EmpRow.Name)
                    Next
                    CustPanel.Visible = True
                    ComboBox1.SelectedIndex = 0
                End If
                DatePanel.Enabled = True

                Dim qss As String = ""

                Dim empclause As String = ""
                ' Only the employee sort button is shown, and the stored sort keys and filter text
                ' are cleared, so no sort or filter left from another report carries into this
                ' one.
                Me.SortButton0.Text = Scheduler.EmployeeString
                Me.SortButton1.Text = ""
                Me.SortButton2.Text = ""
                Me.SortButton1.Visible = False
                Me.SortButton2.Visible = False
                Me._sortKey0 = ""
                Me._sortKey1 = ""
                Me._filterText = ""
                'if list box selection made move on

                If ComboBox1.SelectedIndex > 0 Then
                    ' Single quotes in the name are doubled so the DataTable filter expression
                    ' stays valid. If two employees share a name, the first match supplies the ID.
                    Dim EmpRows() As SolvaRexDataSet.EmployeeRow = Me.SolvaRex2.Employee.Select("Name = '" & ComboBox1.Text.Replace("'", "''") & "'")

                    ' empclause holds the employee ID as text. When it is empty, the employee
                    ' condition is left out of every query below.
                    empclause = EmpRows(0).Emp_ID
                End If

                Dim UCEmp As New SolvaRexDataSet
                ' SolvaRex is cleared so rows from an earlier run, such as commission rows, points
                ' or time-clock rows, do not mix with this one.
                Me.SolvaRex.Clear()

                ' First pass: line sales credited to the employee on the transaction
                ' (Txn.Employee_ID). They go into the scratch set UCEmp, not SolvaRex.
                qss = "SELECT Stylist_level, IteM.ItemType, ItemName, Dept.ID as DeptID, Dept.name as DeptName, TxnID, TxnLineID,  CommissionDate, Txn.Date As TxnDate, " & vbCrLf &
                      "   Employee.Name,Employee.Emp_ID, sum(TxnLine.PriceTotal) as PriceTotal, " & vbCrLf &
                      " sum(TxnLine.Price*(Discount/100+1)*Quantity)  as PreDiscountTotal, " & vbCrLf &
                      " 0 as Tips, sum(TxnLine.Surcharge) as Surcharge, sum(TxnLine.SurchargePercent)as SurchargePct, " & vbCrLf &
                      " sum(ServiceCommission) as ServiceCommision  " & vbCrLf
                qss += "FROM  " & vbCrLf &
                       "((((SolvaRex.dbo.Txn Txn  " & vbCrLf &
                       "INNER JOIN SolvaRex.dbo.TxnLine  TxnLine ON Txn.ID = TxnLine.TxnID)  " & vbCrLf
                qss += "INNER JOIN SolvaRex.dbo.Employee  Employee ON Txn.Employee_ID = Employee.Emp_ID)  " & vbCrLf &
                       "INNER JOIN SolvaRex.dbo.Item  IteM ON TxnLine.ItemID = IteM.ID)  " & vbCrLf &
                       "INNER JOIN SolvaRex.dbo.Dept  Dept ON Item.Dept_ID = Dept.ID)  " & vbCrLf
                ' The query window runs from the day before StartDate to the day after EndDate. A
                ' Sunday-to-Saturday pick therefore asks for the Saturday before through the
                ' Sunday after, compared as formatted date text.
                qss += "WHERE Txn.Date >= '" & Format(StartDate.Value.AddDays(-1), "MMM d, yyyy") & "' AND  " & vbCrLf
                qss += "Txn.Date <= '" & Format(EndDate.Value.AddDays(1), "MMM d, yyyy") & "' AND Txn.Type = 'Sale' AND  " & vbCrLf
                qss += "TxnLine.Status > 0 AND "
                qss += "(Txn.Status=0) " & vbCrLf
                ' When empclause is set, the employee filter is appended last, after the status
                ' conditions.
                If empclause.Length > 0 Then
                    qss += "AND Employee.Emp_ID = " & empclause & " "
                End If
                EmpCommisionAdapter.SelectCommand.CommandText = qss
                ' The first fill goes into UCEmp so it can be merged after the second pass has
                ' filled SolvaRex.
                Me.EmpCommisionAdapter.Fill(UCEmp)

                ' Second pass: one row per transaction whose Platinum, Gold, Silver and Bronze sum
                ' is nonzero. That sum goes in ServiceCommision and every money column is 0. It
                ' fills SolvaRex directly, and the first pass is merged in after it.
                qss = "SELECT 0 as Stylist_level, 0 as ItemType, '' As ItemName, Dept.ID as DeptID, Dept.name as DeptName, Txn.ID as TxnID, 0 as TxnLineID,  Txn.CommissionDate, Txn.Date As TxnDate, " & vbCrLf &
                      "   Employee.Name,Employee.Emp_ID, 0 as PriceTotal, " & vbCrLf &
                      " 0 as PreDiscountTotal, " & vbCrLf &
                      " 0 as Tips, 0 as Surcharge, 0 as SurchargePct, " & vbCrLf &
                      " sum(Txn.Platinum + Txn.Gold + Txn.Silver + Txn.Bronze) as ServiceCommision  " & vbCrLf
                qss += "FROM  " & vbCrLf &
                       "SolvaRex.dbo.Txn Txn  INNER JOIN SolvaRex.dbo.Employee  Employee " & vbCrLf
                qss += "ON Txn.Employee_ID = Employee.Emp_ID  " & vbCrLf
                qss += "WHERE Txn.Date >= '" & Format(StartDate.Value.AddDays(-1), "MMM d, yyyy") & "' AND  " & vbCrLf
                qss += "Txn.Date <= '" & Format(EndDate.Value.AddDays(1), "MMM d, yyyy") & "' AND Txn.Type = 'Sale' AND  " & vbCrLf
                qss += "(Txn.Status=0) "
                qss += "and (Txn.Platinum + Txn.Gold + Txn.Silver + Txn.Bronze) <> 0 " & vbCrLf

                If empclause.Length > 0 Then
                    qss += "AND Employee.Emp_ID = " & empclause & " "
                End If

                EmpCommisionAdapter.SelectCommand.CommandText = qss
                ' The second pass fills SolvaRex directly. Its rows carry zero money columns and
                ' the point-tier sum in ServiceCommision.
                Me.EmpCommisionAdapter.Fill(Me.SolvaRex)

                ' The merge brings the first-pass rows into the table the second pass just filled.
                ' Both sets then go through the per-row calculation below.
                SolvaRex.Merge(UCEmp.EmpCommision)

                ' UCEmp is emptied so it can receive the third pass without the first-pass rows.
                UCEmp.Clear()
                ' The third pass credits lines to TxnLine.EmployeeID, the employee on the line,
                ' instead of the transaction's employee, and it returns 0 as ServiceCommision.
                qss = "SELECT Stylist_level, IteM.ItemType, ItemName, Dept.ID as DeptID, Dept.name as DeptName, TxnID, TxnLineID,  CommissionDate, Txn.Date As TxnDate, " & vbCrLf &
                      "   Employee.Name,Employee.Emp_ID, sum(TxnLine.PriceTotal) as PriceTotal, " & vbCrLf &
                      " sum(TxnLine.Price*(TxnLine.Discount/100+1)*Quantity)  as PreDiscountTotal, " & vbCrLf &
                      " 0 as Tips, sum(TxnLine.Surcharge) as Surcharge, sum(TxnLine.SurchargePercent)as SurchargePct, " & vbCrLf &
                      " 0 as ServiceCommision  " & vbCrLf
                qss += "FROM  " & vbCrLf &
                       "((((SolvaRex.dbo.Txn Txn  " & vbCrLf &
                       "INNER JOIN SolvaRex.dbo.TxnLine  TxnLine ON Txn.ID = TxnLine.TxnID)  " & vbCrLf &
                       "INNER JOIN SolvaRex.dbo.Employee  Employee ON TxnLine.EmployeeID = Employee.Emp_ID)  " & vbCrLf &
                       "INNER JOIN SolvaRex.dbo.Item  IteM ON TxnLine.ItemID = IteM.ID)  " & vbCrLf &
                       "INNER JOIN SolvaRex.dbo.Dept  Dept ON Item.Dept_ID = Dept.ID)  " & vbCrLf
                qss += "WHERE Txn.Date >= '" & Format(StartDate.Value.AddDays(-1), "MMM d, yyyy") & "' AND  " & vbCrLf
                qss += "Txn.Date <= '" & Format(EndDate.Value.AddDays(1), "MMM d, yyyy") & "' AND Txn.Type = 'Sale' AND  " & vbCrLf
                ' Besides the shared status conditions, only lines with ItemType 2 that also meet
                ' the service and item-type condition are kept.
                qss += "TxnLine.Status > 0 AND (Txn.Status=0)AND ((ItemType = 0 and TxnLine.Service = 0) " & vbCrLf
                qss += " OR (Item.Service = 0 And Item.Item_Type > 0 )) "
                qss += "AND ItemType = 2 " & vbCrLf
                If empclause.Length > 0 Then
                    qss += "AND Employee.Emp_ID = " & empclause & " "
                End If

                EmpCommisionAdapter.SelectCommand.CommandText = qss
                Me.EmpCommisionAdapter.Fill(UCEmp)

                ' Each third-pass row is folded into the first SolvaRex row with the same Emp_ID.
                ' For example, if employee 7 already has three rows and the third pass brings a
                ' TotalAmount of 50, only the first of those rows grows by 50.
                For Each empr As SolvaRexDataSet.EmpCommisionRow In UCEmp.EmpCommision
                    Dim EmpRows() As SolvaRexDataSet.EmpCommisionRow
                    EmpRows = SolvaRex.EmpCommision.Select("Emp_ID = " & empr.Emp_ID)
                    If EmpRows.Length > 0 Then
                        EmpRows(0).TotalAmount = EmpRows(0).TotalAmount + empr.TotalAmount
                        EmpRows(0).PreDiscountTotal = EmpRows(0).PreDiscountTotal + empr.PreDiscountTotal
                    Else
                        ' An employee found only in the third pass gets a new row. It carries that
                        ' pass's TotalAmount, PreDiscountTotal and ServiceCommision, with zeros in
                        ' the other positions.
                        SolvaRex.EmpCommision.AddEmpCommision(empr.Emp_ID, empr.Name, 0, empr.TotalAmount,
                                                                 empr.PreDiscountTotal, 0, 0, 0, 0, 0, empr.ServiceCommision, 0, 0, 0, 0, 0)
                    End If
                Next
                ' Every row, from any of the passes, gets its surcharge total, its service or
                ' retail base, both commissions and a display name.
                For Each empr As SolvaRexDataSet.EmpCommisionRow In SolvaRex.EmpCommision.Rows
                    ' Null surcharges are set to 0 first, so the sum below never meets a null.
                    If empr.IsSurchargeNull() Then
                        empr.Surcharge = 0
                    End If
                    If empr.IsSurchargePctNull() Then
                        empr.SurchargePct = 0
                    End If
                    ' Surcharge and SurchargePct are added as they stand. Surcharge 5 and
                    ' SurchargePct 2 give a TotalSurcharge of 7.
                    empr.TotalSurcharge = empr.Surcharge + empr.SurchargePct
                    ' Rows with ItemType 0 get a service base. With ShowPreview the base is the
                    ' pre-discount total, otherwise the charged total, and TotalSurcharge is taken
                    ' off in both cases. For example, TotalAmount 100 minus 7 gives 93.
                    If empr.ItemType = 0 Then
                        If AppState.ShowPreview Then
                            empr.ServiceTotal = empr.PreDiscountTotal - empr.TotalSurcharge
                        Else
                            empr.ServiceTotal = empr.TotalAmount - empr.TotalSurcharge
                        End If
                    End If
                    ' Rows with ItemType 1 get a retail base, which is the pre-discount total when
                    ' IsScanned is set and the charged total otherwise. Rows of any other type
                    ' keep whatever ServiceTotal and RetailTotal they already had.
                    If empr.ItemType = 1 Then
                        If AppState.IsScanned Then
                            empr.RetailTotal = empr.PreDiscountTotal
                        Else
                            empr.RetailTotal = empr.TotalAmount
                        End If
                    End If
                    ' Both commissions are recalculated here, replacing the ServiceCommision value
                    ' that came from the queries, including the point-tier sum from the second
                    ' pass.
                    empr.ServiceCommision = CommissionCalculator.CalculateCommission(0, empr.ServiceTotal, empr.Emp_ID)
                    empr.RetailCommision = CommissionCalculator.CalculateCommission(1, empr.RetailTotal, empr.Emp_ID)
                    ' The trimmed name gets the result of GetEmployeeName2 for the same ID
                    ' appended in parentheses.
                    empr.Name = empr.Name.Trim & " (" & AppointmentUtilities.GetEmployeeName2(empr.Emp_ID) & ")"
                Next
                ' The report is bound to the EmpCommision table now. Rows and tip values added
                ' below go into the same table and so still reach the report.
                Me.EmpCommisionReport.DataSource.Recordset = Me.SolvaRex.EmpCommision

                ' The tip data uses the selected dates as they are, not the widened window used by
                ' the SQL queries, and it uses the same employee filter.
                Dim UCEmp2 = AppointmentUtilities.LoadFilteredDataSet(Me.StartDate.Value,
                                                                      Me.EndDate.Value, empclause)
                If UCEmp2.Tables.Count > 0 Then

                    Dim LastEmp_Id As Integer = 0
                    Dim UCRows() As SolvaRexDataSet.EmpCommisionRow
                    Dim EmpComRow As SolvaRexDataSet.EmpCommisionRow

                    ' Sorting by Emp_ID places each employee's rows next to each other, which the
                    ' change check below depends on.
                    UCRows = SolvaRex.EmpCommision.Select("", "Emp_ID")
                    For Each EmpComRow In UCRows

                        ' Only the first row of each employee takes the tip. For example, if
                        ' employee 7 has rows A and B and a tip of 40, A gets 40 and B is set to
                        ' 0, so the tip is counted once.
                        If LastEmp_Id <> EmpComRow.Emp_ID Then
                            LastEmp_Id = EmpComRow.Emp_ID

                            Dim DRows() As DataRow = UCEmp2.Tables(0).Select("Emp_ID = " & EmpComRow.Emp_ID)
                            If DRows.Length > 0 Then
                                ' A null Tip is written back as 0 into the tip table itself before
                                ' it is converted to Decimal.
                                If DRows(0).IsNull("Tip") Then DRows(0).Item("Tip") = 0
                                EmpComRow.Tips = CDec(DRows(0).Item("Tip"))
                            End If
                        Else
                            ' Later rows of the same employee get zero tips. A first row with no
                            ' match in the tip table keeps the Tips value it already had.
                            EmpComRow.Tips = 0
                        End If
                    Next

                    Dim emptotaltiprow As DataRow
                    ' An employee who has tips but no commission rows gets a row holding only the
                    ' Tip, so that the tip still appears in the report.
                    For Each emptotaltiprow In UCEmp2.Tables(0).Rows
                        Dim EmpTotalTipRows() As SolvaRexDataSet.EmpCommisionRow
                        EmpTotalTipRows = SolvaRex.EmpCommision.Select("Emp_ID = " & CStr(emptotaltiprow.Item("Emp_ID")))
                        If EmpTotalTipRows.Length = 0 Then
                            If emptotaltiprow.IsNull("Tip") Then emptotaltiprow.Item("Tip") = 0
                            SolvaRex.EmpCommision.AddEmpCommision(emptotaltiprow.Item("Emp_ID"), emptotaltiprow.Item("Name"),
                                                                     0, 0, 0, 0, 0, 0, 0, 0, 0, CDec(emptotaltiprow.Item("Tip")), 0, 0, 0, 0)
                        End If
                    Next
                End If

                ' The points query covers the same widened window and point-tier condition as the
                ' second pass, without the Txn.Status condition, and it filters on
                ' Txn.Employee_ID.
                qss = "SELECT Employee.Emp_ID, Employee.Name, Txn.Date, Sum(Txn.Platinum + Txn.Gold + Txn.Silver + Txn.Bronze) AS CommRecovery" & vbCrLf
                qss += "FROM SolvaRex.dbo.Txn Txn INNER JOIN SolvaRex.dbo.Employee Employee ON Txn.Employee_ID = Employee.Emp_ID" & vbCrLf
                qss += "WHERE (((Txn.Date) >= '" & Format(StartDate.Value.AddDays(-1), "MMM d, yyyy") & "' And (Txn.Date) <= '" & Format(Me.EndDate.Value.AddDays(1), "MMM d, yyyy") & "') AND ((Txn.Type) = 'Sale') AND ((Txn.Platinum + Txn.Gold + Txn.Silver + Txn.Bronze) <> 0)) " & vbCrLf

                If empclause.Length > 0 Then
                    qss += "AND Txn.Employee_ID = " & empclause & " "
                End If

                Me.EmpCommPointsAdapter.SelectCommand.CommandText = qss
                Me.EmpCommPointsAdapter.Fill(Me.SolvaRex)

                ' PointsUsed is added only when TxnID differs from the previous row's, so adjacent
                ' rows of one transaction count once. TxnIDs 5, 5 and 8 with 10, 10 and 3 points
                ' give 13, while a TxnID that comes back later, not adjacent, is added again.
                Dim tempTxnID As Integer = 0
                Dim ttPointsUsed As Double = 0
                For Each TxnPointsRow As SolvaRexDataSet.CommisionPointsRow In Me.SolvaRex.CommisionPoints.Rows
                    If Not TxnPointsRow.TxnID = tempTxnID Then
                        ttPointsUsed += CDbl(TxnPointsRow.PointsUsed)
                        tempTxnID = TxnPointsRow.TxnID
                    End If
                Next
                ' The points subreport is shown, bound and given the total only when some points
                ' were used. Otherwise it is hidden.
                If (ttPointsUsed > 0) Then
                    EmpCommisionReport.Fields("ptCommRecovery").Visible = True
                    EmpCommisionReport.Fields("ptCommRecovery").Subreport.DataSource.Recordset = Me.SolvaRex.CommisionPoints
                    EmpCommisionReport.Fields("ptCommRecovery").Subreport.Fields("MerchPoints").Text = CStr(ttPointsUsed)
                Else
                    EmpCommisionReport.Fields("ptCommRecovery").Visible = False
                End If

                'sub in timeclock data
                If AppState.IsChecked Then

                    Using tcs As New TimeClockReportForm
                        ' Time-clock data is requested with 0 and the dates only, not empclause, and
                        ' its EmpTimeClock table is merged into SolvaRex.
                        Me.SolvaRex.Merge(tcs.GenerateReport(0, StartDate.Value, EndDate.Value).EmpTimeClock)
                    End Using

                    ' The time-clock subreport is shown only when IsChecked is set, bound to the
                    ' EmpTimeClock rows merged just above.
                    EmpCommisionReport.Fields("pnTimeclock").Visible = True
                    EmpCommisionReport.Fields("pnTimeclock").Subreport.DataSource.Recordset = Me.SolvaRex.EmpTimeClock
                    ' The pay-period label shows the selected start and end dates as they are, not
                    ' the widened query window.
                    EmpCommisionReport.Fields("pnTimeclock").Subreport.Fields("payperiodrange").Text = Format(StartDate.Value, "MMM d, yyyy") & " - " & Format(EndDate.Value, "MMM d, yyyy")

                End If
                'end timeclock

                If AppState.SysFlag2 = False Then
                    ' When SysFlag2 is False, the three pay-status fields are hidden. Nothing here
                    ' sets them visible again, so they stay as the report design has them.
                    EmpCommisionReport.Fields("ptPAYSTATADD").Visible = False
                    EmpCommisionReport.Fields("ptPAYSTATNOADD").Visible = False
                    EmpCommisionReport.Fields("PayStatusG").Visible = False
                End If
                ' The report is shown only after all tables and subreports are filled.
                ShowReport(EmpCommisionReport)

            End If

        End Sub

        ''' <summary>
        ''' Builds EmpCommisionReport2 through the same pipeline as LoadCommissionReport and adds
        ''' BoothRental and MiscDeduct to each employee's rows. It shares SolvaRex, the date
        ''' controls and the employee combo with that method.
        ''' </summary>
        Public Sub LoadCommissionReportWithBooth()
            ' Unlike the gate in LoadCommissionReport, this method goes on only when
            ' ReportSec(420) is True, and returns at once otherwise.
            If Localization.ResourceStrings.ReportSec(420) = False Then Exit Sub
            If ReportCode = 0 Then
                If Not AppointmentUtilities.CheckScreenAccess(sixfive, Nothing) Then
                    Me.Close()
                    Exit Sub
                End If
            End If
            ' ReportCode becomes 49, so later calls skip the access check above, the same way the
            ' other method does with 14.
            _activeReport = EmpCommisionReport2
            ReportCode = 49

            ' These are the same first-load defaults as in LoadCommissionReport: the current
            ' Sunday-to-Saturday week and the employee list with "all employees" at index 0.
            If Not _isLoaded Then
                StartDate.Value = Today
                Do Until StartDate.Value.DayOfWeek = DayOfWeek.Sunday
                    StartDate.Value = StartDate.Value.AddDays(-1)
                Loop
                EndDate.Value = StartDate.Value.AddDays(6)

                combolabel.Text = Scheduler.NameString

                ComboBox1.Items.Add(Scheduler.AllEmployeesString)
                Me.EmpNameAdapter.Fill(Me.SolvaRex2)

                For Each EmpRow As SolvaRexDataSet.EmployeeRow In Me.SolvaRex2.Employee.Rows
                    ComboBox1.Items.Add(EmpRow.Name)
                Next
                CustPanel.Visible = True
                ComboBox1.SelectedIndex = 0
            End If
            DatePanel.Enabled = True

            Dim qss As String = ""

            Dim empclause As String = ""
            Me.SortButton0.Text = Scheduler.EmployeeString
            Me.SortButton1.Text = ""
            Me.SortButton2.Text = ""
            Me.SortButton1.Visible = False
            Me.SortButton2.Visible = False
            Me._sortKey0 = ""
            Me._sortKey1 = ""
            Me._filterText = ""
            'if list box selection made move on

            If ComboBox1.SelectedIndex > 0 Then
                ' This is the same name lookup, with quotes doubled and the first match used.
                Dim EmpRows() As SolvaRexDataSet.EmployeeRow = Me.SolvaRex2.Employee.Select("Name = '" & ComboBox1.Text.Replace("'", "''") & "'")

                empclause = EmpRows(0).Emp_ID
            End If

            Dim UCEmp As New SolvaRexDataSet
            ' SolvaRex is cleared, so switching between the two commission reports never leaves
            ' the other report's rows behind.
            Me.SolvaRex.Clear()

            ' The first pass credits lines to the transaction's employee and goes into the scratch
            ' set UCEmp.
            qss = "SELECT Stylist_level, IteM.ItemType, ItemName, Dept.ID as DeptID, Dept.name as DeptName, TxnID, TxnLineID,  CommissionDate, Txn.Date As TxnDate, " & vbCrLf &
                  "   Employee.Name,Employee.Emp_ID, sum(TxnLine.PriceTotal) as PriceTotal, " & vbCrLf &
                  " sum(TxnLine.Price*(Discount/100+1)*Quantity)  as PreDiscountTotal, " & vbCrLf &
                  " 0 as Tips, sum(TxnLine.Surcharge) as Surcharge, sum(TxnLine.SurchargePercent)as SurchargePct, " & vbCrLf &
                  " sum(ServiceCommission) as ServiceCommision  " & vbCrLf
            qss += "FROM  " & vbCrLf &
                   "((((SolvaRex.dbo.Txn Txn  " & vbCrLf &
                   "INNER JOIN SolvaRex.dbo.TxnLine  TxnLine ON Txn.ID = TxnLine.TxnID)  " & vbCrLf
            qss += "INNER JOIN SolvaRex.dbo.Employee  Employee ON Txn.Employee_ID = Employee.Emp_ID)  " & vbCrLf &
                   "INNER JOIN SolvaRex.dbo.Item  IteM ON TxnLine.ItemID = IteM.ID)  " & vbCrLf &
                   "INNER JOIN SolvaRex.dbo.Dept  Dept ON Item.Dept_ID = Dept.ID)  " & vbCrLf
            qss += "WHERE Txn.Date >= '" & Format(StartDate.Value.AddDays(-1), "MMM d, yyyy") & "' AND  " & vbCrLf
            qss += "Txn.Date <= '" & Format(EndDate.Value.AddDays(1), "MMM d, yyyy") & "' AND Txn.Type = 'Sale' AND  " & vbCrLf
            qss += "TxnLine.Status > 0 AND "
            qss += "(Txn.Status=0) " & vbCrLf
            If empclause.Length > 0 Then
                qss += "AND Employee.Emp_ID = " & empclause & " "
            End If
            EmpCommisionAdapter.SelectCommand.CommandText = qss
            Me.EmpCommisionAdapter.Fill(UCEmp)

            ' The second pass gives one row per transaction with a nonzero point-tier sum and
            ' fills SolvaRex directly.
            qss = "SELECT 0 as Stylist_level, 0 as ItemType, '' As ItemName, Dept.ID as DeptID, Dept.name as DeptName, Txn.ID as TxnID, 0 as TxnLineID,  Txn.CommissionDate, Txn.Date As TxnDate, " & vbCrLf &
                  "   Employee.Name,Employee.Emp_ID, 0 as PriceTotal, " & vbCrLf &
                  " 0 as PreDiscountTotal, " & vbCrLf &
                  " 0 as Tips, 0 as Surcharge, 0 as SurchargePct, " & vbCrLf &
                  " sum(Txn.Platinum + Txn.Gold + Txn.Silver + Txn.Bronze) as ServiceCommision  " & vbCrLf
            qss += "FROM  " & vbCrLf &
                   "SolvaRex.dbo.Txn Txn  INNER JOIN SolvaRex.dbo.Employee  Employee " & vbCrLf
            qss += "ON Txn.Employee_ID = Employee.Emp_ID  " & vbCrLf
            qss += "WHERE Txn.Date >= '" & Format(StartDate.Value.AddDays(-1), "MMM d, yyyy") & "' AND  " & vbCrLf
            qss += "Txn.Date <= '" & Format(EndDate.Value.AddDays(1), "MMM d, yyyy") & "' AND Txn.Type = 'Sale' AND  " & vbCrLf
            qss += "(Txn.Status=0) "
            qss += "and (Txn.Platinum + Txn.Gold + Txn.Silver + Txn.Bronze) <> 0 " & vbCrLf

            If empclause.Length > 0 Then
                qss += "AND Employee.Emp_ID = " & empclause & " "
            End If

            EmpCommisionAdapter.SelectCommand.CommandText = qss
            Me.EmpCommisionAdapter.Fill(Me.SolvaRex)

            ' The first-pass rows are merged in after the second pass, in the same order as the
            ' other method.
            SolvaRex.Merge(UCEmp.EmpCommision)

            UCEmp.Clear()
            ' The third pass credits lines to TxnLine.EmployeeID and is folded into existing rows
            ' by Emp_ID below.
            qss = "SELECT Stylist_level, IteM.ItemType, ItemName, Dept.ID as DeptID, Dept.name as DeptName, TxnID, TxnLineID,  CommissionDate, Txn.Date As TxnDate, " & vbCrLf &
                  "   Employee.Name,Employee.Emp_ID, sum(TxnLine.PriceTotal) as PriceTotal, " & vbCrLf &
                  " sum(TxnLine.Price*(TxnLine.Discount/100+1)*Quantity)  as PreDiscountTotal, " & vbCrLf &
                  " 0 as Tips, sum(TxnLine.Surcharge) as Surcharge, sum(TxnLine.SurchargePercent)as SurchargePct, " & vbCrLf &
                  " 0 as ServiceCommision  " & vbCrLf
            qss += "FROM  " & vbCrLf &
                   "((((SolvaRex.dbo.Txn Txn  " & vbCrLf &
                   "INNER JOIN SolvaRex.dbo.TxnLine  TxnLine ON Txn.ID = TxnLine.TxnID)  " & vbCrLf &
                   "INNER JOIN SolvaRex.dbo.Employee  Employee ON TxnLine.EmployeeID = Employee.Emp_ID)  " & vbCrLf &
                   "INNER JOIN SolvaRex.dbo.Item  IteM ON TxnLine.ItemID = IteM.ID)  " & vbCrLf &
                   "INNER JOIN SolvaRex.dbo.Dept  Dept ON Item.Dept_ID = Dept.ID)  " & vbCrLf
            qss += "WHERE Txn.Date >= '" & Format(StartDate.Value.AddDays(-1), "MMM d, yyyy") & "' AND  " & vbCrLf
            qss += "Txn.Date <= '" & Format(EndDate.Value.AddDays(1), "MMM d, yyyy") & "' AND Txn.Type = 'Sale' AND  " & vbCrLf
            qss += "TxnLine.Status > 0 AND (Txn.Status=0)AND ((ItemType = 0 and TxnLine.Service = 0) " & vbCrLf
            qss += " OR (Item.Service = 0 And Item.Item_Type > 0 )) "
            qss += "AND ItemType = 2 " & vbCrLf
            If empclause.Length > 0 Then
                qss += "AND Employee.Emp_ID = " & empclause & " "
            End If

            EmpCommisionAdapter.SelectCommand.CommandText = qss
            Me.EmpCommisionAdapter.Fill(UCEmp)

            ' Third-pass totals are added to the first row for the employee, or a new row is added
            ' when the employee has none.
            For Each empr As SolvaRexDataSet.EmpCommisionRow In UCEmp.EmpCommision
                Dim EmpRows() As SolvaRexDataSet.EmpCommisionRow
                EmpRows = SolvaRex.EmpCommision.Select("Emp_ID = " & empr.Emp_ID)
                If EmpRows.Length > 0 Then
                    EmpRows(0).TotalAmount = EmpRows(0).TotalAmount + empr.TotalAmount
                    EmpRows(0).PreDiscountTotal = EmpRows(0).PreDiscountTotal + empr.PreDiscountTotal
                Else
                    SolvaRex.EmpCommision.AddEmpCommision(empr.Emp_ID, empr.Name, 0, empr.TotalAmount,
                                                             empr.PreDiscountTotal, 0, 0, 0, 0, 0, empr.ServiceCommision, 0, 0, 0, 0, 0)
                End If
            Next

            ' Beyond the other method's per-row calculation, this loop also fills BoothRental and
            ' MiscDeduct.
            For Each empr As SolvaRexDataSet.EmpCommisionRow In SolvaRex.EmpCommision.Rows
                If empr.IsSurchargeNull() Then
                    empr.Surcharge = 0
                End If
                If empr.IsSurchargePctNull() Then
                    empr.SurchargePct = 0
                End If
                empr.TotalSurcharge = empr.Surcharge + empr.SurchargePct
                If empr.ItemType = 0 Then
                    If AppState.ShowPreview Then
                        empr.ServiceTotal = empr.PreDiscountTotal - empr.TotalSurcharge
                    Else
                        empr.ServiceTotal = empr.TotalAmount - empr.TotalSurcharge
                    End If
                End If
                If empr.ItemType = 1 Then
                    If AppState.IsScanned Then
                        empr.RetailTotal = empr.PreDiscountTotal
                    Else
                        empr.RetailTotal = empr.TotalAmount
                    End If
                End If
                empr.ServiceCommision = CommissionCalculator.CalculateCommission(0, empr.ServiceTotal, empr.Emp_ID)
                empr.RetailCommision = CommissionCalculator.CalculateCommission(1, empr.RetailTotal, empr.Emp_ID)
                empr.Name = empr.Name.Trim & " (" & AppointmentUtilities.GetEmployeeName2(empr.Emp_ID) & ")"

                Dim EmpRows() As SolvaRexDataSet.EmpCommisionRow
                ' The lookup returns the first row for the employee, not necessarily empr. So with
                ' several rows per employee, only that first row receives the booth rental and
                ' deduction, and each later row recomputes the same values into it.
                EmpRows = SolvaRex.EmpCommision.Select("Emp_ID = " & empr.Emp_ID)
                If EmpRows.Length > 0 Then
                    EmpRows(0).BoothRental = AppointmentUtilities.GetBoothRental(empr.Emp_ID)
                    EmpRows(0).MiscDeduct = CommissionCalculator.GetMiscDeduction(empr.Emp_ID)
                End If
            Next
            ' The report is bound before tips are added, and tip-only rows added below still
            ' appear because they go into the same table.
            Me.EmpCommisionReport2.DataSource.Recordset = Me.SolvaRex.EmpCommision

            ' Tips come from the selected dates as they are and are given to the first row of each
            ' employee only.
            Dim UCEmp2 = AppointmentUtilities.LoadFilteredDataSet(Me.StartDate.Value,
                                                                  Me.EndDate.Value, empclause)
            If UCEmp2.Tables.Count > 0 Then

                Dim LastEmp_Id As Integer = 0
                Dim UCRows() As SolvaRexDataSet.EmpCommisionRow
                Dim EmpComRow As SolvaRexDataSet.EmpCommisionRow

                UCRows = SolvaRex.EmpCommision.Select("", "Emp_ID")
                For Each EmpComRow In UCRows

                    If LastEmp_Id <> EmpComRow.Emp_ID Then
                        LastEmp_Id = EmpComRow.Emp_ID

                        Dim DRows() As DataRow = UCEmp2.Tables(0).Select("Emp_ID = " & EmpComRow.Emp_ID)
                        If DRows.Length > 0 Then
                            If DRows(0).IsNull("Tip") Then DRows(0).Item("Tip") = 0
                            EmpComRow.Tips = CDec(DRows(0).Item("Tip"))
                        End If
                    Else
                        EmpComRow.Tips = 0
                    End If
                Next

                Dim emptotaltiprow As DataRow
                ' Tip-only employees get a row here, but after the booth loop, so their
                ' BoothRental and MiscDeduct stay at the zeros passed to AddEmpCommision.
                For Each emptotaltiprow In UCEmp2.Tables(0).Rows
                    Dim EmpTotalTipRows() As SolvaRexDataSet.EmpCommisionRow
                    EmpTotalTipRows = SolvaRex.EmpCommision.Select("Emp_ID = " & CStr(emptotaltiprow.Item("Emp_ID")))
                    If EmpTotalTipRows.Length = 0 Then
                        If emptotaltiprow.IsNull("Tip") Then emptotaltiprow.Item("Tip") = 0
                        SolvaRex.EmpCommision.AddEmpCommision(emptotaltiprow.Item("Emp_ID"), emptotaltiprow.Item("Name"),
                                                                 0, 0, 0, 0, 0, 0, 0, 0, 0, CDec(emptotaltiprow.Item("Tip")), 0, 0, 0, 0)
                    End If
                Next
            End If

            ' The points query and the adjacent-TxnID summing below match those in
            ' LoadCommissionReport.
            qss = "SELECT Employee.Emp_ID, Employee.Name, Txn.Date, Sum(Txn.Platinum + Txn.Gold + Txn.Silver + Txn.Bronze) AS CommRecovery" & vbCrLf
            qss += "FROM SolvaRex.dbo.Txn Txn INNER JOIN SolvaRex.dbo.Employee Employee ON Txn.Employee_ID = Employee.Emp_ID" & vbCrLf
            qss += "WHERE (((Txn.Date) >= '" & Format(StartDate.Value.AddDays(-1), "MMM d, yyyy") & "' And (Txn.Date) <= '" & Format(Me.EndDate.Value.AddDays(1), "MMM d, yyyy") & "') AND ((Txn.Type) = 'Sale') AND ((Txn.Platinum + Txn.Gold + Txn.Silver + Txn.Bronze) <> 0)) " & vbCrLf

            If empclause.Length > 0 Then
                qss += "AND Txn.Employee_ID = " & empclause & " "
            End If

            Me.EmpCommPointsAdapter.SelectCommand.CommandText = qss
            Me.EmpCommPointsAdapter.Fill(Me.SolvaRex)

            Dim tempTxnID As Integer = 0
            Dim ttPointsUsed As Double = 0
            For Each TxnPointsRow As SolvaRexDataSet.CommisionPointsRow In Me.SolvaRex.CommisionPoints.Rows
                If Not TxnPointsRow.TxnID = tempTxnID Then
                    ttPointsUsed += CDbl(TxnPointsRow.PointsUsed)
                    tempTxnID = TxnPointsRow.TxnID
                End If
            Next
            ' A positive points total shows and binds the points subreport, and a total of 0 hides
            ' it.
            If (ttPointsUsed > 0) Then
                EmpCommisionReport2.Fields("ptCommRecovery").Visible = True
                EmpCommisionReport2.Fields("ptCommRecovery").Subreport.DataSource.Recordset = Me.SolvaRex.CommisionPoints
                EmpCommisionReport2.Fields("ptCommRecovery").Subreport.Fields("MerchPoints").Text = CStr(ttPointsUsed)
            Else
                EmpCommisionReport2.Fields("ptCommRecovery").Visible = False
            End If

            'sub in timeclock data
            If AppState.IsChecked Then

                Using tcs As New TimeClockReportForm
                    Me.SolvaRex.Merge(tcs.GenerateReport(0, StartDate.Value, EndDate.Value).EmpTimeClock)
                End Using

                ' The time-clock data is merged from the selected dates only, without the employee
                ' filter, and is shown only when IsChecked is set.
                EmpCommisionReport2.Fields("pnTimeclock").Visible = True
                EmpCommisionReport2.Fields("pnTimeclock").Subreport.DataSource.Recordset = Me.SolvaRex.EmpTimeClock
                EmpCommisionReport2.Fields("pnTimeclock").Subreport.Fields("payperiodrange").Text = Format(StartDate.Value, "MMM d, yyyy") & " - " & Format(EndDate.Value, "MMM d, yyyy")

            End If
            'end timeclock

            If AppState.SysFlag2 = False Then
                ' The same pay-status fields are hidden when SysFlag2 is False.
                EmpCommisionReport2.Fields("ptPAYSTATADD").Visible = False
                EmpCommisionReport2.Fields("ptPAYSTATNOADD").Visible = False
                EmpCommisionReport2.Fields("PayStatusG").Visible = False
            End If
            ' The report is shown only after all tables are filled, booth values included.
            ShowReport(EmpCommisionReport2)

        End Sub
    End Class
End Namespace
