' Builds three reports on this form: daily sales totals over a date range, a one-day cash and
' end-of-day balancing report, and the same cash report over a date range. Each loader follows the
' same path. It checks screen access only while ReportCode is 0, then stamps its own ReportCode
' and sets up the shared date and sort controls. It empties the shared SolvaRex dataset, fills its
' tables through table adapters with SQL built from StartDate and EndDate, and adjusts the rows in
' memory. Finally it binds the tables to a copy of a template C1Report and hands that copy to
' ShowReport. The order matters: clearing must come before the fills, the fills before the row
' loops, and binding last. Each loader also sets the form fields _activeReport, _sortKey0,
' _sortKey1 and _filterText.
Imports C1.C1Report
Imports Session
Imports SolvaRex
Imports Utilities

Namespace Reports
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

#Region " Variables & Properties "

#End Region

#Region " Date Range Reports  "

    ' =====================================================================================
    '   Sub:            LoadDailyTotals
    '   Purpose:        Daily Totals of Sales
    '   Parameters:     none
    '   Return:         n/a
    ' =====================================================================================
    Public Sub LoadDailyTotals()
        ' Both aggregate queries below land in the TxnLine table through the same adapter, so one
        ' row variable serves both passes, and dr holds the DailySales row found for a date.
        Dim sSQL As String = "", dr As SolvaRexDataSet.DailySalesRow()
        Dim row As SolvaRexDataSet.TransactionLineRow
        ' The access check runs only while no report code is set; if access is denied, the form
        ' closes before anything is queried.
        If ReportCode = 0 AndAlso Not AppointmentUtilities.CheckScreenAccess("", Nothing) Then
            Me.Close()
            Exit Sub
        End If
        ' Once ReportCode is non-zero, later calls to this loader (for example, re-runs after a
        ' date change) skip the access check above.
        ReportCode = 24
        ' Defaults apply only before the form has loaded, so dates the user picked survive a
        ' re-run; a first run mid-month covers day 1 of the month through today.
        If _isLoaded = False Then
            StartDate.Value = New Date(Today.Year, Today.Month, 1)
            EndDate.Value = Today
        End If
        DatePanel.Enabled = True
        _activeReport = DailyTotalsReport
        ' pvMain is a working copy of the template, so the data bindings made below do not touch
        ' DailyTotalsReport itself.
        Dim pvMain As New C1Report
        pvMain.CopyFrom(DailyTotalsReport)
        ' This report has a fixed order, so all three sort buttons and their group are hidden.
        SortButton0.Text = ""
        SortButton0.Visible = False
        SortButton1.Text = ""
        SortButton1.Visible = False
        SortButton2.Text = ""
        SortButton2.Visible = False
        SortGroupBox.Visible = False

        _sortKey0 = "TxnDate"
        _sortKey1 = ""
        _filterText = ""


        ' DailySales must start empty because the loops below decide between adding and updating
        ' rows by looking up dates already present.
        SolvaRex.Clear()


        ' First pass sums line Amount per transaction date and item type. Only types 0, 1 and 2
        ' are kept, so the loop below sees no other type.
        sSQL = "Select Sum(Amount) As TotalAmount, TxLn.Item_Type As ItemType, txln.TxnDate from txnline TxLn "
        sSQL &= " left join txn on txn.TxnID = TxLn.TxnID"
        ' A strict greater-than against the day before the start, plus a strict less-than against
        ' the day after the end, takes in both picked days when TxnDate holds whole dates.
        sSQL = sSQL & " WHERE txn.TxnDate > '" & Format(StartDate.Value.AddDays(-1), "") & "'"
        sSQL = sSQL & " and txn.TxnDate < '" & Format(EndDate.Value.AddDays(+1), "") & "'"
        ' Suspended and deleted transactions never count toward the totals.
        sSQL &= " AND (txn.Suspended = 0 And txn.Deleted <> 1) AND TxLn.Item_Type IN (0,1,2)"
        sSQL &= " GROUP BY txln.TxnDate , TxLn.Item_Type"
        sSQL &= " Order by TxnDate"
        DailyTotalsItemAdapter.SelectCommand.CommandText = sSQL
        DailyTotalsItemAdapter.Fill(SolvaRex)


        ' Pivots the grouped rows into one DailySales row per date. AddDailySalesRow takes the
        ' date, then Service, Retail, Tips and CCFee. Example: a date with type 0 summing 120 and
        ' type 1 summing 45 first adds (date, 120, 0, 0, 0), then finds that row and sets Retail
        ' to 45.
        For Each row In SolvaRex.TxnLine.Rows
            ' The lookup matches on the date's text form, so it relies on TxnDate rendering the
            ' same way in both the filter and the stored rows.
            dr = CType(SolvaRex.DailySales.Select("txnDate = '" & row.TxnDate & "'"), SolvaRexDataSet.DailySalesRow())

            If dr.Length = 0 Then
                If row.ItemType = 0 Then
                    SolvaRex.DailySales.AddDailySalesRow(row.TxnDate, row.TotalAmount, 0, 0, 0)
                ElseIf row.ItemType = 1 Then
                    SolvaRex.DailySales.AddDailySalesRow(row.TxnDate, 0, row.TotalAmount, 0, 0)
                Else
                    SolvaRex.DailySales.AddDailySalesRow(row.TxnDate, 0, 0, 0, row.TotalAmount)
                End If

            Else
                ' Plain assignment rather than addition is enough, because GROUP BY gives at most
                ' one row per date and type.
                If row.ItemType = 0 Then
                    dr(0).Service = row.TotalAmount
                ElseIf row.ItemType = 1 Then
                    dr(0).Retail = row.TotalAmount
                Else
                    dr(0).CCFee = row.TotalAmount
                End If


            End If


        Next


        ' Second pass sums gratuities per sale date, aliasing them as TotalAmount and TxnDate so
        ' they fit the same TxnLine columns the first pass used.
        sSQL = "Select Sum(Gratuity) As TotalAmount, SaleDate as TxnDate from support.Employee_Sales S "
        sSQL &= " INNER JOIN support.Employee_Classes C on C.ClassID = S.ClassId "
        sSQL = sSQL & " WHERE S.SaleDate > '" & Format(StartDate.Value.AddDays(-1), "") & "'"
        sSQL = sSQL & " and S.SaleDate < '" & Format(EndDate.Value.AddDays(+1), "") & "'"
        sSQL &= " GROUP BY saledate "
        sSQL &= " Order by SaleDate"

        DailyTotalsItemAdapter.SelectCommand.CommandText = sSQL
        ' TxnLine is cleared first; otherwise the loop below would reread the first pass's rows
        ' and write service, retail and fee sums into Tips.
        SolvaRex.TxnLine.Clear()
        DailyTotalsItemAdapter.Fill(SolvaRex)

        ' Dates that have tips but no sales get a new row with zeros in every other column;
        ' otherwise Tips is set on the existing row.
        For Each row In SolvaRex.TxnLine.Rows
            dr = SolvaRex.DailySales.Select("txnDate = '" & row.TxnDate & "'")

            If dr.Length = 0 Then
                SolvaRex.DailySales.AddDailySalesRow(row.TxnDate, 0, 0, row.TotalAmount, 0)
            Else
                dr(0).Tips = row.TotalAmount
            End If

        Next

        pvMain.DataSource.Recordset = SolvaRex.DailySales

        ShowReport(pvMain)

    End Sub

