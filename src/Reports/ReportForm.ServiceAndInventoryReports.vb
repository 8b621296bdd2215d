' Builds and shows several reports on the shared report form: client history, facility, gift card
' history, service, inventory sold and inventory sold tax. Most Load methods follow the same
' order. They check screen access while ReportCode is 0 and close the form if access is refused.
' They then set ReportCode and _activeReport and set up the sort buttons and panels. On first load
' only, they fill the combo box and default dates. Finally they clear SolvaRex, build SQL from
' resource fragments plus date and selection filters, fill adapters, bind the result tables to the
' report's DataSource.Recordset and call ShowReport. SolvaRex2 holds the combo lookup rows, and a
' chosen name is mapped back to its ID by matching it in SolvaRex2.
Imports Localization
Imports SolvaRex

Namespace Reports
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Combines client rows, transaction lines, package lines and prepay entries into the "Txn"
    ''' subreport, and appointment rows into the "ApptFuture" subreport. A positive Clientid
    ''' preselects that client in the combo on first load; 0 leaves the first entry selected.
    ''' </summary>
    Public Sub LoadClientHistory(Optional ByVal Clientid As Integer = 0)
        'Create Client History Report
        Dim clSQL, txnSQL, apptSQL As String
        Dim mtxn As SolvaRexDataSet
        Dim dr As SolvaRexDataSet
        Dim crow As SolvaRexDataSet.ClientRow
        Dim crows As SolvaRexDataSet.ClientRow()
        Dim frows As SolvaRexDataSet.ClientRow()
        Dim tlrow As SolvaRexDataSet.TxnRow
        Dim tlrows As SolvaRexDataSet.TxnRow()
        Dim nlrow As SolvaRexDataSet.TransactionLineRow
        Dim slrow As SolvaRexDataSet.TransactionLineRow
        Dim txnrow As SolvaRexDataSet.TransactionLineRow
        Dim txnrows As SolvaRexDataSet.TransactionLineRow()
        Dim txnnewrow As SolvaRexDataSet.TransactionLineRow
        Dim prepayRow As SolvaRexDataSet.PrePayTransactionsRow
        ' Access is checked only while ReportCode is 0. This method sets ReportCode to a nonzero
        ' value, so later rebuilds on the same form skip the check.
        If ReportCode = 0 AndAlso ReportCode = 0 AndAlso Not Utilities.AppointmentUtilities.CheckScreenAccess("Client_History", Nothing) Then
            Me.Close()
            Return
        End If
        ReportCode = 47
        _activeReport = ClientHistory
        SortButton0.Text = ResourceStrings.GetString(57742)
        SortButton1.Text = ""
        SortButton1.Visible = False
        SortButton2.Text = ""
        SortButton2.Visible = False
        CustPanel.Visible = True
        DatePanel.Enabled = True
        _sortKey0 = ResourceStrings.GetString(64160)
        _sortKey1 = ""
        _filterText = ""
        cbfuture.Visible = True
        cbHistory.Visible = True
        cbNotesonly.Visible = True
        Top7Panel.Visible = True
        ' Reparenting the panel to the form and calling BringToFront keeps it at Top 47 above the
        ' other panels, whatever container it started in.
        Top7Panel.Parent = Me
        Top7Panel.Top = 47
        Top7Panel.BringToFront()
        ' Runs once per form so user choices survive a rebuild; repeating the Items.Add calls
        ' would also duplicate every combo entry.
        If _isLoaded = False Then
            EndDate.Visible = True
            Label3.Visible = True
            Label3.Text = "End Date:"
            Label7.Text = "Client history report for all clients"
            Label2.Text = "Client:"
            combolabel.Text = "Sort Clients By:"
            ' Later code treats SelectedIndex 0 (and -1) as all clients, and any index above 0 as
            ' a client name to look up in SolvaRex2.
            ComboBox1.Items.Add(ResourceStrings.GetString(77102))
            ClientNamedapter.Fill(SolvaRex2)
            For Each crow In SolvaRex2.Client.Rows
                ComboBox1.Items.Add(crow.FullName)
            Next
            If Clientid > 0 Then
                ' If no row has this ID, no index is set and the report runs for all clients. If
                ' FindStringExact finds no match, it returns -1, which fails the same > 0 tests.
                crows = SolvaRex2.Client.Select("Client_ID = " & Clientid)
                If crows.Length > 0 Then
                    ComboBox1.SelectedIndex = ComboBox1.FindStringExact(crows(0).FullName)
                End If
            Else
                ComboBox1.SelectedIndex = 0
            End If
            ClientHistory = ClientHistoryLastIn
            ' Defaults to the first day of the current month, built from the current year and
            ' month.
            StartDate.Value = New Date(Today.Year, Today.Month, 1)
            EndDate.Value = Today
        End If
        ' Clearing first stops rows from an earlier run from mixing with the fills below.
        SolvaRex.Clear()
        'Get Clients
        clSQL = ResourceStrings.GetString(81866)
        clSQL &= ResourceStrings.GetString(77376)
        txnSQL = ResourceStrings.GetString(77622)
        txnSQL &= ResourceStrings.GetString(77672)
        clSQL &= ResourceStrings.GetString(77800)
        txnSQL &= ResourceStrings.GetString(77800)
        apptSQL = "Select * From Appointment where "
        apptSQL &= ResourceStrings.GetString(78070)
        apptSQL &= ResourceStrings.GetString(78596)
        apptSQL = apptSQL & ResourceStrings.GetString(78612) & Format(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58678)
        ' The end bound is the day after EndDate, so for an EndDate on the 10th the formatted
        ' value is the 11th.
        apptSQL = apptSQL & ResourceStrings.GetString(78662) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
        apptSQL = apptSQL & ResourceStrings.GetString(82128) & Format(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58678)
        apptSQL = apptSQL & ResourceStrings.GetString(82178) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
        apptSQL &= ResourceStrings.GetString(78712)
        apptSQL &= ResourceStrings.GetString(23544)
        ' Single-client branch: the combo text is turned back into Client_ID and appended to the
        ' client and transaction queries. apptSQL ends with a clause that takes the ID, which is
        ' concatenated directly at the next fill.
        If ComboBox1.SelectedIndex > 0 Then
            apptSQL &= "and Appointment_ClientID = "
            ' Doubling apostrophes keeps a name that contains one from ending the DataTable filter
            ' string early.
            frows = SolvaRex2.Client.Select("FullName like '" & ComboBox1.Text.Replace("'", "''") & "'")
            clSQL = clSQL & ResourceStrings.GetString(78778) & frows(0).Client_ID & ResourceStrings.GetString(23544)
            txnSQL = txnSQL & ResourceStrings.GetString(78778) & frows(0).Client_ID & ResourceStrings.GetString(23544)

            ' The appointment query runs through ClientAdapter, so its rows land in
            ' SolvaRex.Client.
            ClientAdapter.SelectCommand.CommandText = apptSQL & frows(0).Client_ID
            ClientAdapter.Fill(SolvaRex)
            ' With no appointment rows in range, the client's own row is fetched so the report
            ' still has a record to print.
            If SolvaRex.Client.Rows.Count = 0 Then
                ClientAdapter.SelectCommand.CommandText = "Select * From Client where Client_ID = " & frows(0).Client_ID
                ClientAdapter.Fill(SolvaRex)
            End If
        Else
            ' All-clients branch: apptSQL is rebuilt from the start, which leaves out the fragment
            ' appended after the date clauses above and any client ID.
            apptSQL = "Select * From Appointment where "
            apptSQL &= ResourceStrings.GetString(78070)
            apptSQL &= ResourceStrings.GetString(78596)
            apptSQL = apptSQL & ResourceStrings.GetString(78612) & Format(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58678)
            apptSQL = apptSQL & ResourceStrings.GetString(78662) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
            apptSQL = apptSQL & ResourceStrings.GetString(82128) & Format(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58678)
            apptSQL = apptSQL & ResourceStrings.GetString(82178) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
            apptSQL &= ResourceStrings.GetString(78712)

            ' The notes-only option is applied only in this all-clients branch; it keeps
            ' appointments where either notes column is non-empty.
            If cbNotesonly.Checked = True Then
                apptSQL &= " and (Appointment_Notes NOT LIKE '' or appointment_note NOT LIKE '') "
            End If

            ClientAdapter.SelectCommand.CommandText = apptSQL
            ClientAdapter.Fill(SolvaRex)
            ' Here the client and transaction queries are limited by the date range instead of by
            ' a client ID.
            clSQL = ResourceStrings.GetString(82278)
            clSQL &= ResourceStrings.GetString(79194)
            clSQL &= ResourceStrings.GetString(78596)
            clSQL = clSQL & ResourceStrings.GetString(79538) & Format(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58678)
            clSQL = clSQL & ResourceStrings.GetString(79578) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
            txnSQL = ResourceStrings.GetString(79618)
            txnSQL &= ResourceStrings.GetString(78596)
            txnSQL = txnSQL & ResourceStrings.GetString(79538) & Format(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58678)
            txnSQL = txnSQL & ResourceStrings.GetString(79578) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
        End If

        'Populate Client History table
        ClientHistoryAdapter.SelectCommand.CommandText = clSQL
        ClientHistoryAdapter.Fill(SolvaRex)
        ' The Client table filled above becomes the main recordset, one report record per client
        ' row.
        ClientHistory.DataSource.Recordset = SolvaRex.Client

        TxnAdapter.SelectCommand.CommandText = txnSQL
        ' Transactions go into a separate dataset. It is emptied and refilled with the final,
        ' sorted TxnLine rows before the subreport reads it.
        mtxn = New SolvaRexDataSet
        TxnAdapter.Fill(mtxn)
        ' Second transaction source: point-usage lines priced at DiscountedPriceWTax, with
        ' PointsUsed fixed at 0 and only rows where espsem = 13. They are ordered by client and
        ' date and merged into mtxn.
        txnSQL = "select txnID, POSItem.DiscountedPriceWTax as Amount, clientid as Client_ID , caldate as TxnDate, 0 as ""PointsUsed"" "
        txnSQL &= " from txnline join pos on txnline.posid = pos.posid join client on client.client_id = pos.payingclient_id join appointment on appointment.appointment_id = txnline.appointmentid join caldate on caldate.caldateid = appointment.appointment_datein join positem on positem.positemid = txnline.PointUsedID"
        txnSQL &= " where espsem = 13"

        If ComboBox1.SelectedIndex > 0 Then

            frows = SolvaRex2.Client.Select("FullName like '" & ComboBox1.Text.Replace("'", "''") & "'")
            txnSQL &= " and Client.Client_ID = " & frows(0).Client_ID
        End If
        txnSQL &= " order by client_ID, caldate"
        dr = DataAccess.DatabaseHelper.FillPbDataSet(txnSQL, "Calc Txn fields")
        ' DataSet.Merge adds the helper's rows into mtxn, matching tables by name.
        mtxn.Merge(CType(dr, DataSet))

        'Populate appointment data
        clSQL = ResourceStrings.GetString(82538)
        clSQL &= ResourceStrings.GetString(82720)
        clSQL &= ResourceStrings.GetString(82872)
        clSQL &= ResourceStrings.GetString(83076)
        clSQL &= ResourceStrings.GetString(78596)
        clSQL &= ResourceStrings.GetString(83242)
        If ComboBox1.SelectedIndex > 0 Then
            frows = SolvaRex2.Client.Select("FullName like '" & ComboBox1.Text.Replace("'", "''") & "'")
            clSQL = clSQL & ResourceStrings.GetString(81434) & frows(0).Client_ID
        End If

        AppointmentAdapter.SelectCommand.CommandText = clSQL
        AppointmentAdapter.Fill(SolvaRex)
        FillEmployeeSymbols()

        ClientHistory.Fields("ApptFuture").Subreport.DataSource.Recordset = SolvaRex.ApptEmail
        ' With no rows, the subreport shows a message with the date range and moves a field to Top
        ' 390. Otherwise the message is blanked and the field sits at Top 30.
        If SolvaRex.ApptEmail.Rows.Count = 0 Then
            ClientHistory.Fields("ApptFuture").Subreport.Fields(ResourceStrings.GetString(81516)).Text = ResourceStrings.GetString(81534) & Format(StartDate.Value, "MM/dd/yyyy") & " - " & Format(EndDate.Value, "MM/dd/yyyy")
            ClientHistory.Fields("ApptFuture").Subreport.Fields(ResourceStrings.GetString(81598)).Top = 390
        Else
            ClientHistory.Fields("ApptFuture").Subreport.Fields(ResourceStrings.GetString(81516)).Text = ""
            ClientHistory.Fields("ApptFuture").Subreport.Fields(ResourceStrings.GetString(81598)).Top = 30
        End If

        ' Each Txn row that passes the resource filter becomes a TxnLine row described as
        ' "Packages". Its Amount comes from PointsUsed, and it has ItemType 0 and no employee.
        tlrows = mtxn.Txn.Select(ResourceStrings.GetString(81678))
        For Each tlrow In tlrows
            nlrow = SolvaRex.TxnLine.NewTxnLineRow()
            nlrow.TxnID = tlrow.TxnID
            nlrow.Amount = tlrow.PointsUsed
            nlrow.EmployeeId = 0
            nlrow.Client_ID = tlrow.Client_ID
            nlrow.TxnDate = tlrow.TxnDate
            nlrow.Description = "Packages"
            nlrow.EmpName = ""
            nlrow.ItemType = 0
            SolvaRex.TxnLine.AddTxnLineRow(nlrow)
        Next

        ' ItemType values above 1 are folded to 1 before the prepay rows are added. Running this
        ' after the prepay loop would also turn their ItemType 99 into 1.
        For Each txnnewrow In SolvaRex.TxnLine
            If txnnewrow.ItemType > 1 Then
                txnnewrow.ItemType = 1
            End If
        Next
        ' Each prepay transaction becomes a zero-amount TxnLine row with ItemType 99, carrying the
        ' facility in EmpName.
        For Each prepayRow In mtxn.PrePayTransactions.Rows
            slrow = SolvaRex.TxnLine.NewTxnLineRow()
            slrow.TxnID = 0
            slrow.Amount = 0
            slrow.EmployeeId = 0
            slrow.Client_ID = prepayRow.Client_ID
            slrow.TxnDate = prepayRow.TxnDate
            slrow.Description = prepayRow.Description
            slrow.EmpName = prepayRow.Facility
            slrow.ItemType = 99
            SolvaRex.TxnLine.AddTxnLineRow(slrow)
        Next

        Dim cnt = 0
        ' Despite its name, TxnID holds the Client_ID of the group being counted.
        Dim TxnID = 0

        'Is Top 7 retail items checked?
        If cbTop7.Checked = True Then

            txnrows = SolvaRex.TxnLine.Select("", ResourceStrings.GetString(83320))
            For Each txnrow In txnrows

                If TxnID <> txnrow.Client_ID Then
                    cnt = 0
                    TxnID = txnrow.Client_ID
                End If
                cnt += 1
                If cnt > 7 Then
                    ' Delete only marks the row; Select below returns current rows, so deleted
                    ' rows are not copied into mtxn.
                    txnrow.Delete()
                End If

            Next

        End If

        mtxn.Clear()
        ' mtxn is refilled with the remaining TxnLine rows in the resource sort order, and that
        ' order is what the subreport prints.
        mtxn.Merge(SolvaRex.TxnLine.Select("", ResourceStrings.GetString(83368)))

        ClientHistory.Fields("Txn").Subreport.DataSource.Recordset = mtxn.TxnLine
        ClientHistory.Fields("ApptIn").Text = "Future Appointments from " & Format(StartDate.Value, "MM/dd/yyyy") & " - " & Format(EndDate.Value, "MM/dd/yyyy")
        ' The checkboxes only hide or show sections; the data behind them is loaded either way.
        ClientHistory.Fields("Appt").Visible = cbfuture.Checked
        ClientHistory.Fields("ApptFuture").Visible = cbfuture.Checked
        ClientHistory.Fields("Txn").Visible = cbHistory.Checked
        ShowReport(ClientHistory)
    End Sub
    ''' <summary>
    ''' Runs a date-bounded query through ClientAdapter into SolvaRex.Client and, when a facility is
    ''' chosen, limits it to that Facility_id. It then calls MergeClientNotes and shows
    ''' FacilityReport. On first load, both dates default to today.
    ''' </summary>
    Public Sub LoadFacilityReport()

        Dim comp As SolvaRexDataSet.FacilityRow
        Dim complist() As SolvaRexDataSet.FacilityRow
        Dim SLX As String

        If ReportCode = 0 AndAlso Not Utilities.AppointmentUtilities.CheckScreenAccess("Facility_Report", Nothing) Then
            Me.Close()
            Return
        End If

        ReportCode = 25
        _activeReport = FacilityReport
        DatePanel.Enabled = True
        If _isLoaded = False Then
            StartDate.Value = Today
            EndDate.Value = Today
            SortGroupBox.Visible = False
            EndDate.Visible = True
            Label2.Text = "Facility: "
            combolabel.Text = "Sort Facility by:"
            ComboBox1.Items.Add(ResourceStrings.GetString(83546))
            ' This changes ClientNamedapter's command text, and the change stays in place for any
            ' later fill through that adapter.
            ClientNamedapter.SelectCommand.CommandText = "Select * from facility"
            ' Naming the "Facility" table sends the rows to SolvaRex2.Facility, which both the
            ' loop below and the later name lookup read.
            ClientNamedapter.Fill(SolvaRex2, "Facility")
            For Each comp In SolvaRex2.Facility.Rows
                ComboBox1.Items.Add(comp.Name)
            Next
            CustPanel.Visible = True
            ComboBox1.SelectedIndex = 0
        End If

        'Get Facility Info
        SolvaRex.Clear()

        SLX = ResourceStrings.GetString(83902)
        SLX &= ResourceStrings.GetString(78070)
        SLX &= ResourceStrings.GetString(78596)
        SLX = SLX & ResourceStrings.GetString(78612) & Format(StartDate.Value, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58678)
        SLX = SLX & ResourceStrings.GetString(78662) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)

        If ComboBox1.SelectedIndex > 0 Then

            ' The chosen facility name is matched back to its ID in SolvaRex2, with apostrophes
            ' doubled for the filter.
            complist = SolvaRex2.Facility.Select("Name like '" & ComboBox1.Text.Replace("'", "''") & "'")
            SLX &= " and Facility_id = " & complist(0).Facility_ID

        End If
        SLX &= " order by Name "
        ClientAdapter.SelectCommand.CommandText = SLX
        ClientAdapter.Fill(SolvaRex)

        MergeClientNotes()

        FacilityReport.DataSource.Recordset = SolvaRex.Client
        ShowReport(FacilityReport)

    End Sub
    ''' <summary>
    ''' Lists active gift certificates with their transactions, and gives each transaction a running
    ''' balance within its certificate. The date panel is disabled, and on first load the combo is
    ''' filled with active clients only.
    ''' </summary>
    Public Sub LoadGiftCardHistory()

        'Create Gift Card History Report
        Dim clbal As Double
        Dim cert As SolvaRexDataSet.ValroLixRow
        Dim mtxn As SolvaRexDataSet
        Dim certid As Integer
        Dim ClientRow As SolvaRexDataSet.ClientRow
        Dim crows() As SolvaRexDataSet.ClientRow
        If ReportCode = 0 AndAlso ReportCode = 0 AndAlso Not Utilities.AppointmentUtilities.CheckScreenAccess("Client_History", Nothing) Then
            Me.Close()
            Return
        End If

        ReportCode = 17
        _activeReport = GiftCardHistory
        SortButton0.Text = ResourceStrings.GetString(57742)
        SortButton1.Text = ""
        SortButton1.Visible = False
        SortButton2.Text = ""
        SortButton2.Visible = False
        CustPanel.Visible = True
        DatePanel.Enabled = False
        _sortKey0 = ResourceStrings.GetString(64160)
        _sortKey1 = ""
        _filterText = ""

        If _isLoaded = False Then
            StartDate.Value = Today.AddMonths(-6)
            EndDate.Value = Today
            combolabel.Text = "Sort Clients By:"
            ComboBox1.Items.Add(ResourceStrings.GetString(77102))
            ClientNamedapter.SelectCommand.CommandText = "Select * From Client where Client_Active = True"
            ClientNamedapter.Fill(SolvaRex2)
            For Each ClientRow In SolvaRex2.Client.Rows
                'Blank out missing names
                If ClientRow.IsLnameNull() Then ClientRow.Lname = ""
                If ClientRow.IsFnameNull() Then ClientRow.Fname = ""
                ClientRow.FullName = ClientRow.Lname & ResourceStrings.GetString(24690) & ClientRow.Fname
                ComboBox1.Items.Add(ClientRow.FullName)
            Next
        End If

        SolvaRex.Clear()

        Dim sql As String = "select Certificate.*, CertPayableFacility.*, Client.* from Certificate join CertPayableFacility on Certificate.Cert_ID = CertPayableFacility.Certificate_ID join Client on Certificate.Cert_client = Client.Client_ID "
        ' Keeps active certificates whose transaction sum is above 0 or that have no transactions.
        ' A certificate whose transactions are +50 and -50 sums to 0 and is left out; one with no
        ' transactions is kept.
        sql &= "where[Cert_IsActive] = true and((select sum([Amount]) From [Transactions] where Transactions.CertID = [Certificate].[Cert_ID] Group By [CertID]) > 0 or IsNull((select sum([Amount]) From [Transactions] where Transactions.CertID = [Certificate].[Cert_ID] Group By [CertID]))) "

        Dim txnsql As String = ResourceStrings.GetString(85304)

        ' A chosen client limits both the certificate query and the transaction query.
        If ComboBox1.SelectedIndex > 0 Then
            crows = SolvaRex2.Client.Select("FullName like '" & ComboBox1.Text.Replace("'", "''") & "'")
            sql &= " And [Cert_client] = " & crows(0).Client_ID & ResourceStrings.GetString(23544)
            txnsql &= "and certificate.cert_client = " & crows(0).Client_ID & ResourceStrings.GetString(23544)
        End If
        sql &= " Order by cert_client, cert_expirationdate"
        ' Ordering by certid, then transactiondate, groups each certificate's rows in date order.
        ' The running-balance loop depends on that order.
        txnsql &= "order by certid, transactiondate"

        'Populate gift certificates
        GiftCertsAdapter.SelectCommand.CommandText = sql
        GiftCertsAdapter.Fill(SolvaRex)

        TransactionsAdapter.SelectCommand.CommandText = txnsql
        mtxn = New SolvaRexDataSet
        TransactionsAdapter.Fill(mtxn)

        'Running balance per certificate
        clbal = 0
        certid = 0
        ' The balance resets to 0 whenever CertID changes. For one certificate with amounts 100,
        ' -30 and -20, the balances are 100, 70 and 50; the next certificate starts again from 0.
        For Each cert In mtxn.Transactions.Rows
            If certid <> cert.CertID Then
                clbal = 0
                certid = cert.CertID
            End If
            clbal = clbal + CType(cert.Amount, Double)
            cert.Balance = clbal

        Next

        GiftCardHistory.DataSource.Recordset = SolvaRex.CertQuery
        ' The main report is bound to CertQuery and the "Txn" subreport to the transactions just
        ' given balances.
        GiftCardHistory.Fields("Txn").Subreport.DataSource.Recordset = mtxn.Transactions
        ShowReport(GiftCardHistory)

    End Sub
    ''' <summary>
    ''' Fills the Service table with ServiceAdapter's existing command and shows it, with no date or
    ''' combo filter.
    ''' </summary>
    Public Sub LoadServiceReport()

        'Create Service Report
        If ReportCode = 0 AndAlso Not Utilities.AppointmentUtilities.CheckScreenAccess("Service_Report", Nothing) Then
            Me.Close()
            Return
        End If

        ReportCode = 4
        ' When the session is queued, ServiceReport is copied from ServiceRpt2 before it is bound
        ' and shown.
        If Session.AppState.IsQueued Then ServiceReport.CopyFrom(ServiceRpt2)
        _activeReport = ServiceReport
        SortButton0.Text = ResourceStrings.GetString(43760)
        SortButton1.Text = ResourceStrings.GetString(2392)
        SortButton2.Text = ""
        _sortKey0 = ResourceStrings.GetString(35762)
        _sortKey1 = ResourceStrings.GetString(2392)
        _filterText = ""
        SortButton2.Visible = False
        SolvaRex.Clear()
        ServiceAdapter.Fill(SolvaRex)
        ServiceReport.DataSource.Recordset = SolvaRex.Service
        ShowReport(ServiceReport)

    End Sub
    ''' <summary>
    ''' Shows sold inventory lines for the date range, filtered by a manufacturer or vendor name
    ''' chosen in the combo. On first load the combo is built from manufacturers, plus vendors that
    ''' match no manufacturer, sorted.
    ''' </summary>
    Public Sub LoadInvSoldReport()

        'Create Inventory sold report
        Dim MFGSQL As String
        Dim mfgData As SolvaRexDataSet
        Dim matches As SolvaRexDataSet.RetailRow()
        Dim mfgRow As SolvaRexDataSet.RetailRow
        Dim vendorRow As SolvaRexDataSet.RetailRow
        Dim vendorData As SolvaRexDataSet
        If ReportCode = 0 AndAlso Not Utilities.AppointmentUtilities.CheckScreenAccess("Vendor_Sales_Report", Nothing) Then
            Me.Close()
            Return
        End If
        _activeReport = InvSoldReport
        ReportCode = 5
        If _isLoaded = False Then
            ' Defaults to the whole current month. The first of next month minus one day gives the
            ' last day, for example the 30th in a 30-day month.
            StartDate.Value = New Date(Today.Year, Today.Month, 1)
            EndDate.Value = StartDate.Value.AddMonths(1).AddDays(-1)
            combolabel.Text = ResourceStrings.GetString(60554)
            ComboBox1.Items.Add(ResourceStrings.GetString(60592))
            mfgData = DataAccess.DatabaseHelper.FillPbDataSet(ResourceStrings.GetString(60636), ResourceStrings.GetString(60702))
            vendorData = DataAccess.DatabaseHelper.FillPbDataSet(ResourceStrings.GetString(60718), ResourceStrings.GetString(60702))
            For Each mfgRow In mfgData.Retail.Rows
                If mfgRow.IsMFGNull() Then mfgRow.MFG = ""
                ' Blank manufacturers are marked deleted. The Select calls below return current
                ' rows only, so these rows never reach the combo.
                If mfgRow.MFG.Trim().Length = 0 Then mfgRow.Delete()
            Next
            'Add vendors that are not listed as manufacturers
            For Each vendorRow In vendorData.Retail.Rows
                If vendorRow.IsVendorNull() Then vendorRow.Vendor = ""
                If vendorRow.Vendor.Trim().Length > 0 Then
                    ' A vendor is added as a new MFG row only when no existing manufacturer row
                    ' matches its name, which keeps names from appearing twice.
                    matches = mfgData.Retail.Select(ResourceStrings.GetString(60790) & vendorRow.Vendor.Replace("'", "''") & "'")
                    If matches.Length = 0 Then
                        mfgRow = mfgData.Retail.NewRetailRow()
                        mfgRow.MFG = vendorRow.Vendor
                        mfgData.Retail.AddRetailRow(mfgRow)
                    End If
                End If
            Next
            vendorData = New SolvaRexDataSet
            ' A fresh dataset receives the rows in the resource sort order, and the combo is
            ' filled in that order.
            vendorData.Merge(mfgData.Retail.Select("", ResourceStrings.GetString(60804)))
            For Each mfgRow In vendorData.Retail.Rows
                ComboBox1.Items.Add(mfgRow.MFG)
            Next
            ComboBox1.SelectedIndex = 0
        End If
        DatePanel.Enabled = True
        SortButton0.Text = ResourceStrings.GetString(37248)
        SortButton1.Text = ResourceStrings.GetString(2392)
        SortButton2.Text = ResourceStrings.GetString(85666)
        SortButton2.Visible = True
        CustPanel.Visible = True
        _sortKey0 = ResourceStrings.GetString(35762)
        _sortKey1 = ResourceStrings.GetString(2392)
        _filterText = ResourceStrings.GetString(41106)
        MFGSQL = ResourceStrings.GetString(85690)
        MFGSQL &= ResourceStrings.GetString(86158)
        MFGSQL &= ResourceStrings.GetString(86282)
        MFGSQL &= ResourceStrings.GetString(86408)
        ' Both bounds lie outside the chosen range. For a range from the 1st to the 30th, the
        ' lower value is the last day of the previous month and the upper value is the 1st of the
        ' next month.
        MFGSQL = MFGSQL & ResourceStrings.GetString(62074) & Format(StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
        MFGSQL = MFGSQL & ResourceStrings.GetString(62110) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(86476)
        MFGSQL &= ResourceStrings.GetString(86532)
        If ComboBox1.SelectedIndex > 0 Then
            ' The chosen name is added twice, each time after a different resource fragment and
            ' closed by the same suffix.
            MFGSQL = MFGSQL & ResourceStrings.GetString(86742) & ComboBox1.Text.Replace("'", "''") & ResourceStrings.GetString(61330)
            MFGSQL = MFGSQL & ResourceStrings.GetString(61340) & ComboBox1.Text.Replace("'", "''") & ResourceStrings.GetString(61330)
        End If
        SolvaRex.Clear()
        InvSoldAdapter.SelectCommand.CommandText = MFGSQL
        InvSoldAdapter.Fill(SolvaRex)
        InvSoldReport.DataSource.Recordset = SolvaRex.TxnLine
        ' The report header shows a resource prefix followed by the trimmed combo text.
        InvSoldReport.Fields(ResourceStrings.GetString(61488)).Text = ResourceStrings.GetString(61504) & ComboBox1.Text.Trim()
        ShowReport(InvSoldReport)
    End Sub
    ''' <summary>
    ''' Shows sold inventory for the date range with no manufacturer filter, and defaults to the
    ''' current month on first load.
    ''' </summary>
    Public Sub LoadInvSoldTaxReport()

        'Create Inventory sold tax report
        Dim MFGSQL As String
        If ReportCode = 0 AndAlso Not Utilities.AppointmentUtilities.CheckScreenAccess("Vendor_Sales_Report", Nothing) Then
            Me.Close()
            Return
        End If
        _activeReport = InvSoldTaxReport
        ReportCode = 42
        If _isLoaded = False Then
            StartDate.Value = New Date(Today.Year, Today.Month, 1)
            EndDate.Value = StartDate.Value.AddMonths(1).AddDays(-1)
        End If

        DatePanel.Enabled = True
        SortButton0.Text = ResourceStrings.GetString(37248)
        SortButton1.Text = ResourceStrings.GetString(2392)
        SortButton2.Text = ""
        SortButton2.Visible = False
        _sortKey0 = ResourceStrings.GetString(35762)
        _sortKey1 = ResourceStrings.GetString(2392)
        _filterText = ""

        'Create Txn Data
        MFGSQL = ResourceStrings.GetString(86806)
        MFGSQL &= ResourceStrings.GetString(87086)
        MFGSQL &= ResourceStrings.GetString(86408)
        ' The lower bound uses a fixed "MM/dd/yyyy" format, while the upper bound uses a resource
        ' format string.
        MFGSQL = MFGSQL & ResourceStrings.GetString(62074) & Format(StartDate.Value.AddDays(-1), "MM/dd/yyyy") & ResourceStrings.GetString(58678)
        MFGSQL = MFGSQL & ResourceStrings.GetString(62110) & Format(EndDate.Value.AddDays(1), ResourceStrings.GetString(34314)) & ResourceStrings.GetString(60514)
        MFGSQL &= ResourceStrings.GetString(87208)
        SolvaRex.Clear()
        InvSoldAdapter.SelectCommand.CommandText = MFGSQL
        InvSoldAdapter.Fill(SolvaRex)

        InvSoldTaxReport.DataSource.Recordset = SolvaRex.TxnLine

        ShowReport(InvSoldTaxReport)
    End Sub
End Class
End Namespace
