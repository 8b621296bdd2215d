' Loads a checkout transaction into the form and keeps its money totals current. The load handler
' fills the shared typed dataset with services, retail items, prepaids and employees and resolves
' the client. It then either prepares a new or parent-copied sale for editing (IsPointsMode false)
' or shows the transaction with id LastInsertedId read-only. RecalculateTotals sums line amounts
' and tax into the subtotal, tax and amount boxes and refreshes the tendered total through
' ComputeTenderedTotal, which UpdateChangeDue also uses to work out change and _isPaid. Removing a
' grid line deletes its linked prepay and back-bar rows before totals are recomputed, and
' cancelling ends in CloseParentWindow.
Imports Localization
Imports Session
Imports SolvaRex
Imports Utilities

Namespace PointOfSale2
Partial Public Class CheckoutForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by UpdateChangeDue to whether the tendered total covers the amount due; it keeps its
    ''' previous value when that method's parsing throws.
    ''' </summary>
    Private _isPaid As Boolean

    ''' <summary>
    ''' Order matters here: services, retail items and employees are filled before the client is
    ''' positioned and before any line is added, because the employee combo lookups and AddTxnLine
    ''' calls below select from those tables.
    ''' </summary>
    Private Sub LoadTransaction(sender As Object, e As EventArgs)
        If ResourceStrings.IsRestricted(3388) Then
            Exit Sub
        End If
        ' A failed access check closes the form before anything is loaded; _closeRequested is set
        ' before Close so it already holds when the closing events run.
        If AppointmentUtilities.CheckScreenAccess(Me.Name, Me) = False Then
            _closeRequested = True
            Me.Close()
        Else
            ' Reset here because FindCertificateAmount later stores the matched certificate id in
            ' this field.
            AppState.Quantity = 0
            Dim dt As New DataSet
            txncount.Fill(dt)
            ' At tier 0 the first row of the count table is checked: a value above 500 (501, say)
            ' shows the reminder and closes the form, while exactly 500 lets loading continue.
            If AppState.Tier = 0 Then
                If dt.Tables.Contains(ResourceStrings.GetString(2978)) Then
                    If dt.Tables.Item(ResourceStrings.GetString(2978)).Rows.Count > 0 Then
                        If dt.Tables.Item(ResourceStrings.GetString(2978)).Rows(0).Item(ResourceStrings.GetString(130760)) > 500 Then
                            Dim dd As New Dialogs8.ReminderForm
                            dd.MessageLabel.Text = ResourceStrings.GetString(478472)
                            dd.MessageLabel.Visible = True
                            dd.ShowDialog()
                            Me.Close()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ItemAdapter.SelectCommand.CommandText = ResourceStrings.GetString(22804)
            ItemAdapter.Fill(SolvaRex)
            PrePaidsAdapter.Fill(SolvaRex)
            ' Null costs become 0 so later reads of cost, such as the price passed to AddTxnLine,
            ' do not throw on a null typed column.
            For Each o As SolvaRexDataSet.ServiceRow In SolvaRex.Service.Rows
                If o.IscostNull() Then
                    o.cost = 0
                End If
            Next

            ItemAdapter1.SelectCommand.CommandText = ResourceStrings.GetString(478582)
            ItemAdapter1.Fill(SolvaRex)
            For Each o As SolvaRexDataSet.RetailRow In SolvaRex.Retail.Rows
                If o.IsCostNull() Then
                    o.Cost = 0
                End If
            Next

            ' Outside trial mode an employee row with Emp_ID 0 is added before the fetched
            ' employees are merged in, so the table also holds an entry for id 0.
            If AppState.HasTrialMode Then
                EmpAdapter.SelectCommand.CommandText = ResourceStrings.GetString(478840)
            Else
                EmpAdapter.SelectCommand.CommandText = ResourceStrings.GetString(479124)
                Dim rw As SolvaRexDataSet.EmployeeRow = SolvaRex.Employee.NewEmployeeRow()
                rw.Emp_ID = 0
                SolvaRex.Employee.AddEmployeeRow(rw)
            End If
            ' Employees are filled into a separate dataset and merged, so they join the rows
            ' SolvaRex already holds, including the id 0 row.
            Dim u As New SolvaRexDataSet
            EmpAdapter.Fill(u)
            SolvaRex.Merge(u)
            ' ClientId is captured because the parent-copy branch later reassigns it; client_Idd
            ' keeps the id used for grid positioning and customer data.
            Dim client_Idd As Integer = ClientId
            Dim ds As New SolvaRexDataSet
            AppointmentUtilities.RefreshClientNames(False)
            SolvaRex1.Merge(AppState.LocalCache.Client)
            If ClientSearchEnabled Then
                FullNameComboBox.Visible = True
                ClientSearchButton.Visible = True
                btnNewClient.Visible = True
            End If
            If AppState.IsCompact = False Then
                If client_Idd <> AppointmentUtilities.GetFirstClientId() Then
                    BindingSource1.Position = BindingSource1.Find(ResourceStrings.GetString(3024), client_Idd)
                End If

            Else
                BindingSource1.Position = BindingSource1.Find(ResourceStrings.GetString(3024), client_Idd)
            End If

            ' The first client id serves as the no-client case: it leaves CurrentClient as an
            ' empty dataset and HasLoadedSale False, which FindCertificateAmount then searches
            ' with no certificates.
            If client_Idd <> AppointmentUtilities.GetFirstClientId() Then
                CurrentClient = AppointmentUtilities.LoadCustomerData(client_Idd)
                HasLoadedSale = True
            Else
                HasLoadedSale = False
                CurrentClient = New SolvaRexDataSet
            End If


            ' ClientId is placed between two query fragments, and only the Client table of the
            ' result is merged into SolvaRex.
            ClientAdapter.SelectCommand.CommandText = ResourceStrings.GetString(479352) & ClientId & ResourceStrings.GetString(28346)
            ClientAdapter.Fill(ds)
            SolvaRex.Merge(ds.Client)
            lvisit.Text = LastinDateTimePicker.Text

            ' The result drives the loyalty panel here and, in RecalculateTotals, whether points
            ' are computed.
            LoyaltyApplied = AppointmentUtilities.ConfirmClientChange(ClientId)
            loyaltyPanel.Visible = LoyaltyApplied

            ' Editable branch: a new sale, or one copied from the parent form's selected
            ' appointment.
            If Not IsPointsMode Then
                ' In high-contrast mode an employee must pass the password dialog; cancelling
                ' closes the form, and on OK the employee id is stored in PendingCount, which is
                ' written into the current transaction row further down.
                If AppState.IsHighContrast Then
                    AppState.PendingCount = 0
                    Dim d As New PasswordPrompt.PasswordForm
                    If d.ShowDialog <> Windows.Forms.DialogResult.OK Then
                        _closeRequested = True
                        Me.Close()
                        Exit Sub
                    Else
                        AppState.PendingCount = d.EmployeeId
                    End If
                End If
                CertTranDataAdapter = DataAccess.DatabaseHelper.CreateAdapterWithAllCommands(ResourceStrings.GetString(479558))
                BtnReprint.Text = ResourceStrings.GetString(479634)
                BtnReprint.ForeColor = Color.Red
                BtnReprint.Left = btnsave.Left
                BtnReprint.Top = btnsave.Top - BtnReprint.Height
                BtnReprint.Visible = True
                btnEditHistory.Visible = True
                Panel1.Visible = True
                BtnScanLoyalty.Visible = True
                tbTendered.ReadOnly = True
                TotalPanel.Height = 55
                btnsave.Text = ResourceStrings.GetString(470178)
                TxnAdapter.Fill(SolvaRex)
                txnlineAdapter.Fill(SolvaRex)
                BBarAdapter.Fill(SolvaRex)
                ' With a parent appointment selected, the transaction is copied and the client,
                ' hold and employee ids are taken from the parent; _isLoadedFromParent then
                ' suppresses the new row and the initial line items. In parent checkout mode a
                ' duplicate receipt is printed and the form closes at once.
                If ParentForm._selectedApptId > 0 Then
                    AppointmentUtilities.CopyTransaction(SolvaRex, ParentForm._selectedApptId)
                    HoldId = ParentForm._selectedApptId
                    ClientId = ParentForm._selectedTxnId
                    If AppointmentUtilities.CurrentCount > 0 Then
                        EmployeeId = AppointmentUtilities.CurrentCount
                    End If
                    Client_IDTextBox.Text = ClientId
                    BindingSource1.Position = BindingSource1.Find(ResourceStrings.GetString(3024), ClientId)
                    _isLoadedFromParent = True
                    ServiceId = 0
                    RecalculateTotals()
                    If ParentForm._isCheckout Then
                        AppointmentUtilities.LastTxnId = HoldId
                        PrintDuplicateReceipt(False, True, False)
                        _closeRequested = True
                        Me.Close()
                        Exit Sub
                    End If
                End If

                If Not _isLoadedFromParent Then
                    TxnBindingSource.AddNew()
                    Client_IDTextBox.Text = ClientId
                End If

                ' Late-bound set on the current transaction row; the value is 0 unless the
                ' password prompt above ran.
                CallByName(TxnBindingSource.Current, ResourceStrings.GetString(119436), CallType.Set, ResourceStrings.GetString(470288), AppState.PendingCount)

                TxnDateDateTimePicker.Value = Now

                Dim JustAdded As Integer = 0
                Dim CurrentSid As Integer = 0
                PosTab.IsOnLoad = _isLoadedFromParent
                PosTab.Initialize()
                If LineItems IsNot Nothing And Not _isLoadedFromParent Then
                    PosTab.IsFromInitialLoad = True
                    Dim d As SolvaRexDataSet.ApptRow
                    ' JustAdded holds the previous line's Service_ID, so a line with the same
                    ' service and a nonzero PackagePart_ID is skipped: services 7 (part 0) then 7
                    ' (part 3) add one line, while 7 (part 3) then 8 add two. Null PackagePart_ID
                    ' is set to 0 first so the comparison works. The employee combo is selected
                    ' before each line is added, and the price comes from GetServicePrice for that
                    ' employee and service.
                    For Each d In LineItems
                        If d.IsPackagePart_IDNull() Then
                            d.PackagePart_ID = 0
                        End If
                        If d.Service_ID = JustAdded And d.PackagePart_ID <> 0 Then
                            '''''''''''''''''''''''do nothing
                        Else
                            Dim rowsObj As SolvaRexDataSet.EmployeeRow() = SolvaRex.Employee.Select(ResourceStrings.GetString(64900) & d.Emp_ID)
                            If rowsObj.Length > 0 Then
                                EmployeeComboBox.SelectedIndex = EmployeeComboBox.FindStringExact(rowsObj(0).Name)
                            End If
                            Dim rows As SolvaRexDataSet.ServiceRow() = SolvaRex.Service.Select(ResourceStrings.GetString(23652) & d.Service_ID)
                            If rows.Length > 0 Then
                                AddTxnLine(0, rows(0).Service_ID, 1, AppointmentUtilities.GetServicePrice(d.Emp_ID, d.Service_ID), Nothing, Nothing)
                            End If
                        End If
                        JustAdded = d.Service_ID
                    Next
                Else
                    ' Without initial line items, a single employee and service come from
                    ' EmployeeId and ServiceId; the service price is the row cost, which was set
                    ' to 0 above when null.
                    If EmployeeId > 0 Then
                        Dim rowsObj As SolvaRexDataSet.EmployeeRow() = SolvaRex.Employee.Select(ResourceStrings.GetString(64900) & EmployeeId)
                        If rowsObj.Length > 0 Then
                            EmployeeComboBox.SelectedIndex = EmployeeComboBox.FindStringExact(rowsObj(0).Name)
                            PosTab.SetCurrentEmp(EmployeeComboBox.SelectedValue)
                        End If
                    End If

                    If ServiceId > 0 Then
                        Dim rows As SolvaRexDataSet.ServiceRow() = SolvaRex.Service.Select(ResourceStrings.GetString(23652) & ServiceId)
                        If rows.Length > 0 Then
                            AddTxnLine(0, rows(0).Service_ID, 1, rows(0).cost, Nothing, Nothing)
                        End If
                    End If

                End If

                PosTab._mainForm = Me

                AppointmentUtilities.ShowClientInfo(ClientId)
            Else

                ' Read-only branch: shows a stored transaction with its lines, tenders and totals
                ' locked.
                PosTab.Visible = False

                TxnLineDataGridView.ReadOnly = True
                TxnLineDataGridView.Columns(ResourceStrings.GetString(470128)).Visible = False
                TxnLineDataGridView.Columns(ResourceStrings.GetString(444794)).DefaultCellStyle.BackColor = Color.White
                TxnLineDataGridView.Columns(ResourceStrings.GetString(444794)).DefaultCellStyle.SelectionBackColor = Color.White
                TxnLineDataGridView.Columns(ResourceStrings.GetString(37610)).DefaultCellStyle.BackColor = Color.White
                TxnLineDataGridView.Columns(ResourceStrings.GetString(37610)).DefaultCellStyle.SelectionBackColor = Color.White
                TxnLineDataGridView.Columns(ResourceStrings.GetString(25464)).DefaultCellStyle.BackColor = Color.White
                TxnLineDataGridView.Columns(ResourceStrings.GetString(25464)).DefaultCellStyle.SelectionBackColor = Color.White
                TotalPanel.Height = 114

                BtnReprint.Visible = True
                btnTips.Visible = True
                Panel1.Visible = False
                TxnLineDataGridView.Top = 69
                TxnLineDataGridView.Height = 255

                TxnDateDateTimePicker.Enabled = False
                EmployeeComboBox.Visible = False
                ListBox2.Visible = False
                Button6.Visible = False

                emplabel1.Visible = False
                DiscountPanel.Visible = False
                PanelTendered.Visible = True
                Paymentpanel.Left = 266
                Paymentpanel.Top = 330
                TotalPanel.Top = 330
                loyaltyPanel.Top = 330

                Paymentpanel.Visible = True
                tbTendered.ReadOnly = True
                TicketNumberTextBox.ReadOnly = True
                btnsave.Text = ResourceStrings.GetString(479688)

                Button1.Text = ResourceStrings.GetString(31568)
                GiftButton.Visible = False

                ' Both queries are filtered by LastInsertedId; when no transaction row comes back
                ' the form closes before its lines are loaded.
                TxnAdapter.SelectCommand.CommandText = ResourceStrings.GetString(479716) & LastInsertedId
                TxnAdapter.Fill(SolvaRex)
                If SolvaRex.Txn.Rows.Count = 0 Then
                    Me.Close()
                    Exit Sub
                End If
                txnlineAdapter.SelectCommand.CommandText = ResourceStrings.GetString(479780) & LastInsertedId
                txnlineAdapter.Fill(SolvaRex)

                TxnLineDataGridView.Columns(0).Visible = False
                TxnLineDataGridView.AllowUserToDeleteRows = False
                TxnLineDataGridView.AllowUserToAddRows = False

                mgiftlabel.Text = AppointmentUtilities.GetNoteText(LastInsertedId)
                PaymentTypeComboBox.Enabled = False
                CashTextBox.ReadOnly = True
                CheckTextBox.ReadOnly = True
                CCTextBox.ReadOnly = True
                GiftTextBox.ReadOnly = True
                CouponTextBox.ReadOnly = True
                ' Stored tender values are reformatted with the shared number format so they
                ' display alike.
                tbTendered.Text = Format(CDbl(tbTendered.Text), ResourceStrings.GetString(4934))
                tbChange.Text = Format(CDbl(tbChange.Text), ResourceStrings.GetString(4934))
                Dim tax1 As Double = 0
                Dim Amount As Double = 0
                ' Totals here are summed straight from the stored lines instead of through
                ' RecalculateTotals, and each line's ClientName is filled as it goes.
                For Each z As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine.Rows
                    tax1 += CDbl(z.Tax)
                    Amount += CDbl(z.Amount)
                    z.ClientName = AppointmentUtilities.GetClientContact(z.Client_ID, True)
                Next
                TaxBox.Text = Format(tax1, ResourceStrings.GetString(4934))
                tbSubTotal.Text = Format(Amount, ResourceStrings.GetString(4934))
                ' ParseDecimalOrZero lets blank or unparsable stored values display as a formatted
                ' zero.
                CashTextBox.Text = Format(ParseDecimalOrZero(CashTextBox.Text), ResourceStrings.GetString(4934))
                CheckTextBox.Text = Format(ParseDecimalOrZero(CheckTextBox.Text), ResourceStrings.GetString(4934))
                CCTextBox.Text = Format(ParseDecimalOrZero(CCTextBox.Text), ResourceStrings.GetString(4934))
                GiftTextBox.Text = Format(ParseDecimalOrZero(GiftTextBox.Text), ResourceStrings.GetString(4934))
                CouponTextBox.Text = Format(ParseDecimalOrZero(CouponTextBox.Text), ResourceStrings.GetString(4934))
                AmountTextBox.Text = Format(ParseDecimalOrZero(AmountTextBox.Text), ResourceStrings.GetString(4934))
                PtsTextBox.Text = Format(ParseDecimalOrZero(PtsTextBox.Text), ResourceStrings.GetString(4934))
                AppliedToTipTextBox.Text = Format(ParseDecimalOrZero(AppliedToTipTextBox.Text), ResourceStrings.GetString(4934))

                loyaltyPanel.Visible = True
                ' Both dates are compared as text through one format; only when they format alike
                ' is the tips button relabelled.
                If Format(TxnDateDateTimePicker.Value, ResourceStrings.GetString(24666)) = Format(Today, ResourceStrings.GetString(24666)) Then
                    btnTips.TextAlign = ContentAlignment.MiddleCenter
                    btnTips.Text = ResourceStrings.GetString(480062)
                End If
                btnTips.Left = TotalPanel.Left + TotalPanel.Width - btnTips.Width
            End If

            PointBalanceTextBox1.Text = Format(ParseDecimalOrZero(PointBalanceTextBox1.Text), ResourceStrings.GetString(4934))
            PointsTextBox.Text = Format(ParseDecimalOrZero(PointsTextBox.Text), ResourceStrings.GetString(4934))

            ListBox2.Height = 33
            ListBox2.TopIndex = ListBox2.SelectedIndex
            TicketNumberPanel.Visible = AppState.AutoSave
            _isRefreshing = False
            _isBusy = False
            Button6.Height = 33
            ' The receipt line height is read from the subreport field's height in the receipt
            ' report.
            ReceiptLineHeight = CInt(ReceiptReport.Fields(ResourceStrings.GetString(152328)).Subreport.Fields(ResourceStrings.GetString(152328)).Height)
            If _isLoadedFromParent Then
                PosTab.ShowCheckoutPromotions()
            End If
        End If

    End Sub


    ''' <summary>
    ''' Returns 0 for blank or unparsable text instead of throwing: "12.50" gives 12.50, while "  "
    ''' and "abc" give 0. CDec parses with the current culture.
    ''' </summary>
    Private Function ParseDecimalOrZero(ByVal s As String) As Decimal
        Dim res As Decimal = 0
        If s.Trim.Length > 0 Then
            Try
                res = CDec(s)
            Catch ex As Exception

            End Try
        End If
        Return res
    End Function

    ''' <summary>
    ''' In edit mode with backup enabled, the reason dialog must return OK and the cancellation is
    ''' logged before certificates and transfers are released; without backup a Yes/No box
    ''' defaulting to No guards the same release. In points mode the form closes without
    ''' confirmation or release.
    ''' </summary>
    Private Sub ConfirmCancel(sender As Object, e As EventArgs) Handles Button1.Click
        If ResourceStrings.IsRestricted(3392) Then
            If IsPointsMode = False Then
                If AppState.HasBackup Then
                    Dim GC As New DialogForms.ReasonDialog
                    If GC.ShowDialog = Windows.Forms.DialogResult.OK Then
                        AppointmentUtilities.LogTransaction(ClientId, EmployeeId, AmountTextBox.Text, TxnDateDateTimePicker.Value, GC.Reason)
                        ReleaseCertsAndTransfers()
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                        Me.Close()
                        CloseParentWindow()
                    End If
                Else
                    Dim ret As MsgBoxResult = MsgBox(ResourceStrings.GetString(148434), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2)
                    If ret = MsgBoxResult.Yes Then
                        ReleaseCertsAndTransfers()
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                        Me.Close()
                        CloseParentWindow()
                    End If

                End If

            Else
                Me.Close()
                CloseParentWindow()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The parent is closed unless the sale was submitted and pending records remain; in that case
    ''' the parent's selected transaction is cleared and its tickets are reloaded so it stays open.
    ''' </summary>
    Private Sub CloseParentWindow()
        If AppState.IsSubmitted = False Then
            If Not ParentForm Is Nothing Then
                ParentForm.Close()
            End If
        Else
            If AppointmentUtilities.HasPendingRecords(0) = False Then
                If Not ParentForm Is Nothing Then
                    ParentForm.Close()
                End If
            Else
                If Not ParentForm Is Nothing Then
                    ParentForm._selectedTxnId = 0
                    ParentForm.ReloadTickets()
                    ParentForm.BringToFront()
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Example: tendered 50.00 against 42.35 due gives change 7.65 and _isPaid True; tendered 40.00
    ''' puts the resource string in the change box and leaves _isPaid False. Any parse failure is
    ''' swallowed, so the boxes may be only partly updated.
    ''' </summary>
    Private Sub UpdateChangeDue()
        If ResourceStrings.IsRestricted(3396) Then
            Exit Sub
        End If
        If IsPointsMode = False Then
            Try
                tbTendered.Text = ComputeTenderedTotal()
                If CDbl(tbTendered.Text) >= CDbl(AmountTextBox.Text) Then
                    tbChange.Text = Format(CDbl(tbTendered.Text) - CDbl(AmountTextBox.Text), ResourceStrings.GetString(4934))
                    tbTendered.Text = Format(CDbl(tbTendered.Text), ResourceStrings.GetString(4934))
                Else
                    tbChange.Text = ResourceStrings.GetString(4934)
                End If
                _isPaid = CDbl(tbTendered.Text) >= CDbl(AmountTextBox.Text) Or IsPointsMode
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each tender box is rewritten in the shared format before it is added, so the boxes show
    ''' normalised values as a side effect. Cash, check and card are counted only when not
    ''' restricted, while gift and coupon always are: cash 20, card 15.5 and coupon 5 give 40.50.
    ''' </summary>
    Private Function ComputeTenderedTotal() As String
        Dim sum As Decimal = 0
        If Not ResourceStrings.IsRestricted(3400) Then
            sum = 0
            CashTextBox.Text = Format(AppointmentUtilities.ParseDecimal(CashTextBox.Text), ResourceStrings.GetString(4934))
            sum += AppointmentUtilities.ParseDecimal(CashTextBox.Text)
            CheckTextBox.Text = Format(AppointmentUtilities.ParseDecimal(CheckTextBox.Text), ResourceStrings.GetString(4934))
            sum += AppointmentUtilities.ParseDecimal(CheckTextBox.Text)
            CCTextBox.Text = Format(AppointmentUtilities.ParseDecimal(CCTextBox.Text), ResourceStrings.GetString(4934))
            sum += AppointmentUtilities.ParseDecimal(CCTextBox.Text)
        End If
        GiftTextBox.Text = Format(AppointmentUtilities.ParseDecimal(GiftTextBox.Text), ResourceStrings.GetString(4934))
        sum += AppointmentUtilities.ParseDecimal(GiftTextBox.Text)
        CouponTextBox.Text = Format(AppointmentUtilities.ParseDecimal(CouponTextBox.Text), ResourceStrings.GetString(4934))
        sum += AppointmentUtilities.ParseDecimal(CouponTextBox.Text)

        Dim tot As String = Format(sum, ResourceStrings.GetString(4934))
        Return tot
    End Function

    Private Sub HandleNoOp(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Deleted rows are skipped because reading a deleted row's fields throws. Amount due is
    ''' subtotal plus tax: lines of 30 and 12 with tax 2.10 and 0.84 give subtotal 42.00, tax 2.94
    ''' and amount 44.94. With loyalty on, points are CInt of the subtotal times AppState.ItemCount,
    ''' so 42 times 2 gives 84, and CInt rounds halves to even.
    ''' </summary>
    Public Sub RecalculateTotals()
        If ResourceStrings.IsRestricted(3404) Then
            Dim Amount As Decimal = 0
            Dim PackageDiscount As Decimal = 0
            Dim tax1 As Decimal = 0
            Dim empRows As SolvaRexDataSet.EmployeeRow() = Nothing
            For Each rw As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine
                If rw.RowState <> DataRowState.Deleted Then
                    Amount += rw.Amount
                    tax1 += rw.Tax
                    If rw.IsEmployeeIdNull() = False Then
                        ' empRows is cleared for lines without an employee so an earlier line's
                        ' match is not reused for this line's name.
                        empRows = SolvaRex.Employee.Select(ResourceStrings.GetString(64900) & rw.EmployeeId)
                    Else
                        empRows = Nothing
                    End If
                    If empRows IsNot Nothing AndAlso empRows.Length > 0 Then
                        rw.EmpName = empRows(0).Name
                    End If
                End If
            Next
            tbSubTotal.Text = Format(Amount, ResourceStrings.GetString(4934))
            TaxBox.Text = Format(tax1, ResourceStrings.GetString(4934))
            AmountTextBox.Text = Format(Amount + tax1, ResourceStrings.GetString(4934))
            If Not IsPointsMode Then
                tbTendered.Text = ComputeTenderedTotal()
                If LoyaltyApplied Then
                    PointsTextBox.Text = Format(CInt((Amount - PackageDiscount) * AppState.ItemCount), ResourceStrings.GetString(4934))
                Else
                    PointsTextBox.Text = ResourceStrings.GetString(444)
                End If
                If CDbl(tbTendered.Text) >= CDbl(AmountTextBox.Text) Then
                    If Not IsPointsMode Then
                        tbChange.Text = Format(CDbl(tbTendered.Text) - CDbl(AmountTextBox.Text), ResourceStrings.GetString(4934))
                    End If
                Else
                    tbChange.Text = ResourceStrings.GetString(4934)
                End If
            Else
                ' In points mode the tender boxes are still normalised, but the returned total is
                ' discarded.
                ComputeTenderedTotal()
            End If
            If PackageDiscount = 0 Then
                HasMemberDiscount = False
            Else
                HasMemberDiscount = True
            End If
            ' Rebuilt after the totals so it reflects the current lines.
            BuildDepartmentText()
        End If
    End Sub

    ''' <summary>
    ''' Column 0 removes the clicked line; new, unsaved rows are ignored. Before the line is
    ''' deleted, its linked prepay sales and back-bar lines, matched by the same key, are deleted so
    ''' none remain for a removed line, and then totals are recomputed. Type 2 lines log their sale
    ''' number and type 3 lines log their index first.
    ''' </summary>
    Private Sub HandleTxnLineCellClick(sender As Object, e As DataGridViewCellEventArgs) Handles TxnLineDataGridView.CellContentClick
        If ResourceStrings.IsRestricted(3408) Then
            Exit Sub
        End If
        If e.ColumnIndex = 0 Then
            Dim dr As DataRowView = TxnLineBindingSource.Current
            If dr.IsNew Then Return
            If dr.Item(ResourceStrings.GetString(41458)) = 2 Then
                AppointmentUtilities.LogSaleNumber(dr.Item(ResourceStrings.GetString(3008)))
            Else
                If dr.Item(ResourceStrings.GetString(41458)) = 3 Then
                    AppointmentUtilities.LogIndex(dr.Item(ResourceStrings.GetString(2992)))
                End If
                Dim description As String = BuildReceiptLine(dr.Item(ResourceStrings.GetString(35762)), dr.Item(ResourceStrings.GetString(2392)), dr.Item(ResourceStrings.GetString(444794)), False)
            End If
            Dim PrePays() As SolvaRexDataSet.PrePaySalesRow = SolvaRex.PrePaySales.Select(ResourceStrings.GetString(480094) & dr.Item(ResourceStrings.GetString(480118)).ToString)
            For Each p As SolvaRexDataSet.PrePaySalesRow In PrePays
                p.Delete()
            Next
            Dim pp() As SolvaRexDataSet.BackBarTxnLineRow = SolvaRex.BackBarTxnLine.Select(ResourceStrings.GetString(480094) & dr.Item(ResourceStrings.GetString(480118)).ToString)
            For Each p As SolvaRexDataSet.BackBarTxnLineRow In pp
                p.Delete()
            Next
            dr.Delete()
            RecalculateTotals()
        End If
        If e.RowIndex >= 0 Then
            ' For this column a message is shown for type 2 or 3 lines, and the cell's value is
            ' then set to False for every clicked line.
            If TxnLineDataGridView.Columns(e.ColumnIndex).Name = ResourceStrings.GetString(470128) Then
                Dim dr As DataRowView = TxnLineBindingSource.Current
                If dr.IsNew Then Return
                If dr.Item(ResourceStrings.GetString(41458)) = 2 Or dr.Item(ResourceStrings.GetString(41458)) = 3 Then
                    MsgBox(ResourceStrings.GetString(480140))
                End If
                dr.Item(ResourceStrings.GetString(470128)) = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns cost unless the client holds a certificate for the service that has not expired (one
    ''' expiring today still counts) and has quantity left. The first such certificate gives a unit
    ''' price of OrigAmount / OrigQty, stores its CertID in AppState.Quantity and sets CanUsePoints.
    ''' Example: OrigAmount 120, OrigQty 4, PrePaidQty 3 leaves 1 unit and returns 30; with
    ''' PrePaidQty 4 it is skipped.
    ''' </summary>
    Private Function FindCertificateAmount(ByVal Service_ID As Integer, ByVal cost As Decimal) As Decimal
        If ResourceStrings.IsRestricted(3412) Then
            Exit Function
        End If
        Dim ReturnAmount As Decimal = cost
        Dim oleclientcert As SolvaRexDataSet.CertQueryRow() = CurrentClient.CertQuery.Select(ResourceStrings.GetString(35502) & Service_ID)
        For Each olec As SolvaRexDataSet.CertQueryRow In oleclientcert
            If olec.ExpirationDate <= Today.AddDays(-1) Then
                Continue For
            End If

            If olec.OrigQty - olec.PrePaidQty <= 0 Then
                Continue For
            End If
            ReturnAmount = olec.OrigAmount / olec.OrigQty
            AppState.Quantity = olec.CertID
            CanUsePoints = True
            Exit For
        Next

        Return ReturnAmount
    End Function


End Class
End Namespace
