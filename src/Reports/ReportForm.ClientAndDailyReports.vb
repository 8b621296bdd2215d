' Loads ReportForm's client, sales, deleted-record, cash drawer and canceled-transaction reports,
' with one public loader per report. Every loader first runs a screen-access check, but only while
' ReportCode is 0. It then sets ReportCode, points _activeReport at its report, resets the sort
' buttons, _sortKey0, _sortKey1 and _filterText, and empties some or all of the SolvaRex data set.
' Most loaders build a SQL string from the StartDate and EndDate pickers, put it in an adapter's
' CommandText and fill SolvaRex. Several then adjust rows in code, and each binds a table to a
' C1Report before calling ShowReport. One-time control setup sits behind _isLoaded, while the
' query and the binding run on every call.
Imports Utilities
Imports DataAccess
Imports SolvaRex

Namespace Reports
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the client query from the BirthReportFrom resource plus date, stylist and client-type
    ''' conditions and fills SolvaRex.Client. It drops nameless clients, then fills each client's
    ''' totals and stylist name from SolvaRex's Expenses, Visits and Employee tables. This method
    ''' only clears and fills Client, so those three tables are read as they stand.
    ''' </summary>
    Public Sub LoadClientQuickList2()
        If ReportCode = 0 AndAlso (Not (AppointmentUtilities.CheckScreenAccess(My.Resources.ClientReportAccess, Nothing))) Then
            Me.Close()
            Exit Sub
        End If
        ReportCode = 23
        'from to date selection processor
        Dim HdrContent As String = ""
        ' Runs only while _isLoaded is false, so repeat calls do not add the employee entries or
        ' the all-types row a second time.
        If Not _isLoaded Then
            ' This copy of the employees in SolvaRex feeds the EmpName lookup in the row loop
            ' below.
            EmpNameAdapter.Fill(SolvaRex)
            SortGroupBox.Visible = True
            Me.combolabel.Text = My.Resources.Select_Am
            Me.ComboBox1.Items.Add(My.Resources.All_Emp)
            ' The SolvaRex2 copy feeds ComboBox1 and the stylist lookup, so it is not affected
            ' when SolvaRex is cleared.
            EmpNameAdapter.Fill(SolvaRex2)
            For Each EmployeeRow As SolvaRexDataSet.EmployeeRow In SolvaRex2.Employee.Rows
                Me.ComboBox1.Items.Add(EmployeeRow.Name)
            Next
            ' Index 0 is the all-employees entry. The stylist filter below runs only for
            ' SelectedIndex > 0, and later entries follow the row order of SolvaRex2.Employee.
            Me.ComboBox1.SelectedIndex = 0

            'client type
            ClientTypePanel.Visible = True
            ClientTypePanel.Left = 0
            ' Places the client-type panel directly under PanelClient.
            ClientTypePanel.Top = PanelClient.Top + PanelClient.Height
            ' An ID-0 row goes in ahead of the merged types. The client-type filter further down
            ' applies only when the selected value is above 0, so picking this row means no type
            ' filter.
            SolvaRex2.ClientType.AddClientTypeRow(0, My.Resources.All_Client_Types)
            ' Merges the client types read by the ClientTypeQuery resource into SolvaRex2, after
            ' the ID-0 row.
            SolvaRex2.Merge(DatabaseHelper.FillPbDataSet(My.Resources.ClientTypeQuery, My.Resources.ClientTypeTable))
        End If


        CustPanel.Visible = True
        ' CustPanel sits just right of DatePanel and 10 pixels lower.
        CustPanel.Left = DatePanel.Left + DatePanel.Width
        CustPanel.Top = DatePanel.Top + 10
        ComboBox1.Width = 150
        _activeReport = ClientQuickListReport
        ' Captions, _sortKey0, _sortKey1 and _filterText are set outside the _isLoaded guard, so
        ' they match this report even after another loader has changed them on the same form.
        SortButton0.Text = My.Resources.BirthDate
        SortButton1.Visible = True
        SortButton1.Text = My.Resources.LastVisit
        SortButton2.Visible = True
        SortButton2.Text = My.Resources.FirstName
        _sortKey1 = My.Resources.FirstVisit
        _filterText = My.Resources.Summary & My.Resources.Birthdatesummary
        _sortKey0 = ""
        PanelClient.Visible = True
        'Data preparation
        SolvaRex.Client.Clear()
        Dim SelectStr1 As String = ""
        ' This default sort stays only when no date radio branch below replaces it.
        Dim SortClause As String = My.Resources.Group_by_Name
        ' Every later condition is appended as text, so each resource piece must carry its own
        ' spacing and quotes.
        SelectStr1 = My.Resources.BirthReportFrom

        'by client's first in
        If Me.rbFirstIn.Checked Then
            ' The start date is inclusive and the end date is pushed one day on. An end date of
            ' 12/31 sends 01/01 of the next year, so visits on the last day still match.
            SelectStr1 = SelectStr1 & My.Resources.And_
            SelectStr1 = SelectStr1 & My.Resources.First_in__ & Format(Me.StartDate.Value, "MM/dd/yyyy") & "' "
            SelectStr1 = SelectStr1 & My.Resources.First_in_To & Format(Me.EndDate.Value.AddDays(1), "MM/dd/yyyy") & "' "
            SortClause = My.Resources.Order_by_Name
            HdrContent = Me.rbFirstIn.Text & " " & Format(Me.StartDate.Value, "MM/dd/yyyy") & " - " & Format(Me.EndDate.Value, "MM/dd/yyyy")
        End If

        'by client's last in
        If Me.rbLastIn.Checked Then
            SelectStr1 = SelectStr1 & My.Resources.And_
            SelectStr1 = SelectStr1 & My.Resources.Last_Visit__ & Format(Me.StartDate.Value, "MM/dd/yyyy") & "' "
            SelectStr1 = SelectStr1 & My.Resources.Last_Visit_To & Format(Me.EndDate.Value.AddDays(1), "MM/dd/yyyy") & "' "
            SortClause = My.Resources.Order_by_Last_Visit
            HdrContent = Me.rbLastIn.Text & " " & Format(Me.StartDate.Value, "MM/dd/yyyy") & " - " & Format(Me.EndDate.Value, "MM/dd/yyyy")
        End If

        'by client's birth date
        If Me.rbBirthDate.Checked Then
            SelectStr1 = SelectStr1 & My.Resources.And_
            ' Birth-date bounds both use DBDateFormat and are not widened by a day, and the end
            ' bound is compared with <=.
            SelectStr1 = SelectStr1 & My.Resources.CONV_MF_Birthdate_CONV & " >= '" & Format(Me.StartDate.Value, DBDateFormat) & "' "
            SelectStr1 = SelectStr1 & My.Resources.And_CONV_MF_Birthday_CONV & " <= '" & Format(Me.EndDate.Value, DBDateFormat) & "' "
            SortClause = My.Resources.Order_by_Birthdate
            ' The header shows the dates as picked, not the widened upper bound sent in the query.
            HdrContent = Me.rbBirthDate.Text & " " & Format(Me.StartDate.Value, "MM/dd/yyyy") & " - " & Format(Me.EndDate.Value, "MM/dd/yyyy")
        End If

        'by client's visit since
        If Me.rbSince.Checked Then
            ' This branch appends only an upper bound of the start date plus one day. EndDate
            ' appears only in the header text.
            SelectStr1 = SelectStr1 & My.Resources.Last_Visit_To & Format(Me.StartDate.Value.AddDays(1), "MM/dd/yyyy") & "' "
            SortClause = My.Resources.Order_by_Last_Visit
            HdrContent = Me.rbSince.Text & " " & Format(Me.StartDate.Value, "MM/dd/yyyy") & " - " & Format(Me.EndDate.Value, "MM/dd/yyyy")
        End If

        'Stylist Condition
        If ComboBox1.SelectedIndex > 0 Then 'employee selected
            ' Matches the selected name against SolvaRex2.Employee with DataTable.Select, after
            ' the Replace between the Single_quota and Two_Single_Quota resources. EmpRow(0) is
            ' used, so when two employees share a name, the first row supplies the Emp_ID.
            Dim EmpRow() As SolvaRexDataSet.EmployeeRow = DirectCast(SolvaRex2.Employee.Select(My.Resources.Select_Display_Name_into_my_Panel_From_SolvaRex2_Employee_where_Name & ComboBox1.Text.Replace(My.Resources.Single_quota, My.Resources.Two_Single_Quota) & My.Resources.Single_quota), SolvaRexDataSet.EmployeeRow())
            ' The resource used depends on whether the upper-cased query already contains the
            ' LIKE_ resource.
            If Not SelectStr1.ToUpper.Contains(My.Resources.LIKE_) Then
                SelectStr1 = SelectStr1 & My.Resources.And_Emp_ID & CStr(EmpRow(0).Emp_ID) & My.Resources._00__00
            Else
                SelectStr1 = SelectStr1 & My.Resources.ANDOREmp_ID & CStr(EmpRow(0).Emp_ID) & My.Resources._00__00
            End If

        End If
        ' SelectedValue 0 is the all-types row, so only a real type ID adds a condition.
        If ClientTypeComboBox.SelectedValue > 0 Then 'Filter Client Types
            ' This test looks for the literal LIKE in the query text and compares
            ' case-sensitively, without the ToUpper used for the stylist check.
            If SelectStr1.Contains("LIKE") Then
                SelectStr1 = SelectStr1 & My.Resources.ANDOR_Client_Type & CStr(ClientTypeComboBox.SelectedValue) & My.Resources._00__00
            Else
                SelectStr1 = SelectStr1 & My.Resources.AND_Client_Type & CStr(ClientTypeComboBox.SelectedValue) & My.Resources._00__00
            End If
        End If

        ' The sort clause must come last, after every WHERE condition has been appended.
        SelectStr1 += SortClause
        ' ClientAdapter is also used by the email and label loaders, and it runs whatever
        ' CommandText it holds when filled.
        ClientAdapter.SelectCommand.CommandText = SelectStr1

        ClientAdapter.Fill(SolvaRex)
        ' Runs before the loop. Its AcceptChanges takes deleted rows out of Client.Rows, so the
        ' loop never reads fields of a deleted row.
        RemoveBlankClients(SolvaRex)


        ' Each Expenses row for the client overwrites, not adds to, its total. Rows (ItemType 0,
        ' 45.5) and (ItemType 1, 12) give TotalService 45.5 and TotalRetail 12, in the resource
        ' formats. Other ItemType values leave both at 0.
        For Each ClientRow As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
            'Cash amount
            ClientRow.TotalRetail = 0
            ClientRow.TotalService = 0
            Dim ChildExpense() As SolvaRexDataSet.ExpensesRow = DirectCast(SolvaRex.Expenses.Select(My.Resources.Client_ID_ & ClientRow.Client_ID), SolvaRexDataSet.ExpensesRow())
            For Each EXPRow As SolvaRexDataSet.ExpensesRow In ChildExpense
                If EXPRow.ItemType = 0 Then ClientRow.TotalService = Format(EXPRow.Expense, My.Resources.ServiceAmountFormat)
                If EXPRow.ItemType = 1 Then ClientRow.TotalRetail = Format(EXPRow.Expense, My.Resources.RetailAmountFormat)
            Next

            'visits count
            Dim ChildVisits() As SolvaRexDataSet.VisitsRow = DirectCast(SolvaRex.Visits.Select(My.Resources.Client_ID_ & ClientRow.Client_ID), SolvaRexDataSet.VisitsRow())
            ' Uses the Visits value of the first matching Visits row, or 0 when the client has
            ' none.
            If ChildVisits.Length > 0 Then ClientRow.TotalVisits = ChildVisits(0).Visits Else ClientRow.TotalVisits = 0

            'Employee's Name
            If Not ClientRow.IsEmp_IDNull Then
                ' When no employee matches Emp_ID, EmpName is left as the row already had it.
                Dim ChildEmployee() As SolvaRexDataSet.EmployeeRow = DirectCast(SolvaRex.Employee.Select(My.Resources.Emp_ID_ & ClientRow.Emp_ID), SolvaRexDataSet.EmployeeRow())
                If ChildEmployee.Length > 0 Then ClientRow.EmpName = ChildEmployee(0).Name
            Else
                ' A client with no Emp_ID gets an empty stylist name rather than a null.
                ClientRow.EmpName = ""
            End If
        Next
        ClientQuickListReport.DataSource.Recordset = SolvaRex.Client
        ' The count is taken after blank clients are removed, so it matches the rows the report
        ' shows.
        CountSummary = My.Resources.Client__ & CStr(SolvaRex.Client.Rows.Count)
        ' HdrContent stays empty when no date radio branch ran.
        ClientQuickListReport.Fields.Item(My.Resources.ColumnHead).Text = HdrContent
        ShowReport(ClientQuickListReport)
    End Sub

    'Removes clients without first and last name
    Private Sub RemoveBlankClients(ByVal CertsData As SolvaRexDataSet)
        ' Null names become empty strings first, because reading a typed column that holds null
        ' throws and the length test needs both values.
        For Each ClientRow As SolvaRexDataSet.ClientRow In CertsData.Client.Rows
            If ClientRow.IsFnameNull Then ClientRow.Fname = ""
            If ClientRow.IsLnameNull Then ClientRow.Lname = ""
            ' Only a total length of 0 deletes. Fname null with Lname "Ng" is kept, and a name of
            ' one space is also kept.
            If ClientRow.Fname.Length + ClientRow.Lname.Length = 0 Then ClientRow.Delete()
        Next
        ' Commits the deletions so the rows leave the table. It also marks the empty-string name
        ' fills as unchanged.
        CertsData.Client.AcceptChanges()
    End Sub

    'When end user select client email list
    Public Sub LoadClientEmailReport()
        ' Gives the same date filters as the quick list, with no stylist or type filter and an
        ' order by email. It drops clients without a usable email and shows one of three layouts.
        If ReportCode = 0 AndAlso (Not (AppointmentUtilities.CheckScreenAccess(My.Resources.ClientReportAccess, Nothing))) Then
            Me.Close()
            Exit Sub
        End If
        Dim SelectStr As String
        ReportCode = 30
        ' The POGroup layout and the default rbopt1 choice are set up only on the first call.
        If Not _isLoaded Then
            SortGroupBox.Visible = False
            POGroup.Visible = True
            POGroup.Left = 3
            POGroup.Top = 90
            cbShowPrice.Text = My.Resources.ShowPrice
            rbopt1.Text = My.Resources.EmailOption1
            rbopt2.Text = My.Resources.EmailOption2
            rbopt1.Checked = True
            rbopt1.Visible = True
            rbopt2.Visible = True
        End If
        _activeReport = ClientEmailReport
        SortButton0.Text = My.Resources.LastVisit
        SortButton1.Visible = False
        SortButton2.Text = ""
        SortButton2.Visible = False
        _sortKey0 = My.Resources.FirstVisit
        _sortKey1 = My.Resources.Email_Address
        _filterText = ""
        PanelClient.Visible = True
        ' Only the Client table is emptied, so other SolvaRex tables keep what they hold.
        SolvaRex.Client.Clear()
        SelectStr = ""
        SelectStr = My.Resources.BirthReportFrom

        'by client's first in
        If Me.rbFirstIn.Checked Then
            SelectStr = SelectStr & My.Resources.And_
            ' The whole end day is included. A 05/10 to 05/12 range sends 05/10 and 05/13.
            SelectStr = SelectStr & My.Resources.First_in__ & Format(Me.StartDate.Value, "MM/dd/yyyy") & "' "
            SelectStr = SelectStr & My.Resources.First_in_To & Format(Me.EndDate.Value.AddDays(1), "MM/dd/yyyy") & "' "
        End If

        'by client's last in
        If Me.rbLastIn.Checked Then
            SelectStr = SelectStr & My.Resources.And_
            SelectStr = SelectStr & My.Resources.Last_Visit__ & Format(Me.StartDate.Value, "MM/dd/yyyy") & "' "
            SelectStr = SelectStr & My.Resources.Last_Visit_To & Format(Me.EndDate.Value.AddDays(1), "MM/dd/yyyy") & "' "
        End If

        'by client's birth date
        If Me.rbBirthDate.Checked Then
            SelectStr = SelectStr & My.Resources.And_
            SelectStr = SelectStr & My.Resources.CONV_MF_Birthdate_CONV & " >= '" & Format(Me.StartDate.Value, DBDateFormat) & "' "
            SelectStr = SelectStr & My.Resources.And_CONV_MF_Birthday_CONV & " <= '" & Format(Me.EndDate.Value, DBDateFormat) & "' "
        End If

        'by client's visit since
        If Me.rbSince.Checked Then
            SelectStr = SelectStr & My.Resources.Last_Visit_To & Format(Me.StartDate.Value.AddDays(1), "MM/dd/yyyy") & "' "
        End If

        ' No radio branch sets a sort here, so the email ordering resource is always the one
        ' appended.
        SelectStr = SelectStr & My.Resources.Order_by_Email
        ClientAdapter.SelectCommand.CommandText = SelectStr
        ClientAdapter.Fill(SolvaRex)

        ' IsEmailNull is checked first because reading Email on a null column throws.
        ' Whitespace-only addresses such as two spaces are then deleted too.
        For Each ClientRow As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
            If ClientRow.IsEmailNull Then
                ClientRow.Delete()
            ElseIf ClientRow.Email.Trim.Length = 0 Then
                ClientRow.Delete()
            Else
                ' Kept rows get zero totals, since no expense data is read for this report.
                ClientRow.TotalRetail = 0
                ClientRow.TotalService = 0
            End If
        Next

        ' Unchecked cbShowPrice shows ClientEmailReport. Checked shows ClientEmail2 with rbopt1 or
        ' ClientEmail3 otherwise. _activeReport stays ClientEmailReport in every case.
        If cbShowPrice.Checked Then
            If rbopt1.Checked Then
                ClientEmail2.DataSource.Recordset = SolvaRex.Client
                ShowReport(ClientEmail2)
            Else
                ClientEmail3.DataSource.Recordset = SolvaRex.Client
                ShowReport(ClientEmail3)
            End If
        Else
            ClientEmailReport.DataSource.Recordset = SolvaRex.Client
            ShowReport(ClientEmailReport)
        End If
    End Sub

    'When end user select client label print
    Public Sub LoadClientLabReport()
        ' Uses the ClientLabelAccess resource, unlike the other client loaders.
        If ReportCode = 0 AndAlso (Not (AppointmentUtilities.CheckScreenAccess(My.Resources.ClientLabelAccess, Nothing))) Then
            Me.Close()
            Exit Sub
        End If
        ReportCode = 8
        _activeReport = ClientLab
        SortButton0.Text = My.Resources.LastVisit
        SortButton1.Text = My.Resources.Name
        SortButton2.Text = ""
        SortButton2.Visible = False
        _sortKey0 = My.Resources.FirstVisit
        _sortKey1 = My.Resources.Email_Address
        _filterText = ""
        ' Empties every SolvaRex table, not only Client.
        SolvaRex.Clear()
        ' No query is built here, so ClientAdapter runs the CommandText it already holds.
        ClientAdapter.Fill(SolvaRex)
        ClientLab.DataSource.Recordset = SolvaRex.Client
        ShowReport(ClientLab)

    End Sub
    'When end user select Daily Sales Trans List or Daily Sales Journal
    Public Sub LoadDailySalesReport()
        ' Shows transactions in the date range with their lines as a subreport. It also fills each
        ' transaction's Tips from AppointmentUtilities.GetDecimalTotal.
        If ReportCode = 0 AndAlso (Not (AppointmentUtilities.CheckScreenAccess(My.Resources.SalesReportAccess, Nothing))) Then
            Me.Close()
            Exit Sub
        End If
        Dim SelectStr As String = ""

        ReportCode = 9

        ' Dates default to today only on the first call, so a later call keeps the range the user
        ' picked.
        If Not _isLoaded Then
            StartDate.Value = Today
            EndDate.Value = Today
        End If
        DatePanel.Enabled = True
        _activeReport = DailySalesReport
        ' Bindings go onto a copy made with CopyFrom, while _activeReport keeps pointing at the
        ' DailySalesReport object.
        Dim SaleReport As New C1.C1Report.C1Report
        SaleReport.CopyFrom(DailySalesReport)

        SortButton0.Text = ""   'no sorting button needed
        SortButton0.Visible = False

        SortButton1.Text = ""       'no sorting button needed
        SortButton1.Visible = False

        SortButton2.Text = ""       'no sorting button needed
        SortButton2.Visible = False
        SortGroupBox.Visible = False

        _sortKey0 = My.Resources.FirstVisit
        _sortKey1 = ""
        _filterText = ""

        SolvaRex.Clear()

        ' Inner joins leave out transactions whose client or employee has no matching row.
        SelectStr = "SELECT CONV_MF_Txn_CONV.*, Client.Fname As Fname, Client.Lname As Lname, Employee.Name As Ename "
        SelectStr = SelectStr & "FROM ((CONV_MF_Txn_CONV INNER JOIN Client ON CONV_MF_Txn_CONV.Client_ID = Client.CLIENT_ID) INNER JOIN Employee ON CONV_MF_Txn_CONV.Emp_ID = Employee.EMP_ID) "
        SelectStr = SelectStr & "WHERE "
        ' The upper bound is widened by a day, and the two bounds use different formats
        ' (DBDateFormat below, MM/dd/yyyy above). For a 05/10 to 05/10 range the query sends 05/10
        ' and 05/11.
        SelectStr = SelectStr & "CONV_MF_Txn_CONV.TIMESTAMP >= '" & Format(Me.StartDate.Value, DBDateFormat) & "' "
        SelectStr = SelectStr & "AND CONV_MF_Txn_CONV.TIMESTAMP <= '" & Format(Me.EndDate.Value.AddDays(1), "MM/dd/yyyy") & "' "
        SelectStr = SelectStr & "ORDER BY CONV_MF_Txn_CONV.TIMESTAMP "
        SalesAdapter.SelectCommand.CommandText = SelectStr
        SalesAdapter.Fill(SolvaRex)

        For Each Txn As SolvaRexDataSet.TxnRow In SolvaRex.Txn.Rows
            ' Tips is overwritten for every filled Txn row before the detail query runs.
            Txn.Tips = AppointmentUtilities.GetDecimalTotal(Txn.TxnID, "", "")
        Next

        ' The RIGHT JOIN chain keeps every transaction in range, even one with no lines. Lines
        ' without an item or category keep null names, and the LEFT JOINs keep transactions with
        ' no employee or client.
        SelectStr = "SELECT CONV_MF_Txn_CONV.*, Client.Fname As Fname, Client.Lname As Lname, Employee.Name As Ename , Category.NAME AS CatName , Subcat.NAME AS SubCat , Item.CName AS ItemName , Item.IName AS ItemItemName "
        SelectStr = SelectStr & "FROM ((((Category RIGHT JOIN (Subcat RIGHT JOIN Item ON Subcat.CAT_ID = Item.CAT_ID) ON Category.CAT_ID = Item.Cat_ID) RIGHT JOIN CONV_MF_TxnLine_CONV as TxnLine ON Item.ITEM_ID = TxnLine.ItemID) RIGHT JOIN CONV_MF_Txn_CONV ON TxnLine.TxnID = Txn.TxnID) LEFT JOIN Employee ON Txn.Emp_ID = Employee.EMP_ID) LEFT JOIN Client ON Txn.Client_ID = Client.CLIENT_ID "
        SelectStr = SelectStr & "WHERE "
        SelectStr = SelectStr & "CONV_MF_Txn_CONV.TIMESTAMP >= '" & Format(Me.StartDate.Value, DBDateFormat) & "' "
        SelectStr = SelectStr & "AND CONV_MF_Txn_CONV.TIMESTAMP <= '" & Format(Me.EndDate.Value.AddDays(1), "MM/dd/yyyy") & "' "
        SelectStr = SelectStr & "ORDER BY CONV_MF_Txn_CONV.TIMESTAMP "

        SalesDetailAdapter.SelectCommand.CommandText = SelectStr
        SalesDetailAdapter.Fill(SolvaRex)
        ' The main report reads SolvaRex.Txn, and the Subtxnline field's subreport reads
        ' SolvaRex.TxnLine, so both fills must finish before this binding.
        SaleReport.DataSource.Recordset = SolvaRex.Txn
        SaleReport.Fields.Item(My.Resources.Subtxnline).Subreport.DataSource.Recordset = SolvaRex.TxnLine
        ShowReport(SaleReport)

    End Sub

    'When end user select Deleted Sales Trans List
    Public Sub LoadDeletedSalesReport()
        ' Lists deleted transactions, one row per deleted line, with client and item names.
        If ReportCode = 0 AndAlso (Not (AppointmentUtilities.CheckScreenAccess(My.Resources.SalesReportAccess, Nothing))) Then
            Me.Close()
            Exit Sub
        End If

        Dim SaleReport As C1.C1Report.C1Report
        Dim SelectStr As String = ""

        ReportCode = 21
        If Not _isLoaded Then
            StartDate.Value = Today
            EndDate.Value = Today
        End If

        DatePanel.Enabled = True
        _activeReport = DeletedSalesReport
        ' The report is bound on a copy of DeletedSalesReport, as in the daily sales loader.
        SaleReport = New C1.C1Report.C1Report
        SaleReport.CopyFrom(DeletedSalesReport)

        SortButton0.Text = ""   'no sorting button needed
        SortButton0.Visible = False

        SortButton1.Text = ""       'no sorting button needed
        SortButton1.Visible = False

        SortButton2.Text = ""       'no sorting button needed
        SortButton2.Visible = False
        SortGroupBox.Visible = False

        _sortKey0 = My.Resources.FirstVisit
        _sortKey1 = ""
        _filterText = ""

        SolvaRex.Clear()

        SelectStr = "SELECT ConvDelTxn.TxnID as TxnID, ConvDelTxn.TIMESTAMP as TIMESTAMP, DelTxnLine.GRP as GRP, DelTxnLine.COST as COST, DelTxnLine.QTY As QTY, Client.FNAME as FNAME, Client.LNAME as LNAME, Item.CNAME as CNAME "
        ' Inner joins leave out a deleted line whose client or item has no matching row.
        SelectStr = SelectStr & "FROM (((ConvDelTxn INNER JOIN DelTxnLine ON ConvDelTxn.TxnID = DelTxnLine.TxnID) INNER JOIN Client ON ConvDelTxn.Client_ID = Client.Client_ID) INNER JOIN Item ON Item.ITEM_ID = DelTxnLine.ITEMID) "
        SelectStr = SelectStr & "WHERE "
        SelectStr = SelectStr & "ConvDelTxn.TIMESTAMP >= '" & Format(Me.StartDate.Value, DBDateFormat) & "' "
        SelectStr = SelectStr & "AND ConvDelTxn.TIMESTAMP <= '" & Format(Me.EndDate.Value.AddDays(1), "MM/dd/yyyy") & "' "
        SelectStr = SelectStr & "ORDER BY ConvDelTxn.TIMESTAMP "

        ' DeltxnAdapter is also used by the deleted gift certificate loader with a table name
        ' given, while this fill relies on the adapter's own mapping.
        DeltxnAdapter.SelectCommand.CommandText = SelectStr
        DeltxnAdapter.Fill(SolvaRex)

        SaleReport.DataSource.Recordset = SolvaRex.DelTxn
        ShowReport(SaleReport)
    End Sub

    'Delete GiftCert
    Public Sub LoadDeletedGiftReport()
        ' Lists deleted gift certificates in the range, with a combined name built in code.
        If ReportCode = 0 AndAlso (Not (AppointmentUtilities.CheckScreenAccess(My.Resources.GiftCertReportAccess, Nothing))) Then
            Me.Close()
            Exit Sub
        End If

        Dim SelectStr As String = ""
        Dim GiftRow As SolvaRexDataSet.DeletedGiftCertsRow


        ReportCode = 37
        If Not _isLoaded Then
            ' On the first call, the range defaults to the last 30 days, from 05/16 to 06/15 when
            ' today is 06/15.
            StartDate.Value = Today.AddDays(-30)
            EndDate.Value = Today
        End If

        DatePanel.Enabled = True
        _activeReport = DelGiftRepo
        SortButton0.Text = ""   'no sorting button needed
        SortButton0.Visible = False

        SortButton1.Text = ""       'no sorting button needed
        SortButton1.Visible = False

        SortButton2.Text = ""       'no sorting button needed
        SortButton2.Visible = False
        SortGroupBox.Visible = False

        _sortKey0 = My.Resources.FirstVisit
        _sortKey1 = ""
        _filterText = ""
        SolvaRex.Clear()
        ' Employee.Name is aliased Fname and Client.Fname is aliased LName, so the fields carry
        ' those values despite their names.
        SelectStr = "SELECT ConvDelGiftCert.TIMESTAMP as TIMESTAMP, ConvDelGiftCert.Emp_ID As Emp_ID, Employee.Name As Fname,  ConvDelGiftCert.Client_ID as Client_ID, Client.Fname as LName, ConvDelGiftCert.SerialNum as SerialNum,ConvDelGiftcert.Amount As Amount  FROM ConvDelGiftCert INNER JOIN Employee ON Employee.EMP_ID = ConvDelGiftCert.EMP_ID INNER JOIN Client ON ConvDelGiftCert.Client_ID = Client.CLIENT_ID "
        SelectStr = SelectStr & "WHERE "
        SelectStr = SelectStr & "ConvDelGiftCert.TIMESTAMP >= '" + Format(Me.StartDate.Value, DBDateFormat) + "' "
        SelectStr = SelectStr & "AND ConvDelGiftCert.TIMESTAMP <= '" + Format(Me.EndDate.Value.AddDays(1), "MM/dd/yyyy") + "' "
        SelectStr = SelectStr & "ORDER BY ConvDelGiftCert.TIMESTAMP "

        DeltxnAdapter.SelectCommand.CommandText = SelectStr
        ' The table name routes these rows into DeletedGiftCerts on the shared adapter.
        DeltxnAdapter.Fill(SolvaRex, "DeletedGiftCerts")
        For Each GiftRow In SolvaRex.DeletedGiftCerts.Rows
            ' Name becomes the employee name, a space and the client first name, following the
            ' aliases above.
            GiftRow.Name = GiftRow.Fname + " " + GiftRow.Lname
        Next
        DelGiftRepo.DataSource.Recordset = SolvaRex.DeletedGiftCerts
        ShowReport(DelGiftRepo)
    End Sub

    'When end user select Cash Drawer Log
    Public Sub LoadCashDrawerReport()
        ' Lists cash drawer entries in the range with net amounts and a text label for each code.
        If ReportCode = 0 AndAlso (Not (AppointmentUtilities.CheckScreenAccess(My.Resources.SalesReportAccess, Nothing))) Then
            Me.Close()
            Exit Sub

        End If
        Dim SelectStr As String = ""
        Dim CashRow As SolvaRexDataSet.CashDrawerRow

        ReportCode = 38
        If Not _isLoaded Then
            StartDate.Value = Today
            EndDate.Value = Today
        End If

        DatePanel.Enabled = True
        _activeReport = CashDrawerRepo

        SortButton0.Text = ""   'no sorting button needed
        SortButton0.Visible = False

        SortButton1.Text = ""       'no sorting button needed
        SortButton1.Visible = False

        SortButton2.Text = ""       'no sorting button needed
        SortButton2.Visible = False
        SortGroupBox.Visible = False

        _sortKey0 = My.Resources.FirstVisit
        _sortKey1 = ""
        _filterText = ""
        SolvaRex.Clear()
        ' The LEFT JOIN keeps drawer entries that have no client.
        SelectStr = "SELECT ConvCashDrawer.TIMESTAMP As TIMESTAMP,ConvCashDrawer.CODE As Code,ConvCashDrawer.AMOUNTIN AS AmountIn, ConvCashDrawer.AMOUNTOUT AS AmountOut, (ConvCashDrawer.AMOUNTIN - ConvCashDrawer.AMOUNTOUT) AS Amount, Client.Fname As Fname, ConvCashDrawer.Client_ID As Client_ID FROM ConvCashDrawer LEFT JOIN Client ON ConvCashDrawer.Client_ID = Client.CLIENT_ID "
        SelectStr = SelectStr & "WHERE "
        SelectStr = SelectStr & "ConvCashDrawer.TIMESTAMP >= '" & Format(Me.StartDate.Value, DBDateFormat) & "' "
        SelectStr = SelectStr & "AND ConvCashDrawer.TIMESTAMP <= '" & Format(Me.EndDate.Value.AddDays(1), "MM/dd/yyyy") & "' "
        SelectStr = SelectStr & "ORDER BY ConvCashDrawer.TIMESTAMP"
        CashAdapter.SelectCommand.CommandText = SelectStr
        CashAdapter.Fill(SolvaRex)
        For Each CashRow In SolvaRex.CashDrawer.Rows
            ' Nulls become 0 before Amount is recomputed, because the SQL difference is null when
            ' either side is null. AmountIn 50 with a null AmountOut gives 50 here.
            If CashRow.IsAmountOutNull Then CashRow.AmountOut = 0
            If CashRow.IsAmountInNull Then CashRow.AmountIn = 0
            CashRow.Amount = CashRow.AmountIn - CashRow.AmountOut

            ' Codes 0 to 6 each have their own resource text, and any other code gets the
            ' Cashdr6675 text.
            Select Case CashRow.Code
                Case 0
                    CashRow.CodeName = My.Resources.ClSalPay
                Case 1
                    CashRow.CodeName = My.Resources.AdjTips
                Case 2
                    CashRow.CodeName = My.Resources.NewGiCert
                Case 3
                    CashRow.CodeName = My.Resources.GiScert
                Case 4
                    CashRow.CodeName = My.Resources.DayBal4561
                Case 5
                    CashRow.CodeName = My.Resources.TillOpen
                Case 6
                    ' Code 6 appends the client's contact from GetClientContact(Client_ID, False),
                    ' followed by the closing ") ".
                    CashRow.CodeName = My.Resources.GiftCert6647 & AppointmentUtilities.GetClientContact(CashRow.Client_ID, False) & ") "
                Case Else
                    CashRow.CodeName = My.Resources.Cashdr6675
            End Select
        Next
        CashDrawerRepo.DataSource.Recordset = SolvaRex.CashDrawer
        ShowReport(CashDrawerRepo)
    End Sub

    Public Sub LoadCanceledTxnReport()
        ' Lists canceled transactions in the range from CancelLog joined to transactions and
        ' accounts.
        If ReportCode = 0 AndAlso (Not (AppointmentUtilities.CheckScreenAccess(My.Resources.SalesReportAccess, Nothing))) Then
            Me.Close()
            Exit Sub
        End If

        Dim SaleReport As C1.C1Report.C1Report
        Dim SelectStr As String = ""
        ReportCode = 31
        If Not _isLoaded Then
            StartDate.Value = Today
            EndDate.Value = Today
        End If

        DatePanel.Enabled = True
        _activeReport = CanceledTxnReport
        SaleReport = New C1.C1Report.C1Report
        SaleReport.CopyFrom(CanceledTxnReport)

        SortButton0.Text = ""   'no sorting button needed
        SortButton0.Visible = False

        SortButton1.Text = ""       'no sorting button needed
        SortButton1.Visible = False

        SortButton2.Text = ""       'no sorting button needed
        SortButton2.Visible = False


        SortGroupBox.Visible = False

        ' Unlike the other sales loaders, _sortKey0 is left empty here.
        _sortKey0 = ""
        _sortKey1 = ""
        _filterText = ""
        SolvaRex.Clear()
        SelectStr = "SELECT A.CANCELNUM AS CANCELNUM, A.CLIENTID AS CLIENTID, A.DAYNUMBER AS DAYNUMBER, A.ISSALE AS ISSALE, A.TXNID…, A.SERIALNUM AS SERIALNUM, A.COMMESSAGE AS COMMESSAGE, Account.Serial_Num AS Account_Serial_Num, "
        ' A zero TOTALCHARGED is replaced by the sum of the transaction's line COST. Lines in
        ' group 14 are used when CARDNUM matches the pattern, and group 15 otherwise. Lines of
        ' cost 20 and 5 in the chosen group give 25.
        SelectStr = SelectStr & "CASE WHEN A.TOTALCHARGED = 0  THEN "
        SelectStr = SelectStr & "(SELECT(CASE WHEN A.CARDNUM Like 'C F%' THEN(SELECT SUM(CONV_MF_TxnLine_CONV.COST) AS QTY FROM CONV_MF_TxnLine_CONV WHERE TxnID = A.TxnID AND GRP = 14 GROUP BY TxnID, GRP)"
        SelectStr = SelectStr & "ELSE(SELECT SUM(CONV_MF_TxnLine_CONV.COST) AS QTY FROM CONV_MF_TxnLine_CONV WHERE TxnID = A.TxnID AND GRP = 15 GROUP BY TxnID, GRP) END) From Account WHERE CLienID = 1) ELSE A.TOTALCHARGED END AS TOTALCHARGED "
        SelectStr = SelectStr & ", A.TIMESTAMP AS TIMESTAMP "
        SelectStr = SelectStr & "FROM (Account INNER JOIN (CancelLog LEFT JOIN CONV_MF_Txn_CONV ON CancelLog.TXNID = CONV_MF_Txn_CONV.TxnID) AS A ON Account.SERIAL_NUM = A.Account_Serial_Num) "
        SelectStr = SelectStr & "WHERE "
        SelectStr = SelectStr & "A.TIMESTAMP >= '" & Format(Me.StartDate.Value, DBDateFormat) & "' "
        SelectStr = SelectStr & "AND A.TIMESTAMP <= '" & Format(Me.EndDate.Value.AddDays(1), "MM/dd/yyyy") & "' "
        SelectStr = SelectStr & "ORDER BY A.TIMESTAMP "

        ' Rows are bound from SolvaRex.CancelLog, so the adapter must map its result into that
        ' table.
        CancelTxnDataAdapter.SelectCommand.CommandText = SelectStr
        CancelTxnDataAdapter.Fill(SolvaRex)
        SaleReport.DataSource.Recordset = SolvaRex.CancelLog
        ShowReport(SaleReport)
    End Sub

End Class
End Namespace
