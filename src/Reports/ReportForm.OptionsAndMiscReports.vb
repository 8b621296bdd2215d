' Loads option-driven reports (appointments for one client, booth rental, bonus points, vendors)
' and handles the form's buttons and option toggles. Each loader sets _activeReport and ReportCode
' and, only while _isLoaded is false, fills the client combo box and resets the dates. It then
' builds a SELECT string from constants, the date range and an optional client ID, fills a table
' in SolvaRex, binds it to the report's Recordset and calls ShowReport. RunSelectedReport re-runs
' whichever loader ReportCode names, so each loader's ReportCode must match its Case there for the
' Run button to repeat it. Export and email work on _activeReport.
Namespace Reports
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists appointments for the chosen client between StartDate and EndDate; with no client
    ''' chosen it shows the report without loading any rows.
    ''' </summary>
    Public Sub LoadInvoiceSoldReport()

        ' The access check runs only when no report has been loaded yet (ReportCode 0); later
        ' calls, such as those from the Run button, find ReportCode nonzero and skip it.
        If ReportCode = 0 Then
            If Not Utilities.AppointmentUtilities.CheckScreenAccess(f83486, Nothing) Then
                Me.Close()
                Exit Sub
            End If
        End If

        ' _hasDateFilter blocks a second call while this one runs: it is set here and cleared on
        ' both exit paths below.
        If _hasDateFilter Then Exit Sub
        _hasDateFilter = True

        _activeReport = InvSoldReport

        ReportCode = 22
        Dim str As String

        ' Done only on first load, so the dates and client picked by the user survive each rerun.
        If Not _isLoaded Then
            StartDate.Value = Today
            EndDate.Value = Today
            SortGroupBox.Visible = False
            EndDate.Visible = True
            Label2.Text = f17596

            combolabel.Text = f77070
            ' Item 0 is the placeholder entry; SelectedIndex 0 means no client is chosen, and
            ' client names start at index 1.
            ComboBox1.Items.Add(f115414)

            ClientNamedapter.Fill(SolvaRex2)

            For Each sr As Global.SolvaRex.SolvaRexDataSet.ClientRow In SolvaRex2.Client.Rows

                ComboBox1.Items.Add(sr.FullName)
            Next

            CustPanel.Visible = True
            ComboBox1.SelectedIndex = 0
        End If

        DatePanel.Enabled = True

        str = ""

        SortButton0.Text = f104196
        SortButton1.Text = f57742
        SortButton2.Text = f104716
        SortButton2.Visible = True

        _sortKey0 = f104262
        _sortKey1 = f104282
        _filterText = ""

        str = f104752

        str &= f115422
        str &= f78612 & Format(StartDate.Value, f24666) & f58678
        ' The upper bound is the day after EndDate, so picking the same day for start and end
        ' still spans that whole day.
        str &= f78662 & Format(EndDate.Value.AddDays(1), f24666) & f60514

        ' Clearing every table here means the index-0 branch below shows the report with no
        ' freshly loaded rows.
        SolvaRex.Clear()

        If ComboBox1.SelectedIndex > 0 Then

            Dim sr() As Global.SolvaRex.SolvaRexDataSet.ClientRow
            ' The client is found by matching the combo text against FullName after a Replace and
            ' wrapping in the same constant; if two clients share a FullName, the first match
            ' supplies Client_ID.
            sr = SolvaRex2.Client.Select(f115072 & ComboBox1.Text.Replace(f26240, f27406) & f26240)
            str &= f115486 & sr(0).Client_ID & f28346
        Else
            ShowReport(SpecificClientAppt)
            _hasDateFilter = False
            Exit Sub
        End If

        str &= f115540

        ' This overwrites the shared AppointmentAdapter's command text, so any later Fill through
        ' that adapter runs this query until it is reset.
        AppointmentAdapter.SelectCommand.CommandText = str

        AppointmentAdapter.Fill(SolvaRex)
        SpecificClientAppt.DataSource.Recordset = SolvaRex.ApptEmail

        ShowReport(SpecificClientAppt)
        _hasDateFilter = False

    End Sub

    ''' <summary>
    ''' Shows booth-rental records for a date range, optionally for one client, with each row's
    ''' client name looked up from SolvaRex2.Client.
    ''' </summary>
    Public Sub LoadBoothRentalReport()

        If ReportCode = 0 Then
            If Not Utilities.AppointmentUtilities.CheckScreenAccess(f83486, Nothing) Then
                Me.Close()
                Exit Sub
            End If
        End If

        _activeReport = BoothRentalReport
        ReportCode = 39

        If Not _isLoaded Then
            StartDate.Value = Today
            EndDate.Value = Today
            SortGroupBox.Visible = False

            combolabel.Text = f115600
            ComboBox1.Items.Add(f115648)

            ' Merge adds the client rows to SolvaRex2 rather than replacing its contents.
            SolvaRex2.Merge(DataAccess.DatabaseHelper.FillPbDataSet(f115694, f1960))

            For Each sr As Global.SolvaRex.SolvaRexDataSet.ClientRow In SolvaRex2.Client.Rows
                ' A blank first name gives just the trimmed last name; otherwise the trimmed first
                ' name, separator constant and trimmed last name are joined.
                If sr.Fname.Length = 0 Then
                    sr.FullName = sr.Lname.Trim()
                Else
                    sr.FullName = sr.Fname.Trim() & f23544 & sr.Lname.Trim()
                End If
            Next

            ' Client rows are added in table order after the placeholder, matching the FullName
            ' values computed just above.
            For Each sr As Global.SolvaRex.SolvaRexDataSet.ClientRow In SolvaRex2.Client.Rows

                ComboBox1.Items.Add(sr.FullName)
            Next

            CustPanel.Visible = True
            ComboBox1.SelectedIndex = 0
        End If

        DatePanel.Enabled = True

        SortGroupBox.Visible = False
        SortButton0.Text = f21406
        SortButton1.Text = f111618
        SortButton2.Text = f17904
        SortButton2.Visible = True

        _sortKey0 = f21406
        _sortKey1 = f111626
        _filterText = f17904

        Dim str As String = ""

        str = f115852

        str &= f116146

        str &= f116312

        str &= f116378 & Format(StartDate.Value, f24666) & f58678
        str &= f116430 & Format(EndDate.Value.AddDays(1), f24666) & f60514
        If ComboBox1.SelectedIndex > 0 Then

            Dim sr() As Global.SolvaRex.SolvaRexDataSet.ClientRow
            sr = SolvaRex2.Client.Select(f115072 & ComboBox1.Text.Replace(f26240, f27406) & f26240)
            ' Unlike the other loaders, an unmatched name adds no client condition, so the report
            ' then covers every client.
            If sr.Length > 0 Then str &= f116482 & sr(0).Client_ID & f28346
        End If

        str &= f116538

        ' A fresh adapter on OleDbConnection1 is built per run; the CommandText line below sets it
        ' to the same string the constructor already received.
        Dim Adapter As New OleDb.OleDbDataAdapter(str, OleDbConnection1)

        Adapter.SelectCommand.CommandText = str
        ' Clearing first keeps reruns from piling rows onto those already in CashDrawer, since
        ' Fill adds to the existing table.
        SolvaRex.CashDrawer.Clear()

        Adapter.Fill(SolvaRex, f49744)
        ' Each booth-rental row needs a matching Client_ID in SolvaRex2.Client, which is filled
        ' only during first-time setup. cr(0) fails when there is no match.
        For Each srow As Global.SolvaRex.SolvaRexDataSet.CashDrawerRow In SolvaRex.CashDrawer.Rows
            Dim cr() As Global.SolvaRex.SolvaRexDataSet.ClientRow
            cr = SolvaRex2.Client.Select(f64876 & srow.Client_ID)
            srow.ClientName = cr(0).FullName
        Next
        ' ClientName is filled in memory after the Fill, so the report reads names set by the loop
        ' rather than by the query.
        BoothRentalReport.DataSource.Recordset = SolvaRex.CashDrawer

        ShowReport(BoothRentalReport)

    End Sub

    ''' <summary>
    ''' Shows loyalty-point adjustments for a date range, optionally for one client, with a display
    ''' name built per row.
    ''' </summary>
    Public Sub LoadBonusPointsReport()

        If ReportCode = 0 Then
            If Not Utilities.AppointmentUtilities.CheckScreenAccess(f83486, Nothing) Then
                Me.Close()
                Exit Sub
            End If
        End If

        _activeReport = BonusPointsReport
        ReportCode = 40

        If Not _isLoaded Then
            StartDate.Value = Today
            EndDate.Value = Today
            SortGroupBox.Visible = False

            combolabel.Text = f77070
            ComboBox1.Items.Add(f43014)

            ClientNamedapter.Fill(SolvaRex2)

            For Each sr As Global.SolvaRex.SolvaRexDataSet.ClientRow In SolvaRex2.Client.Rows

                ComboBox1.Items.Add(sr.FullName)
            Next

            CustPanel.Visible = True
            ComboBox1.SelectedIndex = 0
        End If

        DatePanel.Enabled = True

        SortGroupBox.Visible = False
        SortButton0.Text = f21406
        SortButton1.Text = f111618
        SortButton2.Text = f17904
        SortButton2.Visible = True

        _sortKey0 = f21406
        _sortKey1 = f111626
        _filterText = f17904

        Dim str As String = ""

        str = f116644

        str &= f116900

        str &= f117078

        str &= f117098 & Format(StartDate.Value, f24666) & f58678
        str &= f117158 & Format(EndDate.Value.AddDays(1), f24666) & f60514
        If ComboBox1.SelectedIndex > 0 Then

            Dim sr() As Global.SolvaRex.SolvaRexDataSet.ClientRow
            sr = SolvaRex2.Client.Select(f115072 & ComboBox1.Text.Replace(f26240, f27406) & f26240)
            ' Here the client ID is taken from the first matching row without a length check, as
            ' in the invoice-sold loader.
            str &= f117218 & sr(0).Client_ID & f28346
        End If

        str &= f117268

        Dim Adapter As New OleDb.OleDbDataAdapter(str, OleDbConnection1)

        Adapter.SelectCommand.CommandText = str
        ' Cleared before Fill so a rerun replaces rather than appends the previous adjustments.
        SolvaRex.LoyaltyPointAdj.Clear()

        Adapter.Fill(SolvaRex, f994)
        For Each srow As Global.SolvaRex.SolvaRexDataSet.LoyaltyPointAdjRow In SolvaRex.LoyaltyPointAdj.Rows
            ' Names are joined without trimming, unlike the booth-rental loader, so stored padding
            ' carries into the report.
            srow.Name = srow.fname & f23544 & srow.lname

        Next
        BonusPointsReport.DataSource.Recordset = SolvaRex.LoyaltyPointAdj

        ShowReport(BonusPointsReport)

    End Sub

    ''' <summary>
    ''' Re-runs the report recorded in ReportCode with the current dates and options; a code with no
    ''' Case does nothing beyond the cursor change.
    ''' </summary>
    Private Sub RunSelectedReport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The wait cursor is reset at the end only when the chosen loader returns normally.
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Select Case ReportCode
            Case 1 : ShowGiftCardCertQuery()
            Case 2 : ShowRetailReport()
            Case 3 : LoadClientReport()
            Case 4 : LoadServiceReport()
            Case 5 : LoadInvSoldReport()
            Case 6 : LoadEmpSalesReport()
            Case 7 : RunClientHistoryReport(0)
            Case 8 : LoadClientLabReport()
            ' "Case Is = 9" matches the same single value as "Case 9".
            Case Is = 9 : LoadDailySalesReport()
            Case 10 : LoadAppointmentReport(False)
            Case 11 : LoadApptCallList()
            Case 12 : ShowInventoryOrders()
            Case 13 : LoadApptSchedule()
            Case 14 : LoadCommissionReport()
            Case 15 : LoadDailyCashReport("")
            Case 16 : ShowGiftCardPurchases()
            Case 17 : LoadGiftCardHistory()
            Case 18 : ShowGiftCardUsage()
            Case 19 : LoadLoyaltyPointsReport()
            Case 20 : LoadDeletedApptReport()
            Case 21 : LoadDeletedSalesReport()
            Case 22 : LoadInvoiceSoldReport()
            Case 23 : LoadClientQuickList2()
            Case 24 : LoadDailyTotals()
            Case 25 : LoadFacilityReport()
            Case 26 : LoadStandingApptReport()
            Case 27 : ShowPurchaseOrders()
            Case 28 : ShowClientReferrals()
            Case 29 : ShowEmployeeClientReferrals()
            Case 30 : LoadClientEmailReport()
            Case 31 : LoadCanceledTxnReport()
            Case 32 : LoadBackBarReport()
            Case 33 : ShowPrePaySales()
            Case 34 : ShowPrePayAccount()
            Case 35 : ShowPrePayActivity()
            Case 36 : LoadSalesSummaryReport()
            Case 37 : LoadDeletedGiftReport()
            Case 38 : LoadCashDrawerReport()
            Case 39 : LoadBoothRentalReport()
            Case 40 : LoadBonusPointsReport()
            Case 41 : RunClientServedReport("")
            Case 42 : LoadInvSoldTaxReport()
            ' Codes 43 and 44 reach the same loader, choosing the active-only or the full vendor
            ' list.
            Case 43 : LoadVendorReport(True)
            Case 44 : LoadVendorReport(False)
            Case 45 : LoadMakeAppointmentReport()
            Case 46 : LoadMultiDayCashReport("")
            Case 47 : LoadClientHistory(0)
            Case 48 : LoadEmployeeStanding()
            Case 49 : LoadCommissionReportWithBooth()
            Case 50 : ShowBestMoverReport()
            Case 51 : LoadClientQuickList()
            Case 52 : LoadEmployeeSchedule()
        End Select

        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' With the since option the end date is unused, so its picker is disabled and the label text
    ''' switches.
    ''' </summary>
    Private Sub OnSinceCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSince.CheckedChanged
        If rbSince.Checked Then
            EndDate.Enabled = False
            Label2.Text = f117396
        Else
            EndDate.Enabled = True
            Label2.Text = f37160
        End If

    End Sub

    ''' <summary>
    ''' Birth-date mode gives both pickers the same custom format; leaving it restores the long
    ''' format and empties CustomFormat.
    ''' </summary>
    Private Sub OnBirthDateCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBirthDate.CheckedChanged

        If rbBirthDate.Checked Then
            StartDate.Format = DateTimePickerFormat.Custom
            StartDate.CustomFormat = f117424
            EndDate.Format = DateTimePickerFormat.Custom
            EndDate.CustomFormat = f117424
        Else
            StartDate.Format = DateTimePickerFormat.Long
            StartDate.CustomFormat = ""
            EndDate.Format = DateTimePickerFormat.Long
            EndDate.CustomFormat = ""
        End If
    End Sub

    ''' <summary>
    ''' Listing all clients ignores dates, so the date panel is disabled while that option is
    ''' checked.
    ''' </summary>
    Private Sub OnAllClientsCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAllClients.CheckedChanged

        If rbAllClients.Checked Then
            DatePanel.Enabled = False
        Else
            DatePanel.Enabled = True
        End If

    End Sub

    Private Sub PrintPreviewClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Prints whatever document the preview pane currently holds, i.e. the last report passed
        ' to ShowReport.
        C1PrintPreview1.PreviewPane.Print()
    End Sub

    Private Sub rbQVal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbQVal.CheckedChanged

    End Sub

    Private Sub ExportReportClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Exports the current report to a file and can then open an email window with that file
        ' attached by path.
        Dim d As New ReportExport.ExportOptionsForm

        d.OutputFileName = _activeReport.ReportName
        ' TopMost is dropped so this form does not stay above the export and email dialogs; it is
        ' not restored here.
        TopMost = False
        If d.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            Dim cr As New C1.C1Report.C1Report

            ' Rendering works on a copy with DoEvents off, so the report on screen is left as it
            ' is.
            cr.CopyFrom(_activeReport)
            cr.DoEvents = False
            cr.RenderToFile(d.OutputFileName, d.ExportFormat)

            ' In email-only mode the rendered file's path is handed to the email form as
            ' PendingId, and the subject and message body are taken from the report name.
            If d.EmailOnly Then
                Dim email As New Dialogs6.EmailSenderForm
                email.LockRecipient = True
                email.Text = f117442
                email.PendingId = d.OutputFileName
                email.tbSubject.Text = _activeReport.ReportName
                email.tbMessage.Text = f117480 & _activeReport.ReportName & f117502
                email.IsReply = True
                email.ShowDialog()

            End If

            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Lists vendors with no date filter; by default only active vendors, with a different query
    ''' and caption for the full list.
    ''' </summary>
    Public Sub LoadVendorReport(Optional ByVal pActiveVendorsOnly As Boolean = True)

        ' The initial strings belong to the full list; they are replaced in the branch below when
        ' only active vendors are wanted.
        Dim str As String = f117508
        Dim str2 As String = f117632
        If pActiveVendorsOnly Then
            ReportCode = 43
            str = f117664
            str2 = f117768
        Else
            ReportCode = 44
        End If


        _activeReport = VendorReport

        DatePanel.Enabled = False

        SortGroupBox.Visible = False

        SortButton0.Text = f21406
        SortButton1.Text = f111618
        SortButton2.Text = f17904
        SortButton2.Visible = True

        _sortKey0 = f21406
        _sortKey1 = f111626
        _filterText = f17904

        Dim Adapter As New OleDb.OleDbDataAdapter(str, OleDbConnection1)

        SolvaRex.Vendor.Clear()

        Adapter.Fill(SolvaRex, f61488)

        VendorReport.DataSource.Recordset = SolvaRex.Vendor
        ' str2 becomes the text of a report field, so the printed caption states which list was
        ' chosen.
        VendorReport.Fields(f65826).Text = str2
        ShowReport(VendorReport)

    End Sub

    Private Sub CloseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unchecks every service, then re-checks the first row through column f8688, leaving exactly
    ''' one row checked.
    ''' </summary>
    Private Sub ResetServiceChecks(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClrChkBtn.Click
        For Each dbRow As fa.ControlDataModel.ServiceRow In ControlData.CheckedServiceList.Rows
            dbRow.Checked = False
        Next

        ControlData.CheckedServiceList.Rows(0)(f8688) = True
    End Sub

    Private Sub UpdateLabelsForSource(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEmpfromSales.CheckedChanged
        ' While _employeeListLoaded is set the labels are left as they are.
        If _employeeListLoaded Then Exit Sub
        If cbEmpfromSales.Checked Then
            combolabel.Text = f117802
            ' Only item 0, the placeholder, is renamed, so the combo box must already hold at
            ' least one item.
            ComboBox1.Items(0) = f117862
        Else
            combolabel.Text = f63896
            ComboBox1.Items(0) = f63950
        End If
    End Sub

    Private Sub rbFirstIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFirstIn.CheckedChanged

    End Sub

    Private Sub OnKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbStanding.KeyPress
        ' Setting Handled to the helper's result means a True return discards the key before it
        ' reaches tbStanding.
        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(CStr(e.KeyChar), Me, sender, False)

    End Sub

End Class
End Namespace