#End Region


#Region " End of Day Reports "

    ' =====================================================================================
    '   Sub:            LoadDailyCashReport
    '   Purpose:        Shows Cash Drawer Mgt activity
    '                       and EOD Balancing Report
    '   Parameters:     [Optional] vDefault - Either Blank or a date
    '                       Date is required to prerun the report
    '   Return:         n/a
    ' =====================================================================================
    Public Sub LoadDailyCashReport(Optional vDefault As String = "")
        ' Serves a single day: every query below is bounded by StartDate alone, and EndDate is
        ' hidden.
        Dim sSQL As String = ""
        If ReportCode = 0 AndAlso Not AppointmentUtilities.CheckScreenAccess("", Nothing) Then
            Me.Close()
            Exit Sub
        End If
        ' Code 15 marks this report, so re-runs skip the access check above.
        ReportCode = 15

        Dim dtDefaultDate As Object = Today
        Me.Label2.Text = ""
        ' A non-empty vDefault is parsed with CDate, which throws InvalidCastException on text
        ' that is not a date; an empty value keeps today.
        If vDefault.Length > 0 Then dtDefaultDate = CDate(vDefault)
        ' Both pickers take the default day only before the form has loaded, so a day the user
        ' chose survives a re-run.
        If _isLoaded = False Then
            Me.StartDate.Value = dtDefaultDate
            Me.EndDate.Value = dtDefaultDate
        End If
        Me.Label3.Visible = False
        Me.EndDate.Visible = False
        Me.DatePanel.Enabled = True
        _activeReport = DailyCashMgtReport
        Dim pvMain As New C1Report
        pvMain.CopyFrom(DailyCashMgtReport)
        Me.SortButton0.Text = ""
        Me.SortButton0.Visible = False
        Me.SortButton1.Text = ""
        Me.SortButton1.Visible = False
        Me.SortButton2.Text = ""
        Me.SortButton2.Visible = False
        Me.SortGroupBox.Visible = False

        _sortKey0 = ""
        _sortKey1 = ""
        _filterText = ""

        ' Every table is emptied so that rows from an earlier report or day cannot leak into the
        ' subreports bound below.
        SolvaRex.Clear()

        sSQL = "SELECT Txn.TxnID, TxnDate, TxnTime, Txn.TxnOpBy, SuspendedOpBy , Client_ID ,"
        sSQL &= "Comment, HouseAccount, AccountB, SaleTotal, Suspended, AccountNo, Reprints,"
        ' Transaction headers for the day. TxVoucher adds Item1 to Item10 and Tips adds Tip1 to
        ' Tip10. LTips and Discount are per-transaction subquery sums over the lines, NAmtPd is
        ' AmtPaid minus the gift card amounts, and ChargeTips is negated.
        sSQL = "SELECT Txn.TxnID, TxnDate, TxnTime, Txn.TxnOpBy, SuspendedOpBy , Client_ID ," &
            "Comment, HouseAccount, AccountB, SaleTotal, Suspended, AccountNo, Reprints," &
            "VoidOpBy, CCSurcharge, EntryEmployee, AccountNo, " &
            "-(ChargeTips) AS ChargeTips, AmtPaid, " &
            "Item1 + Item2 + Item3 + Item4 + Item5 + Item6 + Item7 + Item8 + Item9 + Item10 AS TxVoucher, " &
            "Item1, Item2, Item3, Item4, Item5, Item6, Item7, Item7,  Item8,  Item9,  Item10, Deleted, GCExp, GCReloadAmount"
        sSQL &= ", TipExceedsMax, TransType, DonateToPool" &
            ", Tip1 + Tip2 + Tip3 + Tip4 + Tip5 + Tip6 + Tip7 + Tip8 + Tip9 + Tip10 AS Tips" &
            ", (SELECT Sum(Tips) FROM TxnLine TxLn WHERE GC = 0 And TxLn.TxnID = Txn.TxnID) AS LTips " &
            ", AmtPaid - (GCExp + GCReloadAmount) AS NAmtPd, GC" &
            ", (SELECT Sum(DiscountAmt) FROM TxnLine TxLn WHERE DiscountAmt > 0 AND TxLn.TxnID = Txn.TxnID) AS Discount, TipPayType, EmpBoxPayment " &
            ", Replace(OtherPayType,'Send to Back Office','HOB') as OtherPayType " &
            ", TipModified, Multi " &
            " FROM  dbo.Txn"
        sSQL &= " "
        ' Taking the day before and the day after with strict comparisons keeps only StartDate's
        ' own transactions when TxnDate holds whole dates.
        sSQL = sSQL & " WHERE txnDate > '" & Format(StartDate.Value.AddDays(-1), "") & "'"
        sSQL = sSQL & " AND txnDate < '" & Format(StartDate.Value.AddDays(1), "") & "'"
        ' Only paid (AmtPaid above zero), non-deleted, non-suspended transactions of TransType 0
        ' are kept, oldest first.
        sSQL &= " and txn.Deleted <> 1 And txn.Suspended = 0 AND AmtPaid > 0 And TransType = 0" &
            " ORDER BY dbo.Txn.TxnDate Asc"
        SalesAdapter.SelectCommand.CommandText = sSQL
        SalesAdapter.Fill(SolvaRex)
        Dim xCCSurTotal As Decimal = 0

        ' The Tips value from SQL is replaced by the GetDecimalTotal result for each transaction.
        ' Typed row properties throw on DBNull, so CC and CCSurcharge get zero before they are
        ' read. Example: surcharges 1.50, null and 2.25 give a total of 3.75.
        For Each row3 As SolvaRexDataSet.TxnRow In SolvaRex.Txn.Rows
            row3.Tips = AppointmentUtilities.GetDecimalTotal(row3.TxnID, "", "")
            If row3.IsCCNull() Then row3.CC = 0
            row3.CC = row3.CC
            If row3.IsCCSurchargeNull() Then row3.CCSurcharge = 0
            xCCSurTotal += row3.CCSurcharge
            ' Entry employee names are filled only in high-contrast mode, which is the same
            ' condition that makes the EntryEmployeeName field visible before the report is shown.
            If AppState.IsHighContrast Then
                If row3.IsEntryEmployeeNull() Then row3.EntryEmployee = 0
                If row3.EntryEmployee > 0 Then
                    row3.EntryEmployeeName = "Entered By: " & AppointmentUtilities.GetEmployeeName(row3.EntryEmployee)
                Else
                    row3.EntryEmployeeName = ""
                End If
            End If

        Next


        ' Line detail for the day, joined to the headers, with the four line tax columns summed
        ' into TaxOnLine. Unlike the header query, it does not filter on AmtPaid or TransType.
        sSQL = "SELECT txn.TxnDate, Txn.TxnID, Txn.Client_ID, Txn.Comment, Item_Code, Item_Amount, Item_Quantity, " &
            "Item_Price, txnLine.DiscountTotal, TxnLine.Cost, TxnLine.ServicedBy, TxnLine.Is_Pack, TxnLine.Is_Club, " &
            "TxnLine.ID, TxnLine.TxnLineID, TxnLine.Item_Dbase, TxnLine.Item_Type, TxnLine.TicketNo, "
        sSQL &= "TxnLine.GC, Txnline.Is_Unique, Txnline.Retail, (TxnLine.Item_TaxA + TxnLine.Item_TaxB + TxnLine.Item_TaxC + Txnline.Item_TaxD) As TaxOnLine, " &
            "Amount, Tips, Multi, MultiLevel, MCLeaderID, SaleType, DateSold " &
            "FROM dbo.Txn INNER JOIN dbo.TxnLine ON Txn.TxnID = TxnLine.TxnID"
        sSQL &= " "
        sSQL = sSQL & " WHERE txnDate > '" & Format(StartDate.Value.AddDays(-1), "") & "'"
        sSQL = sSQL & " AND txnDate < '" & Format(StartDate.Value.AddDays(1), "") & "'"
        sSQL &= " AND (Txn.deleted = 0 And Txn.Suspended = 0) ORDER BY TxnLine.TxnLineID ASC"
        SalesDetailAdapter.SelectCommand.CommandText = sSQL
        SalesDetailAdapter.Fill(SolvaRex)

        ' Client names are looked up one call per line row, so the lookup cost grows with the
        ' day's line count.
        For Each row3 As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine.Rows
            row3.ClientName = AppointmentUtilities.GetClientContact(row3.Client_ID, False)
        Next

        ' CashDrawerMgtID is bounded from the start of the day up to, but not including, the next
        ' day.
        sSQL = "SELECT CashDrawerMgt.CashDrawerMgtID, CashDrawerMgt.Code, CashDrawerMgt.Value, CashDrawerMgt.Payment, CashDrawerMgt.Tips, CashDrawerMgt.OpBy, CashDrawerMgt.Client_ID, CashDrawerMgt.DrawerCount, CashDrawerMgt.ExpectedTx, CashDrawerMgt.ExpectedTips, CashDrawerMgt.EnvelopeAmt, CashDrawerMgt.DirtyCount, CashDrawerMgt.SalesImported" &
            " FROM dbo.CashDrawerMgt"
        sSQL = sSQL & " WHERE ((CashDrawerMgtID >= '" & Format(StartDate.Value, "") & "') And (CashDrawerMgtID < '" & Format(StartDate.Value.AddDays(1), "") & "'))"
        CashDrawerAdapter.SelectCommand.CommandText = sSQL
        CashDrawerAdapter.Fill(SolvaRex)
        ' When no drawer record exists for the day, GetDailyCashDrawer supplies one that is merged
        ' into the dataset.
        If SolvaRex.CashDrawerMgt.Rows.Count = 0 Then
            SolvaRex.Merge(AppointmentUtilities.GetDailyCashDrawer(StartDate.Value, True))
        End If

        'recalc Expected Tips
        If SolvaRex.CashDrawerMgt.Rows.Count > 0 Then SolvaRex.CashDrawerMgt.Rows(0)("ExpectedTips") = xCCSurTotal

        sSQL = ""
        sSQL &= ""
        sSQL = ""
        sSQL &= ""
        sSQL = sSQL & "" & Format(StartDate.Value, "") & "" & Format(StartDate.Value.AddDays(1), "") & "'))"
        EmpTipsAdapter.SelectCommand.CommandText = sSQL
        EmpTipsAdapter.Fill(SolvaRex)

        ' Second drawer query filling the CashDrawer table. It pulls the employee name through a
        ' left join, so rows without a matching employee still appear, and it keeps only codes 1
        ' and 2, in ID order.
        sSQL = "SELECT cdm.CashDrawerMgtID, cdm.Code, cdm.Value, cdm.Payment, cdm.Tips, " &
            "cdm.OpBy, Supp.Employee.EmployeeN As Client_Name, Supp.Employee.Client_ID as Client_ID, " &
            "cdm.DrawerCount, cdm.ExpectedTX, cdm.ExpectedTips, cdm.EnvelopeAmt, cDM.DirtyCount, " &
            "cdm.SalesImported "
        sSQL &= "FROM dbo.CashDrawerMgt cDM LEFT JOIN Supp.Employee ON Supp.Employee.Client_ID = cdm.Client_ID"
        sSQL = sSQL & " WHERE ((cdm.CashDrawerMgtID >= '" & Format(StartDate.Value, "") & "') And (cdm.CashDrawerMgtID < '" & Format(StartDate.Value.AddDays(1), "") & "'))"
        sSQL &= " AND ((cdm.Code = 2) OR (cdm.Code = 1)) ORDER BY cdm.CashDrawerMgtID ASC"
        CashDrawerAdapter2.SelectCommand.CommandText = sSQL
        CashDrawerAdapter2.Fill(SolvaRex)

        '....Add Description for Cash Drawer Actions.....
        For Each row6 As SolvaRexDataSet.CashDrawerRow In SolvaRex.CashDrawer.Rows
            ' Turns the numeric code into the label printed in the list. A code outside 0 to 6
            ' leaves Operation unset, and code 6 adds the client name from a lookup.
            Select Case row6.Code
                Case 0
                    row6.Operation = "Tips Paid"
                Case 1
                    row6.Operation = "Sold Gift Cards"
                Case 2
                    row6.Operation = "Paid for Gift Cards"
                Case 3
                    row6.Operation = "Cash Returns"
                Case 4
                    row6.Operation = "Gift Card Refunds"
                Case 5
                    row6.Operation = "Tips Blind"
                Case 6
                    row6.Operation = "Paid to Employee: " & AppointmentUtilities.GetClientContact(row6.Client_ID, False) & ""

            End Select
        Next


        ' SysVals drives the main report. When it is empty, one row with UID 0 and the company
        ' name from AppState.State gives the report a row to print its subreports under.
        If SolvaRex.SysVals.Rows.Count = 0 Then
            Dim sysvalsrow As SolvaRexDataSet.SysValsRow
            sysvalsrow = SolvaRex.SysVals.NewSysValsRow()
            sysvalsrow.UID = 0
            sysvalsrow.CompanyName = CStr(AppState.State)
            SolvaRex.SysVals.AddSysValsRow(sysvalsrow)
        End If

        ' Bindings must match the template's subreport field names: ItemDetailList shows Txn, with
        ' a nested ItemDetail showing TxnLine, while CashDrawerMgt, sub_Tips and CashDrawerList
        ' show their same-named tables.
        pvMain.DataSource.Recordset = SolvaRex.SysVals
        pvMain.Fields("ItemDetailList").Subreport.DataSource.Recordset = SolvaRex.Txn
        pvMain.Fields("ItemDetailList").Subreport.Fields("ItemDetail").Subreport.DataSource.Recordset = SolvaRex.TxnLine
        pvMain.Fields("CashDrawerMgt").Subreport.DataSource.Recordset = SolvaRex.CashDrawerMgt
        pvMain.Fields("sub_Tips").Subreport.DataSource.Recordset = SolvaRex.Tips
        pvMain.Fields("CashDrawerList").Subreport.DataSource.Recordset = SolvaRex.CashDrawer
        pvMain.Fields("CashDrawerMgt").Subreport.Fields("Title").Text = Format(StartDate.Value, "")
        pvMain.Fields("CashDrawerList").Subreport.Fields("Title").Text = Format(StartDate.Value, "")
        pvMain.Fields("sub_Tips").Subreport.Fields("Title").Text = Format(StartDate.Value, "")

        If AppState.AutoSave Then
            If pvMain.Fields("ItemDetailList").Subreport.Fields("txtComment").Text.Contains("") Then
            Else : pvMain.Fields("ItemDetailList").Subreport.Fields("txtComment").Text = "" & pvMain.Fields("ItemDetailList").Subreport.Fields("txtComment").Text
            End If
        End If
        ' Shows the names filled in the header loop above, under the same high-contrast condition.
        If AppState.IsHighContrast Then pvMain.Fields("ItemDetailList").Subreport.Fields("EntryEmployeeName").Visible = True

        ShowReport(pvMain)

    End Sub

    ' =====================================================================================
    '   Sub:            LoadMultiDayCashReport
    '   Purpose:        Shows Cash Drawer Mgt activity for given datarange
    '                   and EOD Balancing Report
    '   Parameters:     [Optional] vDefault - Either Blank or a date
    '                       
    '   Return:         n/a
    ' =====================================================================================
    Public Sub LoadMultiDayCashReport(Optional vDefault As String = "")
        ' Range version of LoadDailyCashReport: the same queries and row handling, bounded by
        ' StartDate and EndDate.
        Dim sSQL As String = ""
        If ReportCode = 0 AndAlso Not AppointmentUtilities.CheckScreenAccess("", Nothing) Then
            Me.Close()
            Exit Sub
        End If
        ' Code 46 marks this report, so re-runs skip the access check above.
        ReportCode = 46

        Dim dtDefaultDate As Object = Today
        Me.Label2.Text = ""
        ' As in the one-day report, a non-empty vDefault must parse as a date or CDate throws.
        If vDefault.Length > 0 Then dtDefaultDate = CDate(vDefault)
        ' On first load, the quick-order controls are reused. The two radio buttons are hidden,
        ' and the summary checkbox is shown unchecked and relabelled.
        If _isLoaded = False Then
            Me.rbQMin.Visible = False
            Me.cbSummaryOnly.Text = "Non Summary Report"
            Me.rbQMin.Checked = False
            Me.StartDate.Value = dtDefaultDate
            Me.EndDate.Value = dtDefaultDate
            Me.rbQVal.Visible = False
            Me.QuickOrderBox.Visible = True
            Me.QuickOrderBox.Text = ""
            Me.cbSummaryOnly.Visible = True
            Me.cbSummaryOnly.Checked = False
        End If
        ' When the checkbox is ticked, RunDailyCashReport takes over with the same vDefault, and
        ' none of the code below runs.
        If Me.cbSummaryOnly.Checked Then
            RunDailyCashReport(vDefault) : Exit Sub
        End If

        ' The shared end-date controls may have been hidden by the one-day report, so they are
        ' shown again here.
        Me.Label3.Visible = True
        Me.EndDate.Visible = True
        Me.DatePanel.Enabled = True
        _activeReport = MultiDailyCashReport
        Dim pvMain As New C1Report
        pvMain.CopyFrom(MultiDailyCashReport)
        Me.SortButton0.Text = ""
        Me.SortButton0.Visible = False
        Me.SortButton1.Text = ""
        Me.SortButton1.Visible = False
        Me.SortButton2.Text = ""
        Me.SortButton2.Visible = False
        Me.SortGroupBox.Visible = False

        _sortKey0 = ""
        _sortKey1 = ""
        _filterText = ""

        ' Clearing keeps an earlier run's rows out of the multi-day subreports.
        SolvaRex.Clear()

        sSQL = "SELECT Txn.TxnID, TxnDate, TxnTime, Txn.TxnOpBy, SuspendedOpBy , Client_ID ,"
        sSQL &= "Comment, HouseAccount, AccountB, SaleTotal, Suspended, AccountNo, Reprints,"
        ' Same header query as the one-day report, including the computed voucher, tip, net-paid
        ' and discount columns.
        sSQL = "SELECT Txn.TxnID, TxnDate, TxnTime, Txn.TxnOpBy, SuspendedOpBy , Client_ID ," &
            "Comment, HouseAccount, AccountB, SaleTotal, Suspended, AccountNo, Reprints," &
            "VoidOpBy, CCSurcharge, EntryEmployee, AccountNo, " &
            "-(ChargeTips) AS ChargeTips, AmtPaid, " &
            "Item1 + Item2 + Item3 + Item4 + Item5 + Item6 + Item7 + Item8 + Item9 + Item10 AS TxVoucher, " &
            "Item1, Item2, Item3, Item4, Item5, Item6, Item7, Item7,  Item8,  Item9,  Item10, Deleted, GCExp, GCReloadAmount"
        sSQL &= ", TipExceedsMax, TransType, DonateToPool" &
            ", Tip1 + Tip2 + Tip3 + Tip4 + Tip5 + Tip6 + Tip7 + Tip8 + Tip9 + Tip10 AS Tips" &
            ", (SELECT Sum(Tips) FROM TxnLine TxLn WHERE GC = 0 And TxLn.TxnID = Txn.TxnID) AS LTips " &
            ", AmtPaid - (GCExp + GCReloadAmount) AS NAmtPd, GC" &
            ", (SELECT Sum(DiscountAmt) FROM TxnLine TxLn WHERE DiscountAmt > 0 AND TxLn.TxnID = Txn.TxnID) AS Discount, TipPayType, EmpBoxPayment " &
            ", Replace(OtherPayType,'Send to Back Office','HOB') as OtherPayType " &
            ", TipModified, Multi " &
            " FROM  dbo.Txn"
        sSQL &= " "
        sSQL = sSQL & " WHERE txnDate > '" & Format(StartDate.Value.AddDays(-1), "") & "'"
        ' The upper bound is the day after EndDate, so with whole-date values the last picked day
        ' is included.
        sSQL = sSQL & " AND txnDate < '" & Format(EndDate.Value.AddDays(+1), "") & "'"
        sSQL &= " and txn.Deleted <> 1 And txn.Suspended = 0 AND AmtPaid > 0 And TransType = 0" &
            " ORDER BY dbo.Txn.TxnDate Asc"
        SalesAdapter.SelectCommand.CommandText = sSQL
        SalesAdapter.Fill(SolvaRex)
        Dim xCCSurTotal As Decimal = 0

        ' Same header post-processing as the one-day report: Tips is replaced per transaction,
        ' null CC and CCSurcharge become zero, and the surcharges are summed for the ExpectedTips
        ' override.
        For Each row3 As SolvaRexDataSet.TxnRow In SolvaRex.Txn.Rows
            row3.Tips = AppointmentUtilities.GetDecimalTotal(row3.TxnID, "", "")
            If row3.IsCCSurchargeNull() Then row3.CCSurcharge = 0
            If row3.IsCCNull() Then row3.CC = 0
            row3.CC = row3.CC
            xCCSurTotal += row3.CCSurcharge
            If AppState.IsHighContrast Then
                If row3.IsEntryEmployeeNull() Then row3.EntryEmployee = 0
                If row3.EntryEmployee > 0 Then
                    row3.EntryEmployeeName = "Entered By: " & AppointmentUtilities.GetEmployeeName(row3.EntryEmployee)
                Else
                    row3.EntryEmployeeName = ""
                End If
            End If
        Next


        sSQL = "SELECT txn.TxnDate, Txn.TxnID, Txn.Client_ID, Txn.Comment, Item_Code, Item_Amount, Item_Quantity, " &
            "Item_Price, txnLine.DiscountTotal, TxnLine.Cost, TxnLine.ServicedBy, TxnLine.Is_Pack, TxnLine.Is_Club, " &
            "TxnLine.ID, TxnLine.TxnLineID, TxnLine.Item_Dbase, TxnLine.Item_Type, TxnLine.TicketNo, "
        sSQL &= "TxnLine.GC, Txnline.Is_Unique, Txnline.Retail, (TxnLine.Item_TaxA + TxnLine.Item_TaxB + TxnLine.Item_TaxC + Txnline.Item_TaxD) As TaxOnLine, " &
            "Amount, Tips, Multi, MultiLevel, MCLeaderID, SaleType, DateSold " &
            "FROM dbo.Txn INNER JOIN dbo.TxnLine ON Txn.TxnID = TxnLine.TxnID"
        sSQL &= " "
        sSQL = sSQL & " WHERE txnDate > '" & Format(StartDate.Value.AddDays(-1), "") & "'"
        ' Line detail covers the whole range, again with no filter on AmtPaid or TransType.
        sSQL = sSQL & " AND txnDate < '" & Format(EndDate.Value.AddDays(+1), "") & "'"
        sSQL &= " AND (Txn.deleted = 0 And Txn.Suspended = 0) ORDER BY TxnLine.TxnLineID ASC"
        SalesDetailAdapter.SelectCommand.CommandText = sSQL
        SalesDetailAdapter.Fill(SolvaRex)

        ' One client-name lookup per line row, now across every day in the range.
        For Each row3 As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine.Rows
            row3.ClientName = AppointmentUtilities.GetClientContact(row3.Client_ID, False)
        Next


        sSQL = "SELECT CashDrawerMgt.CashDrawerMgtID, CashDrawerMgt.Code, CashDrawerMgt.Value, CashDrawerMgt.Payment, CashDrawerMgt.Tips, CashDrawerMgt.OpBy, CashDrawerMgt.Client_ID, CashDrawerMgt.DrawerCount, CashDrawerMgt.ExpectedTx, CashDrawerMgt.ExpectedTips, CashDrawerMgt.EnvelopeAmt, CashDrawerMgt.DirtyCount, CashDrawerMgt.SalesImported" &
            " FROM dbo.CashDrawerMgt"
        ' Drawer records run from the start of StartDate up to, but not including, the day after
        ' EndDate.
        sSQL = sSQL & " WHERE ((CashDrawerMgtID >= '" & Format(StartDate.Value, "") & "') And (CashDrawerMgtID < '" & Format(EndDate.Value.AddDays(1), "") & "'))"
        CashDrawerAdapter.SelectCommand.CommandText = sSQL
        CashDrawerAdapter.Fill(SolvaRex)
        ' With no drawer records in the range, GetCashDrawerForPeriod supplies the rows that are
        ' merged into the dataset.
        If SolvaRex.CashDrawerMgt.Rows.Count = 0 Then
            SolvaRex.Merge(AppointmentUtilities.GetCashDrawerForPeriod(StartDate.Value, EndDate.Value, True))
        End If

        'recalc Expected Tips
        If SolvaRex.CashDrawerMgt.Rows.Count > 0 Then SolvaRex.CashDrawerMgt.Rows(0)("ExpectedTips") = xCCSurTotal

        sSQL = ""
        sSQL &= ""
        sSQL = ""
        sSQL &= ""
        sSQL = sSQL & "" & Format(StartDate.Value, "") & "" & Format(EndDate.Value.AddDays(1), "") & "'))"
        EmpTipsAdapter.SelectCommand.CommandText = sSQL
        EmpTipsAdapter.Fill(SolvaRex)

        sSQL = "SELECT cdm.CashDrawerMgtID, cdm.Code, cdm.Value, cdm.Payment, cdm.Tips, " &
            "cdm.OpBy, Supp.Employee.EmployeeN As Client_Name, Supp.Employee.Client_ID as Client_ID, " &
            "cdm.DrawerCount, cdm.ExpectedTX, cdm.ExpectedTips, cdm.EnvelopeAmt, cDM.DirtyCount, " &
            "cdm.SalesImported "
        sSQL &= "FROM dbo.CashDrawerMgt cDM LEFT JOIN Supp.Employee ON Supp.Employee.Client_ID = cdm.Client_ID"
        ' Same employee-joined drawer query as the one-day report, limited to codes 1 and 2 but
        ' spanning the whole range.
        sSQL = sSQL & " WHERE ((cdm.CashDrawerMgtID >= '" & Format(StartDate.Value, "") & "') And (cdm.CashDrawerMgtID < '" & Format(EndDate.Value.AddDays(1), "") & "'))"
        sSQL &= " AND ((cdm.Code = 2) OR (cdm.Code = 1)) ORDER BY cdm.CashDrawerMgtID ASC"
        CashDrawerAdapter2.SelectCommand.CommandText = sSQL
        CashDrawerAdapter2.Fill(SolvaRex)

        '....Add Description for Cash Drawer Actions.....
        For Each row6 As SolvaRexDataSet.CashDrawerRow In SolvaRex.CashDrawer.Rows
            ' Same code-to-label mapping as the one-day report; codes outside 0 to 6 keep no
            ' label.
            Select Case row6.Code
                Case 0
                    row6.Operation = "Tips Paid"
                Case 1
                    row6.Operation = "Sold Gift Cards"
                Case 2
                    row6.Operation = "Paid for Gift Cards"
                Case 3
                    row6.Operation = "Cash Returns"
                Case 4
                    row6.Operation = "Gift Card Refunds"
                Case 5
                    row6.Operation = "Tips Blind"
                Case 6
                    row6.Operation = "Paid to Employee: " & AppointmentUtilities.GetClientContact(row6.Client_ID, False) & ""

            End Select
        Next


        ' The placeholder SysVals row again gives the main report one row to print its subreports
        ' under.
        If SolvaRex.SysVals.Rows.Count = 0 Then
            Dim sysvalsrow As SolvaRexDataSet.SysValsRow
            sysvalsrow = SolvaRex.SysVals.NewSysValsRow()
            sysvalsrow.UID = 0
            sysvalsrow.CompanyName = CStr(AppState.State)
            SolvaRex.SysVals.AddSysValsRow(sysvalsrow)
        End If

        ' Bindings mirror the one-day report, so the MultiDailyCashReport template needs the same
        ' subreport field names.
        pvMain.DataSource.Recordset = SolvaRex.SysVals
        pvMain.Fields("ItemDetailList").Subreport.DataSource.Recordset = SolvaRex.Txn
        pvMain.Fields("ItemDetailList").Subreport.Fields("ItemDetail").Subreport.DataSource.Recordset = SolvaRex.TxnLine
        pvMain.Fields("CashDrawerMgt").Subreport.DataSource.Recordset = SolvaRex.CashDrawerMgt
        pvMain.Fields("sub_Tips").Subreport.DataSource.Recordset = SolvaRex.Tips
        pvMain.Fields("CashDrawerList").Subreport.DataSource.Recordset = SolvaRex.CashDrawer
        ' Unlike the one-day report, titles combine both dates, and ItemDetailList also receives a
        ' title.
        pvMain.Fields("CashDrawerMgt").Subreport.Fields("Title").Text = Format(StartDate.Value, "") & "" & Format(EndDate.Value, "")
        pvMain.Fields("ItemDetailList").Subreport.Fields("Title").Text = Format(StartDate.Value, "") & "" & Format(EndDate.Value, "")
        pvMain.Fields("CashDrawerList").Subreport.Fields("Title").Text = Format(StartDate.Value, "") & "" & Format(EndDate.Value, "")
        pvMain.Fields("sub_Tips").Subreport.Fields("Title").Text = Format(StartDate.Value, "") & "" & Format(EndDate.Value, "")

        If AppState.AutoSave Then
            If pvMain.Fields("ItemDetailList").Subreport.Fields("txtComment").Text.Contains("") Then
            Else : pvMain.Fields("ItemDetailList").Subreport.Fields("txtComment").Text = "" & pvMain.Fields("ItemDetailList").Subreport.Fields("txtComment").Text
            End If
        End If
        ' Reveals the entry-employee names filled in the header loop under the same condition.
        If AppState.IsHighContrast Then pvMain.Fields("ItemDetailList").Subreport.Fields("EntryEmployeeName").Visible = True


        ShowReport(pvMain)


    End Sub
#End Region

End Class
End Namespace
