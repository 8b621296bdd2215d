' Grid and checkout-panel event handlers for the checkout form. A Rate or Qty edit recomputes that
' line's Amount, discount and Tax in the bound TxnLine table, and the paths that change lines end
' in RecalculateTotals so the form totals follow the rows. Discounts work in two steps: the select
' and deselect buttons set each line's ApplyDiscount flag by ItemType, and ApplyDiscounts uses
' those flags and then clears them. Certificate handling opens CertificateLookupForm and reads the
' outcome from shared AppState values (Price, Quantity, Rate) along with the form's
' HasMemberDiscount and CanUsePoints flags, which steer later tender checks. ListBox2 and Button6
' imitate a drop-down by switching heights, tracked through _isRefreshing and _isOnline.
Imports Utilities
Imports Session
Imports PasswordPrompt
Imports GiftCertificates4
Imports GiftCertificates2
Imports GiftCards
Imports Receipts
Imports App.Tips
Imports SolvaRex

Namespace PointOfSale2
Partial Public Class CheckoutForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs after a cell value is committed. It works on TxnLineBindingSource.Current rather than
    ''' e.RowIndex, so it relies on the edited cell being in the current row. Only Rate and Qty
    ''' edits lead to recalculation.
    ''' </summary>
    Private Sub OnTxnLineCellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TxnLineDataGridView.CellValueChanged

        ' When AppState.IsExternal is set, a Rate change needs PasswordForm confirmation, and any
        ' result but OK puts LastAmount back into the row's Rate. The recalculation below still
        ' runs afterwards, using the restored rate.
        If TxnLineDataGridView.Columns(e.ColumnIndex).Name = "Rate" Then
            If AppState.IsExternal = True Then
                Dim PriceChange = New PasswordForm
                If PriceChange.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then

                    Dim dvux As DataRowView = TxnLineBindingSource.Current
                    dvux.Item("Rate") = LastAmount
                Else

                End If
            End If
        End If

        If TxnLineDataGridView.Columns(e.ColumnIndex).Name = "Rate" Or TxnLineDataGridView.Columns(e.ColumnIndex).Name = "Qty" Then


            Dim dv As DataRowView = TxnLineBindingSource.Current
            ' DRatePercents holds a percent, so 8 means 8 percent. It comes from the line's
            ' TaxRate unless ServiceLevel 1 replaces it with the global rate.
            Dim DRatePercents As Decimal
            With TxnLineBindingSource
                DRatePercents = .Current("TaxRate")
            End With

            With TxnLineBindingSource
                If .Current("ServiceLevel") = 1 Then
                    ' AppState.Tax is a fraction, so *100 turns it into the same percent scale as
                    ' the line's tax rate.
                    DRatePercents = AppState.Tax * 100
                End If
            End With

            ' On a ServiceLevel 0 line, when AppState.IsFirstLaunch is set, a typed Rate is
            ' treated as tax-inclusive and divided back to a pre-tax rate: at 10 percent, 110
            ' becomes 100. A zero percent leaves the rate as typed. Qty edits never rescale Rate.
            If TxnLineDataGridView.Columns(e.ColumnIndex).Name = "Rate" Then
                With TxnLineBindingSource
                    If .Current("ServiceLevel") = 0 Then
                        If AppState.IsFirstLaunch = True Then

                            If DRatePercents <> 0 Then dv("Rate") = dv("Rate") / (1 + (DRatePercents / 100))
                        End If

                    End If


                End With
            End If

            dv("Amount") = dv("Qty") * dv("Rate") 'Calculate amount based on qty and rate (amount = rate*qty)

            ' DiscountRate is a percent of the line amount. For example, Qty 2, Rate 50,
            ' DiscountRate 10 and 8 percent tax give Amount 100, then 90, then Tax 7.2.
            If dv("DiscountRate") > 0 Then
                dv("Amount") = dv("Amount") - (dv("Amount") * dv("DiscountRate") / 100)
            End If

            ' Non-taxable lines get Tax forced to 0, so an older tax value cannot linger.
            If dv("Taxable") Then
                dv("Tax") = dv("Amount") * (DRatePercents / 100)
            Else
                dv("Tax") = 0
            End If

            ' Amount and Tax were written through the DataRowView, so the grid is refreshed after
            ' the totals to show them.
            RecalculateTotals()
            TxnLineDataGridView.Refresh()

        End If

    End Sub


    ''' <summary>
    ''' Attaches the key filter to the Rate column's editing TextBox. The grid reuses its editing
    ''' control across edits, so the handler is removed before it is added, which keeps it attached
    ''' only once.
    ''' </summary>
    Private Sub OnTxnLineEditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs)
        If Me.TxnLineDataGridView.CurrentCell.ColumnIndex = TxnLineDataGridView.Columns("Rate").Index Then
            If TypeOf e.Control Is TextBox Then
                _activeTextBox = TryCast(e.Control, TextBox)
                RemoveHandler _activeTextBox.KeyPress, AddressOf OnAmountKeyPress
                AddHandler _activeTextBox.KeyPress, AddressOf OnAmountKeyPress
            End If
        End If
    End Sub
    ''' <summary>
    ''' Replaces the current cell's value with the text being edited, normalized by
    ''' AppointmentUtilities.NormalizeNumericText.
    ''' </summary>
    Private Sub OnCellEditFormatted(sender As Object, e As EventArgs)
        Me.TxnLineDataGridView.CurrentCell.Value = AppointmentUtilities.NormalizeNumericText(Me.TxnLineDataGridView.CurrentCell.EditedFormattedValue)

    End Sub
    ''' <summary>
    ''' A True result from IsSignedKeyAllowed sets Handled, which drops the keystroke; False lets it
    ''' through.
    ''' </summary>
    Private Sub OnAmountKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub
    ''' <summary>
    ''' Raised when the grid cannot push an edited value into the bound row. For Rate, the raw
    ''' edited text is normalized and written to the current row as a Decimal, then ResetCurrentItem
    ''' makes the grid read it again. Any exception, such as CDec failing on text that is still not
    ''' numeric, is caught and ignored.
    ''' </summary>
    Private Sub OnTxnLineDataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles TxnLineDataGridView.DataError
        Try
            If TxnLineDataGridView.Columns(e.ColumnIndex).Name = "Rate" Then
                Dim strNewValue As String
                strNewValue = TxnLineDataGridView.CurrentCell.EditedFormattedValue
                strNewValue = AppointmentUtilities.NormalizeNumericText(strNewValue)
                TxnLineBindingSource.Current("Rate") = CDec(strNewValue)
                TxnLineBindingSource.ResetCurrentItem()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub OnTxnLineEditingIdle(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles TxnLineDataGridView.EditingControlShowing
    End Sub

    ''' <summary>
    ''' If a new row's Qty is above 1, its Amount cell becomes read-only; a Qty of 1 or less keeps
    ''' Amount editable. Only the row at e.RowIndex is checked, even when several rows are added at
    ''' once.
    ''' </summary>
    Private Sub OnTxnLineRowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles TxnLineDataGridView.RowsAdded
        If TxnLineDataGridView(TxnLineDataGridView.Columns("Qty").Index, e.RowIndex).Value > 1 Then
            TxnLineDataGridView(TxnLineDataGridView.Columns("Amount").Index, e.RowIndex).ReadOnly = True
        Else
            TxnLineDataGridView(TxnLineDataGridView.Columns("Amount").Index, e.RowIndex).ReadOnly = False
        End If

    End Sub
    ''' <summary>
    ''' Removing lines changes the sums, so the totals are rebuilt.
    ''' </summary>
    Private Sub OnTxnLineRowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles TxnLineDataGridView.RowsRemoved
        RecalculateTotals()
    End Sub

    Private Sub OnTxnLineCellCancel(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles TxnLineDataGridView.RowValidating

    End Sub

    Private Sub OnFormLoadIdle(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxnLineDataGridView.SelectionChanged

    End Sub

    Private Sub OnTxnLineRowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles TxnLineDataGridView.UserDeletedRow

    End Sub
    ''' <summary>
    ''' Returns whether the gift tender can stand. Outside points mode, and before a member discount
    ''' exists, a gift amount of zero or less counts as valid and is marked Not Applied. Any other
    ''' amount opens the client's certificate lookup.
    ''' </summary>
    Private Function ValidateGiftTender() As Boolean
        If Not IsPointsMode = True And Not HasMemberDiscount Then
            If AppointmentUtilities.ParseDecimal(GiftTextBox.Text) <= 0 Then
                GiftTextBox.Text = "Not Applied"
                Return True
            End If
            Dim GiftAvailable = New CertificateLookupForm
            GiftAvailable._certId = ClientId
            GiftAvailable.LoadCertsById()
            Dim Dg As Windows.Forms.DialogResult
            Dg = GiftAvailable.ShowDialog()
            If Dg = System.Windows.Forms.DialogResult.OK Then
                ' AppState.Price is read after the dialog closes. With Price 50 and 30 typed,
                ' CanUsePoints is set and True is returned. With 60 typed, HasMemberDiscount is
                ' set and the code falls through: it writes Price into the box as currency and
                ' returns False. A Price of 0 returns False, marked Not Applied.
                If AppState.Price > AppointmentUtilities.ParseDecimal(GiftTextBox.Text) Then
                    CanUsePoints = True
                    Return True
                End If
                If AppState.Price > 0 Then
                    HasMemberDiscount = True
                Else '=0
                    GiftTextBox.Text = "Not Applied"
                    Return False
                End If
            Else
                GiftTextBox.Text = "Not Applied"
                Return False
            End If
            GiftTextBox.Text = Format(AppState.Price, "Currency")
            Return False
        Else
            ' Once a member discount exists, the gift box is forced to Price and change due is
            ' refreshed. The result is whether the tendered amount covers the total; CDbl throws
            ' if either box holds non-numeric text. In points mode without a member discount, no
            ' Return is reached, so the function yields False, the Boolean default.
            If HasMemberDiscount Then

                GiftTextBox.Text = Format(AppState.Price, "Currency")
                UpdateChangeDue()
                If CDbl(tbTendered.Text) >= CDbl(AmountTextBox.Text) Then
                    Return True
                Else
                    Return False
                End If
            Else

            End If

        End If
    End Function

    ''' <summary>
    ''' Choosing the blank-text payment entry opens the client's certificate lookup, but only when
    ''' neither points mode nor a member discount is active. After an OK, a Price above the sale
    ''' total only sets CanUsePoints. Otherwise the whole Price comes off the sale as a negative,
    ''' untaxed ItemType 2 line: Price 40 against a total of 100 adds a line of -40.
    ''' </summary>
    Private Sub OnPaymentTypeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaymentTypeComboBox.SelectedIndexChanged
        'Make sure the payment matches the line total
        If IsPointsMode = False And HasMemberDiscount = False Then
            If PaymentTypeComboBox.Text = "" Then 'gift cert
                Dim GiftAvailable = New CertificateLookupForm
                GiftAvailable._certId = ClientId
                GiftAvailable.LoadCertsById()
                Dim Dg As Windows.Forms.DialogResult
                Dg = GiftAvailable.ShowDialog()
                If Dg = System.Windows.Forms.DialogResult.OK Then
                    If AppState.Price > AppointmentUtilities.ParseDecimal(AmountTextBox.Text) Then
                        CanUsePoints = True
                    Else
                        ' HasMemberDiscount is set before SelectedIndex is reset. If the reset
                        ' changes the index and raises this handler again, the nested call takes
                        ' the outer Else branch instead of reopening the lookup.
                        HasMemberDiscount = True
                        Dim trnline As SolvaRexDataSet.TransactionLineRow = SolvaRex.TxnLine.NewTxnLineRow()
                        With trnline
                            .Item = ""
                            .ItemType = 2
                            .Description = "GIFT CERTIFICATE REFUND (" + AppState.Comment + ")"
                            .Qty = 1
                            .Rate = -AppState.Price
                            .Amount = -AppState.Price
                            .Tax = 0
                        End With
                        SolvaRex.TxnLine.AddTxnLineRow(trnline)
                        RecalculateTotals()
                        PaymentTypeComboBox.SelectedIndex = 0
                    End If
                Else
                    PaymentTypeComboBox.SelectedIndex = 0
                End If

            End If
        Else
            ' With a member discount already applied, picking the blank entry again is sent back
            ' to index 0, so a second deduction does not start.
            If HasMemberDiscount = True And PaymentTypeComboBox.Text = "" Then
                PaymentTypeComboBox.SelectedIndex = 0
            End If
        End If
        ' Save is enabled only when a payment type other than index 0 is chosen, or in points
        ' mode.
        btnsave.Enabled = PaymentTypeComboBox.SelectedIndex > 0 Or IsPointsMode
        If btnsave.Enabled = True Then GiftTextBox.Focus()

    End Sub

    ''' <summary>
    ''' Enter or Tab in the tendered box works out the change. Tendered 50 against an amount of
    ''' 42.50 shows 7.50 as currency and reformats the tendered value; a short tender shows Not
    ''' Applied. If CDbl cannot convert either box, the exception is swallowed before the Save focus
    ''' line, so focus stays where it was.
    ''' </summary>
    Private Sub OnTenderKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tbTendered.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            Try


                If CDbl(tbTendered.Text) >= CDbl(AmountTextBox.Text) Then
                    tbChange.Text = Format(CDbl(tbTendered.Text) - CDbl(AmountTextBox.Text), "Currency")
                    tbTendered.Text = Format(CDbl(tbTendered.Text), "Currency")

                Else
                    tbChange.Text = "Not Applied"

                End If

                btnsave.Focus()
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub OnChangeDueIdle(sender As Object, e As System.EventArgs) Handles tbTendered.LostFocus
    End Sub

    Private Sub OnFormResizeIdle(sender As Object, e As System.EventArgs) Handles tbTendered.TextChanged

    End Sub
    ''' <summary>
    ''' Applies the entered discounts to lines flagged ApplyDiscount, then clears each flag so
    ''' another click does not discount the same line again. Non-numeric inputs become 0, and
    ''' percents above 100 are reset to 0.
    ''' </summary>
    Private Sub ApplyDiscounts(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not IsNumeric(tbServiceDiscount.Text) Then tbServiceDiscount.Text = "0"
        If Not IsNumeric(tbRetailDiscount.Text) Then tbRetailDiscount.Text = "0"
        If Not IsNumeric(tbServiceDiscountCash.Text) Then tbServiceDiscountCash.Text = "0"
        If Not IsNumeric(tbRetailDiscountCash.Text) Then tbRetailDiscountCash.Text = "0"
        If CDbl(tbServiceDiscount.Text) > 100 Then tbServiceDiscount.Text = "0"
        If CDbl(tbRetailDiscount.Text) > 100 Then tbRetailDiscount.Text = "0"

        ' Percent inputs become multipliers: 15 percent gives 0.85, and 100 percent gives 0.
        Dim ServiceDiscount As Double = 1 - (AppointmentUtilities.ParseDecimal(tbServiceDiscount.Text) / 100)
        Dim RetailDiscount As Double = 1 - (AppointmentUtilities.ParseDecimal(tbRetailDiscount.Text) / 100)
        Dim CashDisc As Double = 0

        For Each trnline As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine.Rows
            If trnline.ApplyDiscount = True Then
                If trnline.ItemType = 0 And ServiceDiscount >= 0 Then
                    ' A cash amount above 0 takes priority over the percent for that line type. It
                    ' is applied per unit, through its ratio to Rate.
                    If CDbl(tbServiceDiscountCash.Text) > 0 Then
                        ' The cap is kept per line, so later lines in the same pass still see
                        ' the entered value.
                        Dim ServiceCash As Decimal = AppointmentUtilities.ParseDecimal(tbServiceDiscountCash.Text)
                        If ServiceCash > trnline.Rate Then ServiceCash = trnline.Rate

                        ' A line whose Rate is 0 or less is left untouched by the cash discount.
                        If trnline.Rate > 0 Then
                            ' For example, Rate 80, Qty 2 and cash 10 give CashDisc 0.875 and
                            ' Amount 140. DiscountRate becomes Round(125)/10 = 12.5, the cash
                            ' share stored as a one-decimal percent.
                            CashDisc = 1 - (ServiceCash / (trnline.Rate))
                            trnline.Amount = (trnline.Qty * trnline.Rate) * CashDisc
                            trnline.DiscountRate = ((Math.Round(1000 * ServiceCash / trnline.Rate)) / 10)
                        End If
                    Else
                        trnline.Amount = (trnline.Qty * trnline.Rate) * ServiceDiscount
                        trnline.DiscountRate = AppointmentUtilities.ParseDecimal(tbServiceDiscount.Text)
                    End If
                    ' Service tax uses the line's own TaxRate, held as a fraction in
                    ' AppState.Discount. A non-taxable line keeps whatever Tax it already had.
                    AppState.Discount = trnline.TaxRate / 100
                    If trnline.Taxable = True Then trnline.Tax = trnline.Amount * AppState.Discount
                    trnline.ApplyDiscount = False
                End If

                ' Retail lines need RetailDiscount above 0. A 100 percent retail discount
                ' therefore skips them entirely, cash discount included, and leaves their flags
                ' set.
                If trnline.ItemType = 1 And RetailDiscount > 0 Then

                    If CDbl(tbRetailDiscountCash.Text) > 0 Then
                        Dim RetailCash As Decimal = AppointmentUtilities.ParseDecimal(tbRetailDiscountCash.Text)
                        If RetailCash > trnline.Rate Then RetailCash = trnline.Rate
                        If trnline.Rate > 0 Then
                            CashDisc = 1 - (RetailCash / (trnline.Rate))
                            trnline.Amount = (trnline.Qty * trnline.Rate) * CashDisc
                            trnline.DiscountRate = ((Math.Round(1000 * RetailCash / trnline.Rate)) / 10)
                        End If
                    Else
                        trnline.DiscountRate = AppointmentUtilities.ParseDecimal(tbRetailDiscount.Text)
                        trnline.Amount = (trnline.Qty * trnline.Rate) * RetailDiscount
                    End If
                    ' Retail tax uses the global AppState.Tax fraction instead of the line's
                    ' TaxRate.
                    If trnline.Taxable = True Then trnline.Tax = trnline.Amount * AppState.Tax
                    trnline.ApplyDiscount = False
                End If
            End If
        Next

        ' The inputs are zeroed only after the totals are rebuilt, so the next click starts from
        ' 0.
        RecalculateTotals()
        tbServiceDiscount.Text = "0"
        tbRetailDiscount.Text = "0"
        tbServiceDiscountCash.Text = "0"
        tbRetailDiscountCash.Text = "0"
    End Sub
    ''' <summary>
    ''' Proposes a gift amount after the certificate lookup returns OK. The box is first set to Not
    ''' Applied and change due is refreshed, so the remaining balance excludes any earlier gift. The
    ''' gift then takes the smaller of Price and amount minus tendered: with amount 100 and tendered
    ''' 30, Price 50 gives 50 and Price 90 gives 70.
    ''' </summary>
    Private Sub ComputeGiftChange()
        Dim GiftAvailable = New CertificateLookupForm
        GiftAvailable._certId = ClientId
        GiftAvailable._showOkButton = False
        GiftAvailable.LoadCertsById()
        Dim Dg As Windows.Forms.DialogResult
        Dg = GiftAvailable.ShowDialog()
        If Dg = System.Windows.Forms.DialogResult.OK Then
            GiftTextBox.Text = "Not Applied"
            UpdateChangeDue()
            If AppState.Price >= (AppointmentUtilities.ParseDecimal(AmountTextBox.Text) - AppointmentUtilities.ParseDecimal(tbTendered.Text)) Then
                GiftTextBox.Text = Format((AppointmentUtilities.ParseDecimal(AmountTextBox.Text) - AppointmentUtilities.ParseDecimal(tbTendered.Text)), "Currency")
            Else
                GiftTextBox.Text = Format(AppState.Price, "Currency")

            End If
            UpdateChangeDue()
            GiftTextBox.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Keeps AppState.Quantity from an OK lookup in _pendingCertId; cancelling resets it to 0.
    ''' </summary>
    Private Sub OpenCertificateSelector(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GiftButton.Click
        Dim GiftAvailable = New CertificateLookupForm
        GiftAvailable._certId = ClientId
        GiftAvailable._showOkButton = True
        GiftAvailable.LoadCertsById()
        If GiftAvailable.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            _pendingCertId = AppState.Quantity
        Else
            _pendingCertId = 0
        End If
    End Sub
    ''' <summary>
    ''' Bound to BtnReprint. Outside points mode it saves and closes once CheckScreenAccess passes;
    ''' in points mode it only prints a duplicate receipt.
    ''' </summary>
    Private Sub SaveAndClose(sender As Object, e As System.EventArgs) Handles BtnReprint.Click
        If Not IsPointsMode Then
            If AppointmentUtilities.CheckScreenAccess("", Nothing) Then
            Else
                Exit Sub
            End If
            ' EndEdit pushes pending header and grid edits into the dataset first; without it, an
            ' uncommitted cell would be left out of the save. An empty line table saves nothing
            ' and keeps the form open.
            TxnBindingSource.EndEdit()
            TxnLineBindingSource.EndEdit()
            If SolvaRex.TxnLine.Rows.Count = 0 Then Exit Sub
            ' A held sale is saved under its HoldId, and HoldId is then cleared; a new sale passes
            ' 0.
            If HoldId > 0 Then
                AppointmentUtilities.SaveTransaction(SolvaRex, HoldId)
                HoldId = Nothing
            Else
                AppointmentUtilities.SaveTransaction(SolvaRex, 0)
            End If
            ' _closeRequested is set before Close, so it is already true when the form's close
            ' events run.
            _closeRequested = True
            Me.Close()
            CloseParentWindow()
        Else
            PrintDuplicateReceipt(False, False, False)
        End If
    End Sub
    Private Sub OpenReceiptPreview(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Shows ReceiptForm for LastInsertedId as a modal dialog.
        Dim Print As New ReceiptForm
        Print.ReceiptNumber = LastInsertedId

        Print.ShowDialog()

    End Sub

    ''' <summary>
    ''' Leaving any tender box refreshes the change due.
    ''' </summary>
    Private Sub RefreshTotals(sender As Object, e As EventArgs) Handles CashTextBox.LostFocus, CheckTextBox.LostFocus, CCTextBox.LostFocus, GiftTextBox.LostFocus, CouponTextBox.LostFocus
        UpdateChangeDue()
    End Sub

    Private Sub OnSummaryIdle(ByVal sender As Object, ByVal e As EventArgs) Handles GiftTextBox.TextChanged
    End Sub

    Private Sub OnListKeyDownIdle(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox2.KeyDown

    End Sub

    ''' <summary>
    ''' A collapsed list is 33 high, and _isRefreshing holds the open state. _isOnline, set on mouse
    ''' down or by Button6, makes the next focus loss only clear the flag instead of collapsing the
    ''' list. Otherwise _isRefreshing is cleared first, so the check below always passes and the
    ''' list collapses, scrolled to its selection.
    ''' </summary>
    Private Sub OnListLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.LostFocus

        If _isOnline = True Then
            _isOnline = False
        Else
            _isCancelled = True
            _isRefreshing = False
            If Not _isRefreshing Then
                ListBox2.Height = 33
                ListBox2.TopIndex = ListBox2.SelectedIndex
                Button6.Height = 33
            End If


            _isCancelled = False
        End If
    End Sub

    Private Sub OnListMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox2.MouseDown
        _isOnline = True
    End Sub

    ''' <summary>
    ''' Each selection change flips the open state. Closing scrolls to the choice and copies
    ''' SelectedValue into EmployeeId; opening grows the list to 207 and shrinks Button6 to 22.
    ''' Clearing _isOnline lets a later focus loss collapse the list.
    ''' </summary>
    Private Sub ToggleListDropdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged

        _isOnline = False
        _isRefreshing = Not _isRefreshing
        If Not _isRefreshing Then
            ListBox2.Height = 33
            ListBox2.TopIndex = ListBox2.SelectedIndex
            EmployeeId = ListBox2.SelectedValue
            Button6.Height = 33
        Else
            ListBox2.Height = 207
            Button6.Height = 22
        End If
        ListBox2.Focus()
    End Sub

    ''' <summary>
    ''' Flips the same state, but sizes the open list at 33 per item when it has fewer than 7 items,
    ''' so 4 items give 132; with more it caps at 207. Setting _isOnline makes the next focus loss
    ''' of ListBox2 leave it as it is.
    ''' </summary>
    Private Sub ToggleListDropdownSized(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        _isRefreshing = Not _isRefreshing

        If Not _isRefreshing Then
            ListBox2.Height = 33
            ListBox2.TopIndex = ListBox2.SelectedIndex
            Button6.Height = 33
        Else
            If ListBox2.Items.Count < 7 Then
                ListBox2.Height = ListBox2.Items.Count * 33
            Else
                ListBox2.Height = 207

            End If

            Button6.Height = 22

        End If
        _isOnline = True
        ListBox2.Focus()

    End Sub

    Private Sub OnDiscountIdleA(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnDiscountIdleB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxnDateDateTimePicker.ValueChanged
    End Sub

    ''' <summary>
    ''' The four select and deselect buttons only set or clear ApplyDiscount by ItemType.
    ''' ApplyDiscounts treats type 1 as retail and type 0 as service, and nothing is recalculated
    ''' until it runs.
    ''' </summary>
    Private Sub MarkRetailItemsForDiscount(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSelAllRet.Click
        For Each trnline As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine.Rows
            If trnline.ItemType = 1 Then trnline.ApplyDiscount = True
        Next
    End Sub

    Private Sub MarkServiceItemsForDiscount(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSelAllServ.Click
        For Each trnline As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine.Rows
            If trnline.ItemType = 0 Then trnline.ApplyDiscount = True
        Next
    End Sub

    Private Sub ClearServiceDiscountFlags(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDeSelAllServ.Click
        For Each trnline As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine.Rows
            If trnline.ItemType = 0 Then trnline.ApplyDiscount = False
        Next
    End Sub

    Private Sub ClearRetailDiscountFlags(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDeselAllRet.Click
        For Each trnline As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine.Rows
            If trnline.ItemType = 1 Then trnline.ApplyDiscount = False
        Next
    End Sub

    ''' <summary>
    ''' Records extra cash or check paid against the saved transaction through TenderForm. Amount
    ''' entry is disabled when the transaction date differs from today, compared as short-date
    ''' strings. The method reads Txn.Rows(0), so Txn must hold a row, and CDec must succeed on the
    ''' check and card boxes.
    ''' </summary>
    Private Sub ShowPaymentDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTips.Click
        Dim TipEntry As New TenderForm
        Dim trnline As SolvaRexDataSet.TxnRow = Nothing

        TipEntry._transactionId = LastInsertedId
        If Format(TxnDateDateTimePicker.Value, "Short Date") <> Format(Today, "Short Date") Then
            TipEntry._amountEntryEnabled = False
        End If

        If CDec(CheckTextBox.Text) > 0 Then TipEntry._tipType = ""
        If CDec(CCTextBox.Text) > 0 Then TipEntry._tipType = ""

        trnline = SolvaRex.Txn.Rows(0)
        ' A Change of 0 or less marks a tip transaction. A null AppliedToTip becomes 0, so the
        ' sums below do not hit DBNull.
        TipEntry._isTipTransaction = (trnline.Change <= 0)
        If trnline.IsAppliedToTipNull() Then
            trnline.AppliedToTip = 0
        End If
        TipEntry._amountDue = trnline.AppliedToTip
        TipEntry._change = 0
        TipEntry._previouslyPaid = trnline.AppliedToTip
        TipEntry._isReadOnly = Not TipEntry._amountEntryEnabled
        TipEntry.ShowDialog()
        ' Cash and check from the dialog are added to AppliedToTip, Cash, Check and
        ' AmountTendered: AppliedToTip 5 plus cash 10 gives 15, and AmountTendered rises by 10.
        ' The new totals are then logged.
        If TipEntry._cashTendered + TipEntry._checkTendered > 0 Then
            Dim cashtips As Decimal
            cashtips = trnline.AppliedToTip + TipEntry._cashTendered + TipEntry._checkTendered
            Dim gatendered As Decimal
            gatendered = trnline.AmountTendered + TipEntry._cashTendered + TipEntry._checkTendered
            trnline.AppliedToTip = cashtips
            trnline.Cash = trnline.Cash + TipEntry._cashTendered
            trnline.Check = trnline.Check + TipEntry._checkTendered
            trnline.AmountTendered = gatendered

            AppointmentUtilities.LogPriceChange(LastInsertedId, gatendered, cashtips, trnline.Cash, trnline.Check)
        End If
        ' When the dialog's _isLoaded is set, raw printer output is sent, plus serial output when
        ' AppState.IsRegex is set.
        If TipEntry._isLoaded Then

            SendRawPrinterData()


            If AppState.IsRegex Then
                AppointmentUtilities.SendSerialData()

            End If
        End If
        TipEntry.Dispose()

    End Sub

    ''' <summary>
    ''' Adds an untaxed ItemType 2 line of Qty 1 at AppState.Rate, but only when that Rate is above
    ''' 0 after GiftCertificateForm closes, whatever the dialog result. CertID comes from
    ''' _newTransactionId and TranID from _lastCertId. The employee is set only when
    ''' EmployeeComboBox has a selection, and _lastReceiptCode is cleared before the totals are
    ''' rebuilt.
    ''' </summary>
    Private Sub AddCertificateLine()
        AppointmentUtilities.ShowPendingReminder()
        Dim certLine As SolvaRexDataSet.TransactionLineRow
        Dim certForm As New GiftCertificateForm
        certForm._selectedClientId = ClientId
        certForm._selectedEmpId = EmployeeId
        certForm.ShowDialog()
        If AppState.Rate > 0 Then
            certLine = SolvaRex.TxnLine.NewTxnLineRow()
            certLine.ItemType = 2
            certLine.Item = ""
            certLine.Description = ""
            certLine.Qty = 1
            certLine.Rate = AppState.Rate
            certLine.Amount = certLine.Qty * certLine.Rate
            certLine.Tax = 0
            certLine.CertID = certForm._newTransactionId
            certLine.TranID = certForm._lastCertId
            certLine.Client_ID = ClientId
            If EmployeeComboBox.SelectedIndex > -1 Then certLine.EmployeeId = EmployeeComboBox.SelectedValue
            SolvaRex.TxnLine.AddTxnLineRow(certLine)
            BuildDepartmentText()
            _lastReceiptCode = ""
            RecalculateTotals()
        End If
    End Sub

    ''' <summary>
    ''' Adds an untaxed ItemType 3 line after two OK dialogs. The certificate lookup's
    ''' AppState.Quantity becomes both the TransactionForm card id and the line's CertID.
    ''' TransactionForm's AmountTextBox then sets Rate through CDec, so its text must be numeric.
    ''' </summary>
    Private Sub AddServiceLine()
        Dim lookup As New CertificateLookupForm
        lookup._certId = ClientId
        lookup.LoadCertsById()
        If lookup.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim cardForm As New TransactionForm
            cardForm.CurrentCardId = AppState.Quantity
            If cardForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim cardLine As SolvaRexDataSet.TransactionLineRow = SolvaRex.TxnLine.NewTxnLineRow()
                cardLine.ItemType = 3
                cardLine.Item = ""
                cardLine.Description = ""
                cardLine.Qty = 1
                cardLine.Rate = CDec(cardForm.AmountTextBox.Text)
                cardLine.Amount = cardLine.Qty * cardLine.Rate
                cardLine.Tax = 0
                cardLine.CertID = AppState.Quantity
                cardLine.TranID = cardForm.LastCertId
                cardLine.Client_ID = ClientId
                If EmployeeComboBox.SelectedIndex > -1 Then cardLine.EmployeeId = EmployeeComboBox.SelectedValue
                SolvaRex.TxnLine.AddTxnLineRow(cardLine)
                BuildDepartmentText()
                _lastReceiptCode = ""
                RecalculateTotals()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same keystroke filter as OnAmountKeyPress: a True result discards the key.
    ''' </summary>
    Private Sub OnFormKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub

    Private Sub OnFormShownIdle(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Filters keys in the four discount boxes; ApplyDiscounts still resets any non-numeric
    ''' leftover to 0.
    ''' </summary>
    Private Sub OnTenderKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbServiceDiscount.KeyPress, tbRetailDiscount.KeyPress, tbServiceDiscountCash.KeyPress, tbRetailDiscountCash.KeyPress
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub

    Private Sub OnFormActivateIdle(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbServiceDiscount.TextChanged

    End Sub

    ''' <summary>
    ''' Refreshes service lines (ItemType 0). Rate is replaced by FindCertificateAmount for the
    ''' line's Item_ID, with the current Rate passed in. Amount, discount and Tax then follow the
    ''' cell-edit formula, always with the line's TaxRate: Qty 1, Rate 60, DiscountRate 25 and
    ''' TaxRate 5 give Amount 45 and Tax 2.25. Other item types are left as they are.
    ''' </summary>
    Private Sub RecalculateLineTotals()
        For Each trnline As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine.Rows

            If trnline.ItemType = 0 Then

                trnline.Rate = FindCertificateAmount(trnline.Item_ID, trnline.Rate)
                trnline.Amount = trnline.Qty * trnline.Rate
                If trnline.DiscountRate > 0 Then
                    trnline.Amount = trnline.Amount - ((trnline.Amount * trnline.DiscountRate) / 100)
                End If
                If trnline.Taxable = True Then
                    trnline.Tax = (trnline.Amount * trnline.TaxRate) / 100
                Else
                    trnline.Tax = 0
                End If

            End If

        Next
        ' Totals are rebuilt once, after every line is updated.
        RecalculateTotals()
    End Sub

End Class
End Namespace
