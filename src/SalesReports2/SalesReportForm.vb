' Windows form that builds sales, inventory, purchase-order, back-bar and bonus-point reports with
' C1Report. Each Load method checks screen access the first time it runs and, when called before
' the form loads, sets up its filter controls. It then builds a SQL string from the date pickers,
' combo box and option boxes, fills the typed SolvaRex dataset and binds the result to one of the
' form's designer reports. Every loader finishes in Preview, which renders a copy of that report
' with the chosen sort group and header labels and shows it in the print preview control. The
' loader's code is stored in ReportState so the refresh button can run the same report again with
' changed filters, and the rendered copy kept in cr is what the export button writes out.
Imports System.Data.OleDb

Namespace SalesReports2
Public Class SalesReportForm

    Public ExportedData As DataSet
    ''' <summary>
    ''' Set by Preview to the selected date range as "MM/dd/yyyy - MM/dd/yyyy", but only when the
    ''' report has a LblDate field; otherwise it keeps its previous value.
    ''' </summary>
    Public _reportTitle As String
    Dim CurrentParams As String

    Dim RetailReportData As DataSet
    Dim OrderReportData As DataSet
    Dim PoMfgData As DataSet
    Dim BackBarData As DataSet

    'Used to Follow Form Status through Sort
    Dim ReportState As Integer

    ''' <summary>
    ''' False until the form's Load event runs. The loaders do their one-time control setup (combo
    ''' contents, panel layout) only while it is False, so re-running a report after the form is
    ''' shown does not add the combo entries a second time.
    ''' </summary>
    Dim isFromCustomerScreen As Boolean

    ''' <summary>
    ''' The report that ApplySortGroups edits and Button3 exports. Each loader points it at its
    ''' designer report, but Preview replaces it with the copy it renders, so after any preview it
    ''' holds that rendered copy.
    ''' </summary>
    Dim cr As C1.C1Report.C1Report

    'Used to Code Button0, Button1, and Button2
    Dim SortBy0, SortBy1, SortBy2 As String
    Dim QuickOrderState As String

    ''' <summary>
    ''' Retry counters for Preview. syncattempt counts failed renders and preattempt counts failed
    ''' assignments to the preview control; each is reset to 0 on success or after the second
    ''' failure.
    ''' </summary>
    Dim syncattempt As Integer
    Dim preattempt As Integer

    ''' <summary>
    ''' Data source for the purchase-order report. Nothing in this form fills it, so the caller must
    ''' assign it before LoadPurchaseOrderReport runs.
    ''' </summary>
    Public ReportBundle As Global.SolvaRex.SolvaRexDataSet

    Dim flipflop1 As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'FORM LOAD -------------------------------------------------------------------------------------
    Private Sub SalesReportForm_FormClosed(ByVal sender As Object, ByVal e As _
    System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the application busy flag and re-enables the report settings control when the
        ' form closes, but only if the flag is still set.
        If Session.AppState.IsBusy Then
            Session.AppState.IsBusy = False
            Session.AppState.ReportSettings.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' When ReportState is not one of the listed codes, including the initial 0, the date range is
    ''' reset to the whole current month. Callers that set one of those codes before the form loads
    ''' keep their own dates.
    ''' </summary>
    Private Sub SalesReportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        'Check to see if form is from other module or other forms
        If (ReportState <> 7) And (ReportState <> 9) And (ReportState <> 10) And (ReportState <> 11) And (ReportState <> 13) And (ReportState <> 15) And (ReportState <> 14) And (ReportState <> 16) _
        And (ReportState <> 26) And (ReportState <> 31) And (ReportState <> 38) And (ReportState <> 39) And (ReportState <> 40) And (ReportState <> 46) And (ReportState <> 49) Then
            ' Example: on 17 March the start becomes 1 March; 1 March plus one month is 1 April,
            ' and one day less gives an end of 31 March.
            StartDate.Value = New Date(Today.Year, Today.Month, 1)
            EndDate.Value = StartDate.Value.AddMonths(1).AddDays(-1)
        End If

        ' The export button is offered only while the application is in searching mode.
        Button3.Visible = Session.AppState.IsSearching

        ' From here on the loaders skip their one-time setup (see the field's comment).
        isFromCustomerScreen = True
    End Sub

    'SORT ------------------------------------------------------------------------------------------
    Public Sub ApplySortGroups()
        ' For these report codes the designer's own grouping is kept unchanged and no sort group
        ' is added.
        If (ReportState = 6) Or (ReportState = 10) Or (ReportState = 13) Or (ReportState = 9) Or (ReportState = 14) Or (ReportState = 15) Or (ReportState = 36) Or (ReportState = 46) Then
            'allow report to bypass sort report as sort not necessary
        Else
            ' The group is removed before it is re-added, so repeated previews do not pile up
            ' SalesSummMain groups. Because cr is the fresh copy made by Preview, the designer
            ' report itself is never edited here.
            If cr.Groups.Contains("SalesSummMain") Then
                cr.Groups.Remove("SalesSummMain")
            End If

            ' Each checked sort button adds its own SalesSummMain group, using the expression its
            ' loader stored in SortBy0, SortBy1 or SortBy2.
            If SortButton0.Checked Then
                cr.Groups.Add("SalesSummMain", SortBy0, C1.C1Report.SortEnum.Ascending)
            End If
            If SortButton1.Checked Then
                cr.Groups.Add("SalesSummMain", SortBy1, C1.C1Report.SortEnum.Ascending)
            End If
            If SortButton2.Checked Then
                ' LoadInvoicedSalesReport sets SortBy2 to Empsales.LastName. In that case the
                ' third button sorts last names in descending order, whereas SortBy1 sorts the
                ' same column ascending.
                If SortBy2 = "Empsales.LastName" Then
                    cr.Groups.Add("SalesSummMain", SortBy2, C1.C1Report.SortEnum.Descending)
                Else
                    cr.Groups.Add("SalesSummMain", SortBy2, C1.C1Report.SortEnum.Ascending)
                End If
            End If

            ' The fourth button uses a fixed Manufacturer-Vendor expression that does not depend
            ' on the loader.
            If SortButton3.Checked Then
                cr.Groups.Add("SalesSummMain", "Manufacturer-Vendor", C1.C1Report.SortEnum.Ascending)
            End If

        End If
    End Sub

    'PREVIEW ---------------------------------------------------------------------------------------
    Private Sub Preview(ByVal orig As C1.C1Report.C1Report)
        ' The report passed in is never rendered itself. A copy is built, grouped, labelled and
        ' rendered, and it becomes both the displayed document and cr.
        Dim doc As C1.C1Report.C1Report = New C1.C1Report.C1Report
        Dim oldDoc As C1.C1Report.C1Report = DirectCast(Me.C1PrintPreview1.Document, C1.C1Report.C1Report)

        doc.CopyFrom(orig)
        ' The preview is cleared before rendering so it does not show the old document while the
        ' new one is being built.
        Me.C1PrintPreview1.Document = Nothing
        ' ApplySortGroups works on cr, so cr must point at the copy before the call for the
        ' grouping to land on the report that is rendered.
        cr = doc
        ApplySortGroups()

        ' Each header label is filled only if the source report defines that field, so reports
        ' without a given label are left alone.
        If orig.Fields.Contains("LblCompName") Then
            doc.Fields("LblCompName").Text = CStr(Session.AppState.State)
        End If
        If orig.Fields.Contains("LblCompAddress") Then
            doc.Fields("LblCompAddress").Text = Session.AppState.State & ", " & Session.AppState.FilterText & ", " & ", " & Session.AppState.SearchText & ", " & Session.AppState.SelectedCode
        End If
        If orig.Fields.Contains("LblDate") Then
            ' The label uses the date pickers as they are, even for loaders whose queries widen or
            ' ignore the range.
            _reportTitle = Format(Me.StartDate.Value, "MM/dd/yyyy") & " - " & Format(Me.EndDate.Value, "MM/dd/yyyy")
            doc.Fields("LblDate").Text = _reportTitle
        End If
        If orig.Fields.Contains("datestart") Then
            doc.Fields("datestart").Text = Format(Me.StartDate.Value, "MMMM yyyy")
        End If
        If orig.Fields.Contains("LblNameLoc") Then
            doc.Fields("LblNameLoc").Text = "" & Session.AppState.State & ", " & Session.AppState.SearchText & ", " & Session.AppState.SelectedCode
        End If

        ' Turns off C1Report's message processing while the report renders.
        doc.DoEvents = False
        ' On a render failure Preview calls itself once more. The first failure raises syncattempt
        ' from 0 to 1, and since 1 < 2 it retries. A second failure raises it to 2, resets it to 0
        ' and gives up, so there are at most two render attempts and the old preview stays
        ' cleared.
        Try
            doc.Render()
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(syncattempt & " Render Exception - Try again")
            syncattempt += 1
            If syncattempt < 2 Then
                Preview(orig)
            Else
                syncattempt = 0
            End If
            Exit Sub
        End Try
        syncattempt = 0

        ' Failures when assigning the document are retried the same way, through a full second
        ' Preview that copies and renders the report again, with at most two attempts.
        Try
            Me.C1PrintPreview1.Document = doc
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine("Set Preview Document Exception - Try again")
            preattempt += 1
            If preattempt < 2 Then
                Preview(orig)
            Else
                preattempt = 0
            End If
            Exit Sub
        End Try
        preattempt = 0
    End Sub

    'SALES SUMMARY BY SOLD RETAIL ITEMS -------------------------------------------------------------
    Public Sub LoadRetailReport()
        ' ReportState is 0 only before any report has loaded, so screen access is checked on the
        ' first load only. If access is denied the form closes without running a query.
        If ReportState = 0 AndAlso Not Utilities.AppointmentUtilities.CheckScreenAccess("156", Nothing) Then
            Me.Close()
            Exit Sub
        End If
        ' The vendor-layout and quantity options apply only to this report, so they are shown
        ' here.
        cbVendor.Visible = True
        cbqtygt0.Visible = True
        ReportState = 2
        Dim ActiveReport As C1.C1Report.C1Report

        ' The vendor layout and the plain layout are separate designer reports. Whichever is
        ' chosen is the one that gets bound and previewed.
        If cbVendor.Checked Then
            ActiveReport = RetailVendorReport
            cr = RetailVendorReport
        Else
            ActiveReport = RetailReport
            cr = RetailReport
        End If

        If isFromCustomerScreen = False Then
            CustPanel.Visible = True
            combolabel.Text = "Select Vendor"
            ComboBox1.Items.Add("All Vendors")

            Dim mfgList As Global.SolvaRex.SolvaRexDataSet = DataAccess.DatabaseHelper.FillPbDataSet("OleDbSelectCommand4", "Retail Vendor List")
            Dim retailVendors As Global.SolvaRex.SolvaRexDataSet = DataAccess.DatabaseHelper.FillPbDataSet("OleDbSelectCommand5", "Retail Vendor List")

            ' Manufacturer rows with a null or blank MFG are deleted. Select and the sorted merge
            ' below skip deleted rows, so these never reach the combo.
            For Each row As Global.SolvaRex.SolvaRexDataSet.RetailRow In mfgList.Retail.Rows
                If row.IsMFGNull Then row.MFG = ""
                If row.MFG.Trim.Length = 0 Then
                    row.Delete()
                End If
            Next

            ' Each non-blank vendor from the second list is added as a new MFG entry unless some
            ' row in the manufacturer list already has that Vendor value. The name is escaped so
            ' it fits inside the quoted filter: double quotes become Chr(147) and single quotes
            ' are doubled.
            For Each row As Global.SolvaRex.SolvaRexDataSet.RetailRow In retailVendors.Retail.Rows
                If row.IsVendorNull Then row.Vendor = ""
                If row.Vendor.Trim.Length > 0 Then
                    Dim row2() As Global.SolvaRex.SolvaRexDataSet.RetailRow = mfgList.Retail.Select("Vendor='" & row.Vendor.Replace(Chr(34), Chr(147)).Replace("'", "''") & "'")
                    If row2.Length = 0 Then
                        Dim row3 As Global.SolvaRex.SolvaRexDataSet.RetailRow = mfgList.Retail.NewCertRow
                        row3.MFG = row.Vendor
                        mfgList.Retail.AddCertRow(row3)
                    End If
                End If
            Next

            ' The remaining rows are merged into a new dataset in MFG order so the combo lists
            ' names alphabetically. Example: manufacturers {"Acme", ""} and vendor {"Beta"} give
            ' "All Vendors", "Acme", "Beta".
            Dim sortedList As New Global.SolvaRex.SolvaRexDataSet
            sortedList.Merge(mfgList.Retail.Select("", "MFG ASC"))

            For Each row As Global.SolvaRex.SolvaRexDataSet.RetailRow In sortedList.Retail.Rows
                ComboBox1.Items.Add(row.MFG)
            Next

            ' Index 0 is the "All" entry, which the query code reads as no vendor filter.
            ComboBox1.SelectedIndex = 0
        End If

        SortButton0.Text = "Item"
        SortButton1.Text = "Employee"
        SortButton2.Text = "Total Sales"
        SortBy0 = "Item.Item"
        SortBy1 = "Empsales.LastName"
        SortBy2 = "Sum(Amount) DESC"

        SolvaRex.Clear()

        ' The default query totals quantity sold per item across all tender-linked transaction
        ' lines. Columns the Retail table expects but the query does not need are filled with the
        ' constant 1 so the typed table still loads.
        Dim psql As String = "SELECT UniqueID = 0,RootMFG,Item,Manufacturer,Style,sum(TxnLine.quantity) as quantity,1 as cost,1 as Retail,1 as CreateDate,1 as CreateEmpID,VendorItemNumber " & _
         " FROM txnline,tender,item  where item.itemid=txnline.itemid and txnline.txnid=tender.txnid group by RootMFG,Item,Manufacturer,Style,VendorItemNumber "
        If cbqtygt0.Checked Then
            ' With the quantity option checked, real values replace the placeholders: item cost,
            ' summed amount as Retail, and receipt description and item code placed in the
            ' CreateDate and CreateEmpID columns.
            psql = "SELECT UniqueID = 0,Item.RootMFG as RootMFG,Item.Item,item.Manufacturer,item.Style,sum(TxnLine.quantity) as quantity,item.cost, sum(amount) as Retail, Item.ReceiptDesc as CreateDate,Item.Code as CreateEmpID,VendorItemNumber " & _
             " FROM txnline,tender,item  where item.itemid=txnline.itemid and txnline.txnid=tender.txnid group by Item.RootMFG,Item.Item,item.Manufacturer,item.Style,item.cost,Item.ReceiptDesc,Item.Code,VendorItemNumber "
        End If

        ' Choosing a vendor replaces the sales query entirely with an item list of quantity 0. The
        ' first half takes items supplied by that vendor under a different manufacturer, and the
        ' second half takes items made by it.
        If ComboBox1.SelectedIndex > 0 Then
            'If combined sales summary then mfg must match mfgvendor
            psql = "SELECT UniqueID = 0,Item.RootMFG as RootMFG,Item.Item,Item.MFG as Manufacturer,Item.Vendor as Style,0 as 'quantity',1 as cost,1 as Retail,1 as CreateDate,1 as CreateEmpID,VendorItemNumber  "
            psql = psql & " FROM item where item.Vendor='" & ComboBox1.Text.Replace(Chr(34), Chr(147)).Replace("'", "''") & "' and item.vendor<>item.mfg "
            psql = psql & " UNION " & _
             "SELECT UniqueID = 0,Item.RootMFG as RootMFG,Item.Item,item.Manufacturer,item.Style,0 as 'quantity',1 as cost,1 as Retail,1 as CreateDate,1 as CreateEmpID,VendorItemNumber  " & _
             " FROM item where item.mfg='" & ComboBox1.Text.Replace(Chr(34), Chr(147)).Replace("'", "''") & "' "
            If cbqtygt0.Checked Then
                ' This text follows the last WHERE clause, so it limits only the manufacturer half
                ' of the UNION.
                psql += " and retailvendor<2 "
            End If
            ' The UNION is wrapped as a derived table named ut so the whole statement is a single
            ' SELECT.
            psql = "SELECT * FROM (" & psql & ")ut  "
        End If

        retailAdapter.SelectCommand.CommandText = psql

        retailAdapter.Fill(SolvaRex)

        ' The report reads its rows from the Retail table, which SolvaRex.Clear emptied before
        ' this fill.
        ActiveReport.DataSource.Recordset = SolvaRex.Retail ' corresponds to the DataSource in the Fields collection
        ' Layouts without a Lblvendor field throw here. The error is ignored so the preview still
        ' runs.
        Try
            ActiveReport.Fields("Lblvendor").Text = "Vendor : " & ComboBox1.Text.Trim
        Catch ex As Exception

        End Try

        Preview(ActiveReport)
    End Sub

    'SALES SUMMARY REPORTS BY MOST DISCOUNTED RETAIL ITEMS -----------------------------------------
    Public Sub LoadBestMoverReport()
        If ReportState = 0 AndAlso Not Utilities.AppointmentUtilities.CheckScreenAccess("156", Nothing) Then
            Me.Close()
            Exit Sub
        End If
        ' Code 50 makes the refresh button call this loader again.
        ReportState = 50
        Dim ActiveReport As C1.C1Report.C1Report
        ActiveReport = RetailBestMover
        ' On first use the date range is enabled and the sort choices are hidden, since this query
        ' sets its own order.
        If isFromCustomerScreen = False Then
            DatePanel.Enabled = True
            SortGroupBox.Visible = False
        End If
        SortButton0.Text = "Item"
        SortButton1.Text = "Employee"
        SortButton2.Text = "Total Sales"
        SortBy0 = "Item.Item"
        SortBy1 = "Empsales.LastName"
        SortBy2 = "Sum(Amount) DESC"

        SolvaRex.Clear()

        Dim psql As String
        psql = ""
        ' Returns the 20 groups with the highest total quantity sold, each with its original
        ' inventory, price and promotion description.
        psql = "select top 20 SUM(TxnLine1.Quantity) as 'Qty Sold', SUM(TxnLine2.OrigQty) as 'Original Inventory', i2.Item as ITM, i2.retail as price, (select top 1 PromoDesc from Status where status.statusid=promo) as Promo, price, retail, StatusDate, countonly, SalesPrice "
        psql += " From Item I1 RIGHT JOIN TxnLine TxnLine1 ON I1.ItemID = TxnLine1.ItemID"
        ' Sold items are joined to every item that shares their RootMFG, so the original-quantity
        ' total covers all items in that root group.
        psql += " INNER JOIN Item I2 ON I1.RootMFG = I2.RootMFG INNER JOIN TxnLine TxnLine2 ON I2.ItemID = TxnLine2.ItemID "
        psql += " WHERE I2.Code <> 'IGF'"
        ' BETWEEN is inclusive and the end bound is widened by one day. Example: 1 April to 30
        ' April is sent as '04/01' to '05/01' of that year, so the day after the range also
        ' falls inside the filter.
        psql = psql & " and txnline1.CreateDate between '" & Format(StartDate.Value, "MM/dd/yyyy") & "'"
        psql = psql & " and '" & Format(EndDate.Value.AddDays(1), "MM/dd/yyyy") & "'"
        ' Only sold items whose stock is zero or below, or not recorded, are counted.
        psql += " and (I1.Qty <= '0' or I1.qty is null)"
        psql += " group by DepDaily, i2.Item, i2.retail, promo, price, retail, StatusDate, countonly, SalesPrice  order by sum(TxnLine1.Quantity) desc"
        If cbqtygt0.Checked Then
        End If
        If ComboBox1.SelectedIndex > 0 Then
            If cbqtygt0.Checked Then
            End If
        End If

        retailAdapter.SelectCommand.CommandText = psql

        retailAdapter.Fill(SolvaRex)

        ActiveReport.DataSource.Recordset = SolvaRex.Retail ' corresponds to the DataSource in the Fields collection
        Try
            ActiveReport.Fields("Lblvendor").Text = "Vendor : " & ComboBox1.Text.Trim
        Catch ex As Exception

        End Try

        Preview(ActiveReport)
    End Sub

    Public Sub LoadInventoryOrderReport()
        ' Code 157 is checked here, the same code used by the purchase-order report.
        If ReportState = 0 AndAlso Not Utilities.AppointmentUtilities.CheckScreenAccess("157", Nothing) Then
            Me.Close()
            Exit Sub
        End If
        ReportState = 12
        cr = InventoryOrderReport
        If isFromCustomerScreen = False Then
            combolabel.Text = "Select Manufacturer"
            ComboBox1.Items.Add("All Manufacturers")

            ' SolvaRex2 is not cleared, so this list is filled only on the first load, when the
            ' combo is built.
            VendorMfgAdapter.Fill(SolvaRex2)

            ' The manufacturer combo is filled from SolvaRex2, after an "All Manufacturers" entry
            ' at index 0.
            For Each row As Global.SolvaRex.SolvaRexDataSet.RetailRow In SolvaRex2.Retail.Rows
                ComboBox1.Items.Add(row.MFG)
            Next
            CustPanel.Visible = True
            ComboBox1.SelectedIndex = 0

            ' This report has no date filter, so the date panel is hidden and the quick-order
            ' options take its place at the top left.
            DatePanel.Visible = False
            QuickOrderBox.Visible = True
            QuickOrderBox.Top = 9
            QuickOrderBox.Left = 9
        End If

        SortButton0.Text = "Item"
        SortButton1.Text = "Employee"
        SortButton2.Text = "Total Sales"
        SortBy0 = "item.Item"
        SortBy1 = "Empsales.LastName"
        SortBy2 = "Sum(Amount) DESC"

        SolvaRex.Clear()

        ' Lists items with no stock. The price columns are swapped to fit the typed table: retail
        ' goes into cost and Price goes into retail.
        Dim psql As String = "SELECT UniqueID = 0,retail as cost, RootMFG,Style,Price as retail,Item,Manufacturer,CreateDate,0 as CreateEmpID,VendorItemNumber  " & _
          " FROM item where (qty <= '0' OR qty is null) "

        ' The "min" option keeps out-of-stock items whose retail is below their price. Otherwise
        ' any out-of-stock item with a positive retail is listed.
        If rbQMin.Checked Then
            psql += " and retail < price and item.qty <1"
        Else
            psql += " and retail >0 and item.qty <1"
        End If

        If ComboBox1.SelectedIndex > 0 Then
            Dim lcnd As String = ""
            ' A selection that starts with "(" is read as a department. Its manufacturers are
            ' looked up in DVendorMFG for the highest DepartmentID that has that department name.
            If ComboBox1.Text.Substring(0, 1) = "(" Then
                ' This branch drops the first five characters of the selection, so a choice
                ' shorter than five characters throws and one of exactly five gives an empty name.
                lcnd = " and Manufacturer in (select MFG from DVendorMFG where DVendorMFG.DepartmentID=(select max(DepartmentID) from Department where department='" & ComboBox1.Text.Replace(Chr(34), Chr(147)).Substring(5, ComboBox1.Text.Replace(Chr(34), Chr(147)).Length - 5).Replace("'", "''") & "')) "
            Else
                lcnd = " and Manufacturer='" & ComboBox1.Text.Replace(Chr(34), Chr(147)).Replace("'", "''") & "' "
            End If

            psql += lcnd
        End If

        ' Wrapped as derived table d so the report receives a single SELECT.
        psql = "SELECT * FROM (" & psql & ") d"

        retailAdapter.SelectCommand.CommandText = psql

        retailAdapter.Fill(SolvaRex)

        InventoryOrderReport.DataSource.Recordset = SolvaRex.Retail ' corresponds to the DataSource in the Fields collection
        Preview(InventoryOrderReport)
    End Sub

    'PO REPORT -------------------------------------------------------------------------------------
    Public Sub LoadPurchaseOrderReport()
        ' Shares screen-access code 157 with the inventory order report.
        If ReportState = 0 AndAlso Not Utilities.AppointmentUtilities.CheckScreenAccess("157", Nothing) Then
            Me.Close()
            Exit Sub
        End If
        ReportState = 27
        cr = POReport

        ' On first use the manufacturer panel, sort choices, date panel and quick-order box are
        ' hidden, and the PO options group is placed at the top left.
        If isFromCustomerScreen = False Then
            CustPanel.Visible = False
            POGroup.Visible = True
            POGroup.Left = 3
            POGroup.Top = 105
            SortGroupBox.Visible = False
            DatePanel.Visible = False
            QuickOrderBox.Visible = False
            QuickOrderBox.Top = 9
            QuickOrderBox.Left = 9
        End If

        ' The PO rows and their items come from ReportBundle, not from a query. The item rows feed
        ' the PoItemGroup subreport.
        POReport.DataSource.Recordset = ReportBundle.PO
        POReport.Fields("PoItemGroup").Subreport.DataSource.Recordset = ReportBundle.POItem

        ' With prices shown, the Show field and the cost fields become calculated expressions.
        ' Without them, each field is reset to the plain text "False" and is no longer calculated,
        ' so switching the option back and forth leaves no expression behind.
        If cbShowPrice.Checked Then
            POReport.Fields("Show").Calculated = True
            POReport.Fields("Show").Text = "True"

            POReport.Fields("PoItemGroup").Subreport.Fields("EstCost").Calculated = True
            POReport.Fields("PoItemGroup").Subreport.Fields("VerifiedCost").Calculated = True
            POReport.Fields("PoItemGroup").Subreport.Fields("ReceivedCost").Calculated = True

            ' The estimated cost flag is True only when the item's EstCostCalc has a value.
            POReport.Fields("PoItemGroup").Subreport.Fields("EstCost").Text = "IIf(Fields(!POItem.EstCostCalc!).Value Is Nothing,False,True)"
            ' The verified cost flag is "False" under either setting of the option.
            POReport.Fields("PoItemGroup").Subreport.Fields("VerifiedCost").Text = "False"

            ' The received cost flag needs both a received quantity and an estimated cost. If
            ' either is missing it is False.
            POReport.Fields("PoItemGroup").Subreport.Fields("ReceivedCost").Text = "IIf(Fields(!POItem.ReceivedQty!).Value Is Nothing,False,IIf(Fields(!POItem.EstCostCalc!).Value Is Nothing,False,True))"
        Else
            POReport.Fields("Show").Calculated = False
            POReport.Fields("Show").Text = "False"

            POReport.Fields("PoItemGroup").Subreport.Fields("EstCost").Calculated = False
            POReport.Fields("PoItemGroup").Subreport.Fields("VerifiedCost").Calculated = False
            POReport.Fields("PoItemGroup").Subreport.Fields("ReceivedCost").Calculated = False

            POReport.Fields("PoItemGroup").Subreport.Fields("EstCost").Text = "False"
            POReport.Fields("PoItemGroup").Subreport.Fields("VerifiedCost").Text = "False"
            POReport.Fields("PoItemGroup").Subreport.Fields("ReceivedCost").Text = "False"
        End If

        Preview(POReport)
    End Sub

    'SALES SUMMARY BY INVENTORY SOLD ---------------------------------------------------------------
    Public Sub LoadInvoicedSalesReport()
        ' Access code 160 is also checked by the tax version of this report.
        If ReportState = 0 AndAlso Not Utilities.AppointmentUtilities.CheckScreenAccess("160", Nothing) Then
            Me.Close()
            Exit Sub
        End If
        cr = InvSoldReport
        ReportState = 5

        ' On first use the range is reset to the current month, as in Load, and the vendor combo
        ' is built the same way as for the retail report.
        If isFromCustomerScreen = False Then
            StartDate.Value = New Date(Today.Year, Today.Month, 1)
            EndDate.Value = StartDate.Value.AddMonths(1).AddDays(-1)

            combolabel.Text = "Select Vendor"
            ComboBox1.Items.Add("All Vendors")

            Dim mfgList As Global.SolvaRex.SolvaRexDataSet = DataAccess.DatabaseHelper.FillPbDataSet("OleDbSelectCommand4", "Retail Vendor List")
            Dim retailVendors As Global.SolvaRex.SolvaRexDataSet = DataAccess.DatabaseHelper.FillPbDataSet("OleDbSelectCommand5", "Retail Vendor List")

            For Each row As Global.SolvaRex.SolvaRexDataSet.RetailRow In mfgList.Retail.Rows
                If row.IsMFGNull Then row.MFG = ""
                If row.MFG.Trim.Length = 0 Then
                    row.Delete()
                End If
            Next

            For Each row As Global.SolvaRex.SolvaRexDataSet.RetailRow In retailVendors.Retail.Rows
                If row.IsVendorNull Then row.Vendor = ""
                If row.Vendor.Trim.Length > 0 Then
                    Dim row2() As Global.SolvaRex.SolvaRexDataSet.RetailRow = mfgList.Retail.Select("Vendor='" & row.Vendor.Replace(Chr(34), Chr(147)).Replace("'", "''") & "'")
                    If row2.Length = 0 Then
                        Dim row3 As Global.SolvaRex.SolvaRexDataSet.RetailRow = mfgList.Retail.NewCertRow
                        row3.MFG = row.Vendor
                        mfgList.Retail.AddCertRow(row3)
                    End If
                End If
            Next

            Dim sortedList As New Global.SolvaRex.SolvaRexDataSet
            sortedList.Merge(mfgList.Retail.Select("", "MFG ASC"))

            For Each row As Global.SolvaRex.SolvaRexDataSet.RetailRow In sortedList.Retail.Rows
                ComboBox1.Items.Add(row.MFG)
            Next

            ComboBox1.SelectedIndex = 0
        End If

        DatePanel.Enabled = True

        Dim sl As String = ""

        SortButton0.Text = "Item"
        SortButton1.Text = "Employee"
        SortButton2.Text = "Sort 2"
        ' Unlike some other loaders, this one turns the third sort button back on and shows the
        ' vendor panel every time it runs.
        SortButton2.Visible = True
        CustPanel.Visible = True
        SortBy0 = "TxnLine.ItemID"
        SortBy1 = "Empsales.LastName"
        ' SortBy2 is the same column as SortBy1, so ApplySortGroups sorts it in descending order
        ' (see the check on Empsales.LastName).
        SortBy2 = "Empsales.LastName"

        ' One row per sold transaction line. The customer's title and names are single values
        ' taken with max() per tender customer, so no extra rows are created.
        sl = "SELECT TxnLine.CreateDate as CreateDate,AttrDate as AttrDate,(Select max(title) from customer where customer.customerid=tender.customerid) as title, (Select max(FirstName) from customer where customer.customerid=tender.customerid) as FirstName, (Select max(LastName) from customer where customer.customerid=tender.customerid) as Lastname,  InvHdr.InvNum, tender.TranDate as 'RcptDate', 0 as LastRcvDate,TxnLine.Quantity as 'Qty Sold',"
        sl += "TxnLine.ITMDescr as DescRec,TxnLine.ITMNum as 'ITem Num',  Item.MFG, Item.Style,(Select max(REplace(Primarycolor,'" & """" & "','" & Chr(147) & "')) from txnlinemisc where TxnLine.txnlineid=TxnLineMisc.sourcetxnid) AS PrimaryColor,"
        ' Unit price is the line price less the per-unit discount times quantity. Example: price
        ' 50, discount 5, quantity 2 gives 50 - 5*2 = 40. The tax columns are fixed at 0.
        sl += " TxnLine.Price - (TxnLine.Discount*TxnLine.Quantity) as 'Unit Price',0 as 'Tax %', '0' as 'Tax Amount', '0' as 'Total Amt.' From TxnLine INNER JOIN Item ON "
        sl += "TxnLine.ItemID = Item.ItemID INNER JOIN Tender ON TxnLine.TxnID = Tender.TxnID INNER JOIN InvHdr ON Tender.RefNum = InvHdr.RefNum right join txnlinemisc on txnline.txnlineid=txnlinemisc.sourcetxnid"
        ' Only lines with direction 1 are kept. The range runs from the start date to the day
        ' after the end date, and BETWEEN includes both ends.
        sl = sl & " WHERE txnline.direction=1  and tender.trandate between '" & Format(StartDate.Value, "MM/dd/yyyy") & "'"
        ' Items of class 11 or 12 and voided lines are left out.
        sl = sl & " and '" & Format(EndDate.Value.AddDays(1), "MM/dd/yyyy") & "' and Not (Item.ClassID = '11') AND Not (Item.ClassID = '12') "
        sl += " And TxnLine.VoidTxnLineID is NULL "

        ' A vendor selection limits rows to items whose MFG equals the chosen name.
        If ComboBox1.SelectedIndex > 0 Then
            sl = sl & " and Item.Mfg='" & ComboBox1.Text.Replace(Chr(34), Chr(147)).Replace("'", "''") & "'"
            sl = sl & " and Item.Mfg='" & ComboBox1.Text.Replace(Chr(34), Chr(147)).Replace("'", "''") & "'"
        End If

        SolvaRex.Clear()

        InvSoldAdapter.SelectCommand.CommandText = sl

        InvSoldAdapter.Fill(SolvaRex)

        ' This report reads the TxnLine table of SolvaRex, not Retail.
        InvSoldReport.DataSource.Recordset = SolvaRex.TxnLine

        ' There is no error handling here, so InvSoldReport must define Lblvendor.
        InvSoldReport.Fields("Lblvendor").Text = "Vendor : " & Me.ComboBox1.Text.Trim
        Preview(InvSoldReport)
    End Sub

    'Sales Summary Inventory Sold with Taxes -------------------------------------------------------
    Public Sub LoadInvoicedTaxReport()
        If ReportState = 0 AndAlso Not Utilities.AppointmentUtilities.CheckScreenAccess("160", Nothing) Then
            Me.Close()
            Exit Sub
        End If
        cr = InvSoldTaxReport
        ' Code 42 makes the refresh button call this loader again.
        ReportState = 42

        If isFromCustomerScreen = False Then
            StartDate.Value = New Date(Today.Year, Today.Month, 1)
            EndDate.Value = StartDate.Value.AddMonths(1).AddDays(-1)
        End If

        DatePanel.Enabled = True

        Dim psql As String = ""

        SortButton0.Text = "Item"
        SortButton1.Text = "Employee"
        SortButton2.Text = ""
        ' Only the item and employee sort choices are offered. The third and fourth buttons are
        ' hidden and SortBy2 is emptied.
        SortButton2.Visible = False
        SortButton3.Visible = False
        SortBy0 = "TxnLine.ItemID"
        SortBy1 = "Empsales.LastName"
        SortBy2 = ""

        ' Customer fields come from the line's own CustomerID rather than the tender's, using
        ' max() so each line yields one row.
        psql = "SELECT TxnLine.CreateDate,TxnLine.AttrDate,(select max(title) from Customer where customer.customerid=TxnLine.customerid) as Title,(select max(Firstname) from Customer where customer.customerid =TxnLine.customerid) as Firstname, (select max(Lastname) from Customer where customer.customerid =TxnLine.customerid) as Lastname, "
        psql += "TxnLine.ITMDescr AS DescRec, TxnLine.ITMNum AS ItmNum, TxnLine.InvNum AS Invoice, TxnLine.Price AS Retail, Item.Manufacturer, Item.Style, '0' AS Quantity, '0' AS CostRec, TxnLine.Price - (TxnLine.Discount*TxnLine.Quantity) AS SoldPrice "
        ' The inner join to Employee drops lines whose SoldByEmp matches no employee. Items with
        ' Style2 '2' or class 11 are excluded.
        psql += "FROM Employee, TxnLine, Item WHERE TxnLine.ItemID = Item.ItemID AND Employee.EmpID = TxnLine.SoldByEmp AND Item.Style2 <> '2' AND Not Item.ClassID = '11'"
        ' The range is half-open. Example: 1 to 30 April becomes InvHdrDate >= 04/01 and < 05/01,
        ' which covers all of 30 April and none of 1 May.
        psql = psql & " AND TxnLine.InvHdrDate >= '" & Format(StartDate.Value, "MM/dd/yyyy") & "'"
        psql = psql & " AND TxnLine.InvHdrDate < '" & Format(EndDate.Value.AddDays(1), "MM/dd/yyyy") & "'"
        psql += " ORDER BY TxnLine.attrDate"

        SolvaRex.Clear()

        InvSoldAdapter.SelectCommand.CommandText = psql

        InvSoldAdapter.Fill(SolvaRex)

        InvSoldTaxReport.DataSource.Recordset = SolvaRex.TxnLine ' corresponds to the DataSource in the Fields collection

        Preview(InvSoldTaxReport)
    End Sub

    'SALES SUMMARY BY BACK BAR ITEMS ---------------------------------------------------------------
    Public Sub LoadBackBarReport()
        ' Access code 161 applies only to the back-bar report.
        If ReportState = 0 AndAlso Not Utilities.AppointmentUtilities.CheckScreenAccess("161", Nothing) Then
            Me.Close()
            Exit Sub
        End If
        cr = BackBarReport
        Dim ActiveReport As C1.C1Report.C1Report
        ReportState = 32

        ' A new report is created and filled below with a copy of the summary or the detail
        ' layout, so the designer reports are not changed by the binding.
        ActiveReport = New C1.C1Report.C1Report

        ' On first use the range is reset to the current month, an "All Items" combo entry is
        ' added and the back-bar options group is placed at the top left.
        If isFromCustomerScreen = False Then
            StartDate.Value = New Date(Today.Year, Today.Month, 1)
            EndDate.Value = StartDate.Value.AddMonths(1).AddDays(-1)

            combolabel.Text = "Select Item"
            ComboBox1.Items.Add("All Items")

            BackBarGroupBox.Top = 105
            BackBarGroupBox.Left = 3
            BackBarGroupBox.Visible = True
        End If

        DatePanel.Enabled = True

        Dim sl As String = ""

        ' Only the date sort is offered. The employee and third buttons are hidden.
        SortButton0.Text = "Date"
        SortButton1.Text = ""
        SortButton2.Text = ""
        SortButton1.Visible = False
        SortButton2.Visible = False

        SortBy0 = "BackBarTxnLine.TranDate"
        SortBy1 = "Empsales.LastName"
        SortBy2 = ""

        ' The summary takes amount and type straight from the back-bar lines, with no joins.
        If backbarRBSummary.Checked Then
            sl = "select BackBarTxnLine.TranDate, amount as Amount, BackBarTxnLine.TranType "
            sl += " from BackBarTxnLine"
            sl += " WHERE"
            sl += " BackBarTxnLine.TranDate"
            ' The range is widened on both sides. Example: 1 to 30 April is sent as 03/31 to
            ' 05/01, both included by BETWEEN.
            sl = sl & " BETWEEN '" & Format(StartDate.Value.AddDays(-1), "MM/dd/yyyy") & "'"
            sl = sl & " AND '" & Format(EndDate.Value.AddDays(1), "MM/dd/yyyy") & "'"
            ' Keeps back-bar ids of 10 or below and of 19 or above, which leaves out 11 through
            ' 18.
            sl += " AND (BackbarTxnLine.BackBarId >= 19 OR backbartxnline.backbarId <= 10 ) "

            ActiveReport.CopyFrom(BackBarSummaryReport)
        Else
            ' The detail view adds invoice, back-bar header and tender data through left joins, so
            ' a line appears even when a joined row is missing.
            ActiveReport.CopyFrom(BackBarReport)

            sl = "select backbar.BackBarID,BackBarTxnLine.TxnLineID,BackBarTxnLine.TranDate, InvHdr.InvNum, InvHdr.InvAmount, BackBarTxnLine.TranType,"
            sl += " BackBarTxnLine.CreateDate, BackBar.BackBarDate, Tender.Amount as Paid, BackBarTxnLine.TxnID"
            sl += " from BackBarTxnLine"
            sl += " left join InvHdr on backbartxnline.txnid=invhdr.invhdrid  left join BackBar on backbartxnline.BackBarID=backbar.backbarID left join "
            sl += " Tender on backbartxnline.BackBarTxnLineID=Tender.BackBarTxnLineID"
            sl += " left join TxnLine on backbartxnline.TxnLineID=TxnLine.TxnLineID"
            ' Keeps lines that have a positive tender amount or whose transaction line has
            ' TxnTypeID 1.
            sl += " WHERE (TENDER.AMOUNT>0 or txnline.TxnTypeID=1) and"
            sl += " BackBarTxnLine.TranDate"
            sl = sl & " BETWEEN '" & Format(StartDate.Value.AddDays(-1), "MM/dd/yyyy") & "'"
            sl = sl & " AND '" & Format(EndDate.Value.AddDays(1), "MM/dd/yyyy") & "'"
        End If

        SolvaRex.Clear()
        ' Constraints are off, and TxnLineID no longer auto-increments and may be null, so rows
        ' whose ids are missing or repeated can still load into the typed table.
        SolvaRex.EnforceConstraints = False
        SolvaRex.BackBarTxnLine.Columns("TxnLineID").AutoIncrement = False
        SolvaRex.BackBarTxnLine.Columns("TxnLineID").AllowDBNull = True

        BackBarDataAdapter.SelectCommand.CommandText = sl

        BackBarDataAdapter.Fill(SolvaRex)

        ' In the detail view the transaction type is recomputed from TxnID: 0 becomes "Pay In" and
        ' any other value becomes "Pay Out".
        If backbarRBDetail.Checked Then
            For Each row As Global.SolvaRex.SolvaRexDataSet.BackBarTxnLineRow In SolvaRex.BackBarTxnLine.Rows
                If row.TxnID = 0 Then
                    row.TranType = "Pay In"
                Else
                    row.TranType = "Pay Out"
                End If
            Next
        End If

        ' The copy made above is what gets bound and previewed, not the BackBarReport assigned to
        ' cr.
        ActiveReport.DataSource.Recordset = SolvaRex.BackBarTxnLine ' corresponds to the DataSource in the Fields collection

        Preview(ActiveReport)
    End Sub

    'BUTTONS/MENU FUNCTIONS ------------------------------------------------------------------------
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The wait cursor is shown while the loader runs its query and renders the report.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' Re-runs the loader that matches the report shown, using the current filter settings.
        ' Codes without a call do nothing. Codes 43 and 44 choose between the reimbursed and
        ' unclaimed bonus-point views.
        Select Case ReportState
            Case 1
            Case 2
                LoadRetailReport()
            Case 3 'No Button Action
            Case 4 'No Button Action
            Case 5
                LoadInvoicedSalesReport()
            Case 6 'No Button Action
            Case 7 'No Button Action
            Case 8 'No Button Action
            Case 9 'No Button Action
            Case 10 'No Button Action
            Case 11 'No Button Action
            Case 12
                LoadInventoryOrderReport()
            Case 13 'No Button Action
            Case 14 'No Button Action
            Case 15 'No Button Action
            Case 16 'No Button Action
            Case 17 'No Button Action
            Case 18 'No Button Action
            Case 19 'No Button Action
            Case 20 'No Button Action
            Case 21 'No Button Action
            Case 22 'No Button Action
            Case 23 'No Button Action
            Case 24 'No Button Action
            Case 25
            Case 26
            Case 27
                LoadPurchaseOrderReport()
            Case 28
            Case 29
            Case 30
            Case 31
            Case 32
                LoadBackBarReport()
            Case 33
            Case 34
            Case 35
            Case 36
            Case 37
            Case 38
            Case 39
            Case 40
            Case 41
            Case 42
                LoadInvoicedTaxReport()
            Case 43
                LoadBonusPoints()
            Case 44
                LoadBonusPoints(False)
            Case 45
            Case 46
            Case 47
            Case 48
            Case 49
            Case 50
                LoadBestMoverReport()
        End Select

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Prints the document currently shown in the preview pane, which is the copy rendered by
        ' Preview.
        C1PrintPreview1.PreviewPane.Print()
    End Sub

    Private Sub rbQVal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbQVal.CheckedChanged
        'nothing in body
    End Sub

    ''' <summary>
    ''' Exports the report last rendered by Preview. cr holds that copy, so the file matches the
    ''' current preview.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim sv As New ReportExport.ExportOptionsForm
        ' The file name suggested in the dialog is the report's name. The dialog returns the
        ' chosen path and format.
        sv.OutputFileName = cr.ReportName
        If sv.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            Dim fg As New C1.C1Report.C1Report
            ' A further copy is made for the file render, so exporting does not alter the document
            ' in the preview.
            fg.CopyFrom(cr)
            fg.RenderToFile(sv.OutputFileName, sv.ExportFormat)
            ' For e-mail-only export, the written file is passed to the mail form as its pending
            ' attachment, with the subject and message filled from the report name.
            If sv.EmailOnly Then
                Dim mf As New Dialogs6.EmailSenderForm
                mf.Text = "Create Message with Attachment"
                mf.PendingId = sv.OutputFileName
                mf.tbSubject.Text = cr.ReportName
                mf.tbMessage.Text = "Attached is " & cr.ReportName & " spreadsheet."
                mf.IsReply = True
                mf.ShowDialog()
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    'Sales Summary By Bonus Point Reimbursement ----------------------------------------------------
    Public Sub LoadBonusPoints(Optional ByVal imburse As Boolean = True)
        ' Default view: bonus points not yet credited (CreditDate is null), joined to service,
        ' employee, item, sale line, customer and invoice. Neither view filters by date.
        Dim sl As String = "SELECT BonusService.BonusName AS SERVICE, Employee.FirstName + ' ' + Employee.LastName AS NAME, BonusPoints.Points, BonusPoints.CreateDate AS BonusPoint_Date, BonusServiceItem.Department, BonusPoints.CreditDate, Item.ITM, TxnLine.ITMDescr, BonusPoints.BonusPrice, Customer.FirstName + ' ' + Customer.LastName AS Customer, InvHdr.InvNum " & _
            "FROM BonusService INNER JOIN BonusPoints ON BonusService.BonusServiceID = BonusPoints.BonusServiceID INNER JOIN " & _
            "Employee ON BonusPoints.SoldByEmp = Employee.EmpID INNER JOIN BonusServiceItem ON BonusService.BonusServiceID = BonusServiceItem.BonusServiceID INNER JOIN " & _
            "Item ON  Item.ItemID = BonusServiceItem.ItemID INNER JOIN TxnLine ON Item.ItemID = TxnLine.ItemID AND BonusPoints.TxnLineID = TxnLine.TxnLineID INNER JOIN " & _
            "Customer ON TxnLine.CustomerID = Customer.CustomerID INNER JOIN InvHdr ON TxnLine.InvHdrID = InvHdr.InvHdrID AND BonusPoints.InvHdrID = InvHdr.InvHdrID " & _
            "WHERE (BonusPoints.CreditDate IS NULL) "
        Dim rp As String = "Bonus Points UnClaimed"
        ' The reimbursement view lists credited points and adds SoldByEmp. Its code, 43, tells the
        ' refresh button to rerun with True, while the unclaimed view uses 44 and False.
        If imburse Then
            ReportState = 43
            sl = "SELECT BonusService.BonusName AS SERVICE, Employee.FirstName + ' ' + Employee.LastName AS NAME, BonusPoints.Points, BonusPoints.CreateDate AS BonusPoint_Date, BonusServiceItem.Department, BonusPoints.CreditDate, Item.ITM, TxnLine.ITMDescr, BonusPoints.BonusPrice, Customer.FirstName + ' ' + Customer.LastName AS Customer, InvHdr.InvNum,BonusPoints.SoldByEmp " & _
            "FROM BonusService INNER JOIN BonusPoints ON BonusService.BonusServiceID = BonusPoints.BonusServiceID INNER JOIN " & _
            "Employee ON BonusPoints.SoldByEmp = Employee.EmpID INNER JOIN BonusServiceItem ON BonusService.BonusServiceID = BonusServiceItem.BonusServiceID INNER JOIN " & _
            "Item ON  Item.ItemID = BonusServiceItem.ItemID INNER JOIN TxnLine ON Item.ItemID = TxnLine.ItemID AND BonusPoints.TxnLineID = TxnLine.TxnLineID INNER JOIN " & _
            "Customer ON TxnLine.CustomerID = Customer.CustomerID INNER JOIN InvHdr ON TxnLine.InvHdrID = InvHdr.InvHdrID AND BonusPoints.InvHdrID = InvHdr.InvHdrID " & _
            "WHERE (BonusPoints.CreditDate IS NOT NULL) "
            rp = "Bonus Points Reimburse Report"
        Else
            ReportState = 44
        End If

        cr = BonusPointsReport
        If isFromCustomerScreen = False Then
        End If
        ' There is no date filter or sort choice for this report, so both controls are disabled or
        ' hidden.
        DatePanel.Enabled = False
        SortGroupBox.Visible = False
        SortButton0.Text = "SERVICE"
        SortButton1.Text = "Name"
        SortButton2.Text = "Points"
        SortButton2.Visible = True
        SortBy0 = "SERVICE"
        SortBy1 = "NAME"
        SortBy2 = "Points"

        ' A new adapter is built over the form's connection because this query does not match the
        ' typed adapters used elsewhere.
        Dim AdapBonusPoints As New OleDbDataAdapter(sl, OleDbConnection1)

        ' Only the Vendor table is cleared and then filled with the bonus rows, so other SolvaRex
        ' tables keep their data.
        SolvaRex.Vendor.Clear()

        AdapBonusPoints.Fill(SolvaRex, "Vendor")

        ' The rows are bound to VendorReport, and that is the report previewed. The
        ' BonusPointsReport assigned to cr is replaced by Preview with the VendorReport copy.
        VendorReport.DataSource.Recordset = SolvaRex.Vendor

        ' The title shows which view was loaded, unclaimed or reimbursed.
        VendorReport.Fields("lblTitle").Text = rp

        Preview(VendorReport)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub EmptyHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
End Namespace
