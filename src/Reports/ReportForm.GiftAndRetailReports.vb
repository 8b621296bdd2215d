' Builds gift-card, retail, best-mover, inventory-order and purchase-order reports on this form
' and shows them in the print preview. Each public Show method checks screen access when
' ReportCode is still 0, then sets ReportCode, the sort-button captions and the _sortKey0,
' _sortKey1 and _filterText field names. Most of them then clear the shared dataset, build a query
' from resource text and the date pickers, fill it through an adapter and bind the table as the
' template's recordset. Each ends by passing its template to ShowReport, which renders a copy with
' sort groups from ApplySortGroups and caption fields filled in. _isLoaded, set by
' LayoutDatePanel, lets the Show methods skip their one-time setup on later calls.
Imports Session
Imports Utilities
Imports Localization
Imports DataAccess
Imports SolvaRex

Namespace Reports
    Partial Public Class ReportForm
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' If the form closes while AppState is still marked busy, the busy flag is cleared and the
        ''' shared report settings are re-enabled, so they are not left disabled once this form is
        ''' gone; with the flag already clear nothing changes.
        ''' </summary>
        Private Sub HandleFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
            If AppState.IsBusy Then
                AppState.IsBusy = False
                AppState.ReportSettings.Enabled = True
            End If
        End Sub

        ''' <summary>
        ''' Sets the default date range and control layout, then marks the form loaded. Because
        ''' _isLoaded becomes True here, later Show calls skip their own default dates, combo
        ''' filling and panel placement.
        ''' </summary>
        Private Sub LayoutDatePanel(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not ResourceStrings.IsFlagSet(264) Then Exit Sub
            ' The report codes listed here keep whatever dates the pickers already hold; every
            ' other code is reset to the current month.
            If Me.ReportCode <> 7 And Me.ReportCode <> 9 And Me.ReportCode <> 10 And Me.ReportCode <> 11 And Me.ReportCode <> 13 And Me.ReportCode <> 15 And Me.ReportCode <> 14 And Me.ReportCode <> 16 And Me.ReportCode <> 26 And Me.ReportCode <> 31 And Me.ReportCode <> 38 And Me.ReportCode <> 39 And Me.ReportCode <> 40 And Me.ReportCode <> 46 And Me.ReportCode <> 49 Then
                Me.StartDate.Value = Today.Month & ResourceStrings.GetString(57406) & Today.Year
                ' The end date is one month past the start minus one day, so a start of 1 March
                ' gives 31 March and a start of 1 February in a leap year gives 29 February.
                Me.EndDate.Value = Me.StartDate.Value.AddMonths(1).AddDays(-1)
            End If
            Me.Button3.Visible = AppState.IsSearching
            Me.CustPanel.Left = Me.Button1.Left - 15
            Me.CustPanel.Top = Me.EndDate.Top + Me.EndDate.Top + 5
            Me._isLoaded = True

        End Sub

        ''' <summary>
        ''' Rebuilds the one sort group on _activeReport from the checked sort radio button. The
        ''' Show methods must set _sortKey0, _sortKey1 and _filterText first, and ShowReport calls
        ''' this after pointing _activeReport at its working copy.
        ''' </summary>
        Public Sub ApplySortGroups()
            If ResourceStrings.IsFlagSet(268) Then Exit Sub
            ' These report codes keep the grouping built into their templates, so no group is
            ' removed or added for them.
            If Me.ReportCode = 6 Or Me.ReportCode = 10 Or Me.ReportCode = 13 Or Me.ReportCode = 9 Or Me.ReportCode = 14 Or Me.ReportCode = 15 Or Me.ReportCode = 36 Or Me.ReportCode = 46 Then
                Exit Sub
            End If

            ' The group is removed by name before one is added under the same name, so refreshing
            ' a report does not stack a new group on each call.
            If _activeReport.Groups.Contains(ResourceStrings.GetString(57416)) Then
                _activeReport.Groups.Remove(ResourceStrings.GetString(57416))
            End If
            ' When the sort box is hidden, no group is added unless _sortKey0 equals string 810;
            ' in that case the checks below still run.
            If Me.SortGroupBox.Visible = False And Me._sortKey0 <> ResourceStrings.GetString(810) Then
                Exit Sub
            End If
            If Me.SortButton0.Checked Then
                If Me._sortKey0.Length > 0 Then
                    ' A _sortKey0 equal to string 810 sorts descending and any other non-empty key
                    ' sorts ascending. An empty _sortKey0 adds no group even when the first button
                    ' is checked.
                    If Me._sortKey0 = ResourceStrings.GetString(810) Then
                        _activeReport.Groups.Add(ResourceStrings.GetString(57416), Me._sortKey0, C1.C1Report.SortEnum.Descending)
                    Else
                        _activeReport.Groups.Add(ResourceStrings.GetString(57416), Me._sortKey0, C1.C1Report.SortEnum.Ascending)
                    End If
                End If
            End If
            If Me.SortButton1.Checked Then
                _activeReport.Groups.Add(ResourceStrings.GetString(57416), Me._sortKey1, C1.C1Report.SortEnum.Ascending)
            End If
            If Me.SortButton2.Checked Then
                ' The third button works the same way, with string 41106 as the one key that sorts
                ' descending.
                If Me._filterText = ResourceStrings.GetString(41106) Then
                    _activeReport.Groups.Add(ResourceStrings.GetString(57416), Me._filterText, C1.C1Report.SortEnum.Descending)
                Else
                    _activeReport.Groups.Add(ResourceStrings.GetString(57416), Me._filterText, C1.C1Report.SortEnum.Ascending)
                End If
            End If
            If Me.SortButton3.Checked Then
                _activeReport.Groups.Add(ResourceStrings.GetString(57416), Me._clientText, C1.C1Report.SortEnum.Ascending)
            End If
            If Me.SortButton4.Checked Then
                _activeReport.Groups.Add(ResourceStrings.GetString(57416), Me._employeeText, C1.C1Report.SortEnum.Ascending)
            End If
            If Me.SortButton5.Checked Then
                _activeReport.Groups.Add(ResourceStrings.GetString(57416), Me._serviceText, C1.C1Report.SortEnum.Ascending)
            End If

        End Sub

        ''' <summary>
        ''' Renders a copy of template e, not e itself. Field text and groups are written to the
        ''' copy g, and the template stays unchanged for the next call. _activeReport is pointed at
        ''' g before ApplySortGroups runs, so the groups land on the rendered copy. This holds even
        ''' for callers that never set _activeReport themselves.
        ''' </summary>
        Private Sub ShowReport(ByVal e As C1.C1Report.C1Report)
            If ResourceStrings.IsFlagSet(272) Then Exit Sub
            Dim s As C1.C1Report.C1Report
            Dim g As New C1.C1Report.C1Report
            ' The old preview document is detached from the viewer before it is disposed, so the
            ' viewer is never left showing a disposed report.
            s = C1PrintPreview1.Document
            g.CopyFrom(e)

            C1PrintPreview1.Document = Nothing
            If s IsNot Nothing Then s.Dispose()
            _activeReport = g

            ApplySortGroups()

            ' Each caption is written only when the template defines that field, so one routine
            ' serves templates with different headers. The check reads e while the write goes to
            ' g, which starts as a copy of e through CopyFrom.
            If e.Fields.Contains(ResourceStrings.GetString(12276)) Then
                g.Fields(ResourceStrings.GetString(12276)).Text = AppState.State
            End If

            If e.Fields.Contains(ResourceStrings.GetString(57430)) Then
                g.Fields(ResourceStrings.GetString(57430)).Text = AppState.State & ResourceStrings.GetString(16418) & AppState.FilterText & ResourceStrings.GetString(16418) & ResourceStrings.GetString(57462) & AppState.SearchText & ResourceStrings.GetString(57468) & AppState.SelectedCode
            End If

            If e.Fields.Contains(ResourceStrings.GetString(57476)) Then
                ' The formatted range is also kept in DateRangeText. Both dates use the same
                ' format, joined by string 57498.
                DateRangeText = Format(Me.StartDate.Value, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(57498) & Format(Me.EndDate.Value, ResourceStrings.GetString(24666))
                g.Fields(ResourceStrings.GetString(57476)).Text = DateRangeText
            End If

            If e.Fields.Contains(ResourceStrings.GetString(57508)) Then
                g.Fields(ResourceStrings.GetString(57508)).Text = Format(Me.StartDate.Value, ResourceStrings.GetString(57526))
            End If

            If e.Fields.Contains(ResourceStrings.GetString(57560)) Then
                g.Fields(ResourceStrings.GetString(57560)).Text = ResourceStrings.GetString(57584) & AppState.State & ResourceStrings.GetString(57614) & AppState.SearchText & ResourceStrings.GetString(57468) & AppState.SelectedCode
            End If
            If e.Fields.Contains(ResourceStrings.GetString(57622)) Then
                g.Fields(ResourceStrings.GetString(57622)).Text = CountSummary
            End If
            ' Rendering runs with the report's DoEvents turned off, so it does not yield to the
            ' message loop part way through.
            g.DoEvents = False

            ' A failed render is retried once: _renderRetries goes 0 to 1, the recursive call
            ' runs, and a second failure resets it to 0, shows the error and gives up.
            ' Success also resets it, so the next report starts with a fresh retry.
            Try
                g.Render()
            Catch exx As Exception
                Debug.WriteLine(Me._renderRetries & ResourceStrings.GetString(57648))
                Me._renderRetries += 1
                If Me._renderRetries < 2 Then
                    ' The retry passes the original template, so it builds a fresh copy rather
                    ' than reusing the failed g.
                    ShowReport(e)
                Else
                    Me._renderRetries = 0
                    System.Windows.Forms.MessageBox.Show(exx.Message)
                End If
                Exit Sub
            End Try
            ' The render counter is reset before the preview assignment, so a retry caused by the
            ' assignment below gets its own render retry.
            Me._renderRetries = 0
            Try
                ' Assigning the document to the viewer retries the same way through _pageCount.
                ' The first failure moves it from 0 to 1 and calls ShowReport again; the second
                ' moves it to 2, resets it to 0 and gives up with only a debug line and no message
                ' box.
                C1PrintPreview1.Document = g
            Catch exx As Exception
                Debug.WriteLine(ResourceStrings.GetString(57674))
                Me._pageCount += 1
                If Me._pageCount < 2 Then
                    ShowReport(e)
                Else
                    Me._pageCount = 0
                End If
                Exit Sub
            End Try
            Me._pageCount = 0
            ' The form is brought to the front only when both render and display succeed.
            Me.BringToFront()

        End Sub

        ''' <summary>
        ''' Gift-card usage report, ReportCode 18. Two queries cover the chosen dates: one fills the
        ''' summary table and one fills the detail table of the same dataset. The summary is bound
        ''' to the report and the detail to its subreport field.
        ''' </summary>
        Public Sub ShowGiftCardUsage()
            If ResourceStrings.IsFlagSet(276) Then Exit Sub
            Dim s As String
            ' The access check runs only while ReportCode is still 0, which is the first show;
            ' after that ReportCode holds this report's code and the check is skipped. If access
            ' is denied, the form closes and nothing is loaded.
            If ReportCode = 0 Then
                If AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(57692), Nothing) = False Then Me.Close() : Exit Sub
            End If

            ReportCode = 18
            DatePanel.Enabled = True
            _activeReport = GiftCardUsage
            ' If LayoutDatePanel has not run yet, the same current-month default is applied here.
            If Me._isLoaded = False Then
                Me.StartDate.Value = Today.Month & ResourceStrings.GetString(57406) & Today.Year
                Me.EndDate.Value = Me.StartDate.Value.AddMonths(1).AddDays(-1)
            End If
            GiftCardBox.Left = 3
            GiftCardBox.Top = 53
            GiftCardBox.Visible = True
            SortButton0.Text = ResourceStrings.GetString(57726)
            SortButton1.Text = ResourceStrings.GetString(57742)
            SortButton2.Text = ResourceStrings.GetString(57768)
            _sortKey0 = ResourceStrings.GetString(38416)
            _sortKey1 = ResourceStrings.GetString(25464)
            _filterText = ResourceStrings.GetString(38440)
            SolvaRex.Clear()
            s = ""

            s = ResourceStrings.GetString(57802)

            s = s & ResourceStrings.GetString(58154)

            ' Both bounds are widened by a day: with 1 March to 31 March chosen, the text carries
            ' the last day of February and 1 April.
            s = s & ResourceStrings.GetString(58576) & Format(Me.StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
            s = s & ResourceStrings.GetString(58696) & Format(Me.EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(58786)
            ' The card-status choice is applied as a Filter on the report's data source, built
            ' from today's date, and not in the query. If no option is checked, the previous
            ' Filter stays. Current-with-balance starts from the same text as current cards but
            ' ends with its own suffix.
            If rbAllCards.Checked = True Then
                GiftCardUsage.DataSource.Filter = ""
            End If

            If rbExpiredCards.Checked = True Then
                GiftCardUsage.DataSource.Filter = ResourceStrings.GetString(58850) & Format(Today, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(26326)
            End If
            If rbCurrentCards.Checked = True Then
                GiftCardUsage.DataSource.Filter = ResourceStrings.GetString(58886) & Format(Today, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(26326)
            End If
            If rbCurrentBalCards.Checked = True Then
                GiftCardUsage.DataSource.Filter = ResourceStrings.GetString(58886) & Format(Today, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(58924)
            End If

            GiftCertsRedeemedAdapter.SelectCommand.CommandText = s
            GiftCertsRedeemedAdapter.Fill(Me.SolvaRex)

            s = ResourceStrings.GetString(58958)
            s = s & ResourceStrings.GetString(58576) & Format(Me.StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
            s = s & ResourceStrings.GetString(58696) & Format(Me.EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(59136)
            s = s & ResourceStrings.GetString(59198)
            GiftCertRedeemedDetailAdapter.SelectCommand.CommandText = s
            Me.GiftCertRedeemedDetailAdapter.Fill(Me.SolvaRex)


            ' Both tables are bound only after both fills, so the report and its subreport read
            ' the same freshly filled dataset.
            GiftCardUsage.DataSource.Recordset = Me.SolvaRex.GiftCardUsage
            GiftCardUsage.Fields(ResourceStrings.GetString(59248)).Subreport.DataSource.Recordset = Me.SolvaRex.GiftCardUsageDetail

            ShowReport(GiftCardUsage)

        End Sub

        ''' <summary>
        ''' Gift certificate query report, ReportCode 1. Card status is applied as a report Filter
        ''' in the same way as the usage report, and CertQuery is filled through GiftCertsAdapter.
        ''' </summary>
        Public Sub ShowGiftCardCertQuery()
            If Not ResourceStrings.IsFlagSet(280) Then Exit Sub

            Dim e As String
            If ReportCode = 0 Then
                If AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(57692), Nothing) = False Then Me.Close() : Exit Sub
            End If

            GiftCardBox.Left = 3
            GiftCardBox.Top = 53
            GiftCardBox.Visible = True
            ReportCode = 1
            _activeReport = CertQueryReport
            SortButton0.Text = ResourceStrings.GetString(57726)
            SortButton1.Text = ResourceStrings.GetString(57742)
            SortButton2.Text = ResourceStrings.GetString(57768)
            _sortKey0 = ResourceStrings.GetString(38416)
            _sortKey1 = ResourceStrings.GetString(25464)
            _filterText = ResourceStrings.GetString(38440)
            SolvaRex.Clear()

            e = ResourceStrings.GetString(59282)

            If rbAllCards.Checked = True Then
                CertQueryReport.DataSource.Filter = ""
            End If
            If rbExpiredCards.Checked = True Then
                e = e & ResourceStrings.GetString(59354) & Format(Today, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(26326)
                CertQueryReport.DataSource.Filter = ResourceStrings.GetString(58850) & Format(Today, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(26326)
            End If
            If rbCurrentCards.Checked = True Then
                e = e & ResourceStrings.GetString(59404) & Format(Today, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(26326)
                CertQueryReport.DataSource.Filter = ResourceStrings.GetString(58886) & Format(Today, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(26326)
            End If
            If rbCurrentBalCards.Checked = True Then
                e = e & ResourceStrings.GetString(59404) & Format(Today, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(58924)
                CertQueryReport.DataSource.Filter = ResourceStrings.GetString(58886) & Format(Today, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(58924)
            End If
            GiftCertsAdapter.Fill(SolvaRex)
            Dim om As SolvaRexDataSet.CertQueryRow
            ' With no certificates returned, a single placeholder row is added so the report has a
            ' row to render. The placeholder has zero amounts, empty card number and notes, and an
            ' expiration date of yesterday.
            If SolvaRex.CertQuery.Rows.Count = 0 Then
                om = Me.SolvaRex.CertQuery.NewCertQueryRow()
                om.Clientname = ResourceStrings.GetString(59456)
                om.ExpirationDate = Today.AddDays(-1)
                om.Balance = 0
                om.Redeemed = 0
                om.CardNumber = ""
                om.OrigAmount = 0
                om.Notes = ""
                SolvaRex.CertQuery.AddCertQueryRow(om)
            End If
            CertQueryReport.DataSource.Recordset = Me.SolvaRex.CertQuery
            ShowReport(CertQueryReport)
        End Sub

        ''' <summary>
        ''' Gift-card purchases report, ReportCode 16. The card-status box is hidden, so only the
        ''' date range limits the query. The query uses the same one-day widening of both bounds as
        ''' the usage report, and its result is read from the CertQuery table.
        ''' </summary>
        Public Sub ShowGiftCardPurchases()
            If ResourceStrings.IsFlagSet(284) Then Exit Sub
            Dim e As String
            If ReportCode = 0 Then
                If AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(57692), Nothing) = False Then Me.Close() : Exit Sub
            End If

            GiftCardBox.Left = 3
            GiftCardBox.Top = 53
            GiftCardBox.Visible = False

            DatePanel.Enabled = True
            ' Code 16 is one of the codes LayoutDatePanel leaves alone, so this is where it gets
            ' its default current-month range on first load.
            If Me._isLoaded = False Then
                Me.StartDate.Value = Today.Month & ResourceStrings.GetString(57406) & Today.Year
                Me.EndDate.Value = Me.StartDate.Value.AddMonths(1).AddDays(-1)
            End If

            ReportCode = 16
            _activeReport = GiftCardPurchase
            SortButton0.Text = ResourceStrings.GetString(57726)
            SortButton1.Text = ResourceStrings.GetString(57742)
            SortButton2.Text = ResourceStrings.GetString(57768)
            _sortKey0 = ResourceStrings.GetString(38416)
            _sortKey1 = ResourceStrings.GetString(25464)
            _filterText = ResourceStrings.GetString(38440)
            SolvaRex.Clear()
            e = ResourceStrings.GetString(59492)
            e = e & ResourceStrings.GetString(59776)
            e = e & ResourceStrings.GetString(59974)
            e = e & ResourceStrings.GetString(60158)
            e = e & ResourceStrings.GetString(60388)
            e = e & ResourceStrings.GetString(60406) & Format(Me.StartDate.Value.AddDays(-1), ResourceStrings.GetString(58642)) & ResourceStrings.GetString(58678)
            e = e & ResourceStrings.GetString(60460) & Format(Me.EndDate.Value.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(60514)
            giftcardpurchaseadapter.SelectCommand.CommandText = e
            giftcardpurchaseadapter.Fill(SolvaRex)
            GiftCardPurchase.DataSource.Recordset = SolvaRex.CertQuery
            ShowReport(GiftCardPurchase)
        End Sub

        ''' <summary>
        ''' Retail stock report, ReportCode 2. The vendor checkbox picks between two templates. On
        ''' first load the combo box is filled with an all-items entry at index 0, followed by a
        ''' sorted list of names. A selection past index 0 swaps in a filtered query.
        ''' </summary>
        Public Sub ShowRetailReport()
            If ResourceStrings.IsFlagSet(288) Then Exit Sub
            Dim e As String
            If ReportCode = 0 Then
                If AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(60526), Nothing) = False Then Me.Close() : Exit Sub
            End If

            cbVendor.Visible = True
            cbqtygt0.Visible = True
            ReportCode = 2
            Dim s As C1.C1Report.C1Report
            If cbVendor.Checked Then
                s = RetailVendorReport
                _activeReport = RetailVendorReport
            Else
                s = RetailReport
                _activeReport = RetailReport
            End If
            If Me._isLoaded = False Then

                CustPanel.Visible = True
                Me.combolabel.Text = ResourceStrings.GetString(60554)
                Me.ComboBox1.Items.Add(ResourceStrings.GetString(60592))
                Dim FullList As SolvaRexDataSet = DatabaseHelper.FillPbDataSet(ResourceStrings.GetString(60636), ResourceStrings.GetString(60702))
                Dim vendordistinct As SolvaRexDataSet = DatabaseHelper.FillPbDataSet(ResourceStrings.GetString(60718), ResourceStrings.GetString(60702))
                Dim cc As SolvaRexDataSet.RetailRow
                For Each cc In FullList.Retail.Rows
                    ' A null MFG is replaced with an empty string first, since reading a null
                    ' column through the typed property throws. Rows whose name is blank after
                    ' trimming are then deleted.
                    If cc.IsMFGNull Then cc.MFG = ""
                    If cc.MFG.Trim.Length = 0 Then cc.Delete()
                Next
                Dim ccd As SolvaRexDataSet.RetailRow
                For Each ccd In vendordistinct.Retail.Rows
                    If ccd.IsVendorNull Then ccd.Vendor = ""
                    If ccd.Vendor.Trim.Length > 0 Then
                        Dim foundRows() As SolvaRexDataSet.RetailRow
                        ' Each vendor name goes through the same Replace used on the combo text
                        ' before it is spliced into the Select filter.
                        foundRows = FullList.Retail.Select(ResourceStrings.GetString(60790) & ccd.Vendor.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)) & ResourceStrings.GetString(26240))
                        ' A vendor is added as a new name only when no row already has that MFG,
                        ' so a vendor that is also a manufacturer appears once.
                        If foundRows.Length = 0 Then
                            Dim pouniq As SolvaRexDataSet.RetailRow = FullList.Retail.NewRetailRow()
                            pouniq.MFG = ccd.Vendor
                            FullList.Retail.AddRetailRow(pouniq)
                        End If
                    End If
                Next
                Dim gg As New SolvaRexDataSet
                ' Select with an empty filter returns the current rows in the given sort order,
                ' leaving out the rows deleted above. They are merged into a new dataset so the
                ' combo is filled in that order.
                gg.Merge(FullList.Retail.Select("", ResourceStrings.GetString(60804)))
                For Each cccs As SolvaRexDataSet.RetailRow In gg.Retail.Rows
                    Me.ComboBox1.Items.Add(cccs.MFG)
                Next
                Me.ComboBox1.SelectedIndex = 0
            End If

            SortButton0.Text = ResourceStrings.GetString(37248)
            SortButton1.Text = ResourceStrings.GetString(2392)
            SortButton2.Text = ResourceStrings.GetString(60814)
            _sortKey0 = ResourceStrings.GetString(35762)
            _sortKey1 = ResourceStrings.GetString(2392)
            _filterText = ResourceStrings.GetString(38680)
            SolvaRex.Clear()
            e = ResourceStrings.GetString(60840)

            ' The quantity checkbox swaps in a different base query rather than appending to the
            ' default one.
            If Me.cbqtygt0.Checked Then
                e = ResourceStrings.GetString(60992)
            End If
            ' Index 0 is the all-items entry, so only a real selection replaces the query. The
            ' chosen name is spliced into two conditions, and the quantity clause is added when
            ' checked. Both paths end with the suffix from string 61442.
            If Me.ComboBox1.SelectedIndex > 0 Then
                e = ResourceStrings.GetString(61176)
                e = e & ResourceStrings.GetString(61284) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)) & ResourceStrings.GetString(61330)
                e = e & ResourceStrings.GetString(61340) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)) & ResourceStrings.GetString(61390)
                If Me.cbqtygt0.Checked Then
                    e = e & ResourceStrings.GetString(61404)
                End If

                e = e & ResourceStrings.GetString(61442)
            End If
            retailAdapter.SelectCommand.CommandText = e
            retailAdapter.Fill(SolvaRex)
            s.DataSource.Recordset = SolvaRex.Retail
            ' The caption holds string 61504 plus the trimmed combo text. Any failure setting it
            ' is ignored, so the report still shows.
            Try
                s.Fields(ResourceStrings.GetString(61488)).Text = ResourceStrings.GetString(61504) & ComboBox1.Text.Trim
            Catch exxx As Exception

            End Try

            ShowReport(s)

        End Sub

        ''' <summary>
        ''' Best-mover report, ReportCode 50, always on the RetailBestMover template. It does not
        ''' set _activeReport, but ShowReport points it at its copy, so ApplySortGroups still acts
        ''' on the right report. On first load the sort box is hidden, so no group is added unless
        ''' _sortKey0 equals string 810.
        ''' </summary>
        Public Sub ShowBestMoverReport()
            If Not ResourceStrings.IsFlagSet(292) Then Exit Sub
            Dim e As String
            If ReportCode = 0 Then
                If AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(60526), Nothing) = False Then Me.Close() : Exit Sub
            End If
            ReportCode = 50
            Dim s As C1.C1Report.C1Report = RetailBestMover

            If Me._isLoaded = False Then
                DatePanel.Enabled = True
                Me.SortGroupBox.Visible = False

            End If
            SortButton0.Text = ResourceStrings.GetString(37248)
            SortButton1.Text = ResourceStrings.GetString(2392)
            SortButton2.Text = ResourceStrings.GetString(60814)
            _sortKey0 = ResourceStrings.GetString(35762)
            _sortKey1 = ResourceStrings.GetString(2392)
            _filterText = ResourceStrings.GetString(38680)
            SolvaRex.Clear()
            e = ResourceStrings.GetString(60840)
            e = ResourceStrings.GetString(61524)
            e = e & ResourceStrings.GetString(61760)
            e = e & ResourceStrings.GetString(61906)
            e = e & ResourceStrings.GetString(62002)
            ' Both date bounds are widened by a day here as well, but formatted with string 24666
            ' and not the formats the gift-card queries use.
            e = e & ResourceStrings.GetString(62074) & Format(Me.StartDate.Value.AddDays(-1), ResourceStrings.GetString(24666)) & ResourceStrings.GetString(58678)
            e = e & ResourceStrings.GetString(62110) & Format(Me.EndDate.Value.AddDays(1), ResourceStrings.GetString(24666)) & ResourceStrings.GetString(60514)
            e = e & ResourceStrings.GetString(62146)
            e = e & ResourceStrings.GetString(62326)
            If Me.cbqtygt0.Checked Then
            End If
            If Me.ComboBox1.SelectedIndex > 0 Then
                If Me.cbqtygt0.Checked Then
                End If
            End If
            retailAdapter.SelectCommand.CommandText = e
            retailAdapter.Fill(SolvaRex)
            s.DataSource.Recordset = SolvaRex.Retail
            Try
                s.Fields(ResourceStrings.GetString(61488)).Text = ResourceStrings.GetString(61504) & ComboBox1.Text.Trim
            Catch exxx As Exception

            End Try
            ShowReport(s)

        End Sub

        ''' <summary>
        ''' Inventory order report, ReportCode 12. On first load the combo box gets an all-items
        ''' entry and then the MFG names filled into SolvaRex2. SolvaRex2 is a separate dataset that
        ''' the SolvaRex.Clear calls do not empty. The date panel is hidden and the quick-order box
        ''' is placed at 9,9 in its place.
        ''' </summary>
        Public Sub ShowInventoryOrders()
            If Not ResourceStrings.IsFlagSet(296) Then Exit Sub
            Dim e As String
            If ReportCode = 0 Then
                If AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(62392), Nothing) = False Then Me.Close() : Exit Sub
            End If
            ReportCode = 12
            _activeReport = InventoryOrderReport

            If Me._isLoaded = False Then
                Me.combolabel.Text = ResourceStrings.GetString(62428)
                Me.ComboBox1.Items.Add(ResourceStrings.GetString(62490))
                VendorMfgAdapter.Fill(Me.SolvaRex2)
                For Each kmg As SolvaRexDataSet.RetailRow In Me.SolvaRex2.Retail.Rows
                    Me.ComboBox1.Items.Add(kmg.MFG)
                Next

                CustPanel.Visible = True
                Me.ComboBox1.SelectedIndex = 0
                DatePanel.Visible = False
                Me.QuickOrderBox.Visible = True

                Me.QuickOrderBox.Top = 9
                Me.QuickOrderBox.Left = 9
            End If

            SortButton0.Text = ResourceStrings.GetString(37248)
            SortButton1.Text = ResourceStrings.GetString(2392)
            SortButton2.Text = ResourceStrings.GetString(60814)
            _sortKey0 = ResourceStrings.GetString(38642)
            _sortKey1 = ResourceStrings.GetString(2392)
            _filterText = ResourceStrings.GetString(38680)
            SolvaRex.Clear()
            e = ResourceStrings.GetString(62502)
            ' The quick-order radio choice appends one of two clauses to the base query.
            If Me.rbQMin.Checked = True Then
                e = e & ResourceStrings.GetString(62608)
            Else
                e = e & ResourceStrings.GetString(62656)
            End If
            If Me.ComboBox1.SelectedIndex > 0 Then
                Dim mgm As String = ""
                ' The first character of the entry picks which of two condition prefixes is used.
                ' The name passed on drops its first five characters, so an entry of 12 characters
                ' contributes its last 7.
                If Me.ComboBox1.Text.Substring(0, 1) = ResourceStrings.GetString(62702) Then
                    mgm = ResourceStrings.GetString(62708) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)).Substring(5, ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)).Length - 5) & ResourceStrings.GetString(62738)
                Else
                    mgm = ResourceStrings.GetString(62746) & ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)).Substring(5, ComboBox1.Text.Replace(ResourceStrings.GetString(26240), ResourceStrings.GetString(27406)).Length - 5) & ResourceStrings.GetString(62738)
                End If

                e = e & mgm
            End If
            e = e & ResourceStrings.GetString(61442)
            retailAdapter.SelectCommand.CommandText = e
            retailAdapter.Fill(SolvaRex)
            Me.InventoryOrderReport.DataSource.Recordset = SolvaRex.Retail
            ShowReport(InventoryOrderReport)

        End Sub

        ''' <summary>
        ''' Purchase order report, ReportCode 27. Unlike the others, it runs no query: it binds the
        ''' PO table of Me.Data to the report and POItem to the subreport field. The date, sort and
        ''' customer panels are hidden on first load.
        ''' </summary>
        Public Sub ShowPurchaseOrders()
            If Not ResourceStrings.IsFlagSet(300) Then Exit Sub
            If ReportCode = 0 Then
                If AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(62392), Nothing) = False Then Me.Close() : Exit Sub
            End If
            ReportCode = 27
            _activeReport = POReport

            If Me._isLoaded = False Then
                CustPanel.Visible = False
                Me.POGroup.Visible = True
                Me.POGroup.Left = 3
                Me.POGroup.Top = 105
                SortGroupBox.Visible = False
                DatePanel.Visible = False
                Me.QuickOrderBox.Visible = False

                Me.QuickOrderBox.Top = 9
                Me.QuickOrderBox.Left = 9
            End If

            POReport.DataSource.Recordset = Me.Data.PO
            POReport.Fields(ResourceStrings.GetString(62770)).Subreport.DataSource.Recordset = Me.Data.POItem

            ' The price checkbox changes the template itself, not the copy ShowReport renders. The
            ' setting therefore stays on POReport until the next call flips it. When checked, the
            ' header field and three item fields become calculated expressions. When unchecked,
            ' they stop being calculated and print the same fixed text from string 62994.
            If Me.cbShowPrice.Checked = True Then
                POReport.Fields(ResourceStrings.GetString(62788)).Calculated = True
                POReport.Fields(ResourceStrings.GetString(62788)).Text = ResourceStrings.GetString(62810)
                POReport.Fields(ResourceStrings.GetString(62770)).Subreport.Fields(ResourceStrings.GetString(62830)).Calculated = True
                POReport.Fields(ResourceStrings.GetString(62770)).Subreport.Fields(ResourceStrings.GetString(62866)).Calculated = True
                POReport.Fields(ResourceStrings.GetString(62770)).Subreport.Fields(ResourceStrings.GetString(62886)).Calculated = True

                POReport.Fields(ResourceStrings.GetString(62770)).Subreport.Fields(ResourceStrings.GetString(62830)).Text = ResourceStrings.GetString(62924)
                POReport.Fields(ResourceStrings.GetString(62770)).Subreport.Fields(ResourceStrings.GetString(62866)).Text = ResourceStrings.GetString(25790)
                POReport.Fields(ResourceStrings.GetString(62770)).Subreport.Fields(ResourceStrings.GetString(62886)).Text = ResourceStrings.GetString(62954)
            Else
                POReport.Fields(ResourceStrings.GetString(62788)).Calculated = False
                POReport.Fields(ResourceStrings.GetString(62788)).Text = ResourceStrings.GetString(62994)
                POReport.Fields(ResourceStrings.GetString(62770)).Subreport.Fields(ResourceStrings.GetString(62830)).Calculated = False
                POReport.Fields(ResourceStrings.GetString(62770)).Subreport.Fields(ResourceStrings.GetString(62866)).Calculated = False
                POReport.Fields(ResourceStrings.GetString(62770)).Subreport.Fields(ResourceStrings.GetString(62886)).Calculated = False
                POReport.Fields(ResourceStrings.GetString(62770)).Subreport.Fields(ResourceStrings.GetString(62830)).Text = ResourceStrings.GetString(62994)
                POReport.Fields(ResourceStrings.GetString(62770)).Subreport.Fields(ResourceStrings.GetString(62866)).Text = ResourceStrings.GetString(62994)
                POReport.Fields(ResourceStrings.GetString(62770)).Subreport.Fields(ResourceStrings.GetString(62886)).Text = ResourceStrings.GetString(62994)
            End If
            ShowReport(POReport)

        End Sub

    End Class
End Namespace
