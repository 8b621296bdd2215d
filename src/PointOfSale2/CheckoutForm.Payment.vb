' Builds transaction lines into the shared dataset and completes payment for the checkout form.
' AddTxnLine turns a chosen service, retail item, gift certificate, package or prepaid sale into a
' TxnLine row, with its tax, and always ends by recalculating totals. OnPayClick either undoes the
' last points transaction by deleting its database rows, or runs a sale or refund through the
' tender dialogs. A completed sale then posts stock changes and prepaid sales, prints, and can
' launch a card program or send an SMS. CopyTxnWithDiscountLines returns a copy of a transaction
' for output, with each discount shown as its own negative line.
Imports Session
Imports SolvaRex
Imports Utilities

Namespace PointOfSale2
    Partial Public Class CheckoutForm
        Inherits Form

#Region "Class Variables"

#End Region

        ''' <summary>
        ''' Chooses the line layout by itemtype: 0 service, 1 retail, 2 product (adds nothing), 3
        ''' gift certificate, 4 package sale, 5 prepaid sale. PackageSale_Row is read only by cases
        ''' 4 and 5 and must be non-null there. cogs2 is read only by the service case. When a
        ''' lookup finds nothing, or the certificate dialog is cancelled, no line is added, but
        ''' RecalculateTotals still runs.
        ''' </summary>
        Private Sub AddTxnLine(itemtype As Integer, itemID As Integer, qty As Integer, rate As Decimal, PackageSale_Row As SolvaRexDataSet.PrePaySalesRow, Optional cogs2 As AppointmentUtilities.Tally() = Nothing)
            Dim NewServices() As SolvaRexDataSet.ServiceRow
            Dim NewRetail() As SolvaRexDataSet.RetailRow
            Dim NewAddRow As SolvaRexDataSet.TransactionLineRow
            Dim NewPackageSale_Row As SolvaRexDataSet.PrePaySalesRow
            Dim NewPackageSale_Rows() As SolvaRexDataSet.PrePaySalesRow
            Dim NewPrePay_Row As SolvaRexDataSet.PrePaySalesRow
            Dim NewPrePay_Rows() As SolvaRexDataSet.PrePaySalesRow
            Dim ClientCard_Form As GiftCertificates4.CertificateLookupForm
            Dim TaxRate As Decimal
            Dim NewPrePaySale_Row As SolvaRexDataSet.PrePaySalesRow
            Dim Column1 As DataColumn

            Select Case itemtype
                Case 0
                    'service
                    NewServices = SolvaRex.Service.Select("Service_ID = " & itemID)
                    If NewServices.Length > 0 Then
                        Dim NewService As SolvaRexDataSet.ServiceRow
                        NewService = NewServices(0)
                        NewAddRow = SolvaRex.TxnLine.NewTxnLineRow
                        NewAddRow.ItemType = itemtype
                        NewAddRow.Item = NewService.Service_Number
                        NewAddRow.Description = NewService.Description

                        NewAddRow.Qty = qty
                        If EmployeeComboBox.SelectedIndex > -1 Then
                            NewAddRow.EmployeeId = EmployeeComboBox.SelectedValue
                        End If
                        NewAddRow.Client_ID = ClientId
                        NewAddRow.ClientName = AppointmentUtilities.GetClientContact(ClientId, False)

                        ' FindCertificateAmount may replace the caller's rate before tax handling,
                        ' so the replaced rate is the one that gets taxed.
                        rate = FindCertificateAmount(itemID, rate)

                        ' A null TaxRate is written back to the service row itself as 0, so later
                        ' reads of that row in this dataset see 0 rather than null.
                        If NewService.IsTaxRateNull() Then
                            NewService.TaxRate = 0
                        End If

                        ' While IsFirstLaunch is set the incoming rate is treated as tax-inclusive
                        ' and the tax is taken back out. For example, rate 110 with TaxRate 10
                        ' gives 110 / 1.1 = 100; qty 2 gives Amount 200 and, if taxable, Tax 20.
                        If AppState.IsFirstLaunch = True Then
                            If NewService.TaxRate <> 0 Then
                                rate = rate / (1 + (NewService.TaxRate / 100))
                            End If
                        End If
                        NewAddRow.Rate = rate
                        NewAddRow.Amount = NewAddRow.Qty * NewAddRow.Rate
                        NewAddRow.Tax = 0
                        NewAddRow.Taxable = NewService.Taxable
                        NewAddRow.TaxRate = NewService.TaxRate
                        ' Service tax rates are percentages, so the amount is divided by 100; the
                        ' line stores the service's rate even when it is not taxable.
                        If NewService.Taxable = True Then
                            NewAddRow.Tax = (NewAddRow.Amount * NewService.TaxRate) / 100
                        Else
                            NewAddRow.Tax = 0
                        End If
                        NewAddRow.Item_ID = NewService.Service_ID
                        SolvaRex.TxnLine.AddTxnLineRow(NewAddRow)

                        ' Each Tally becomes a back-bar row tied to this service line by TxnLineID
                        ' and stamped with the line's employee and the picker's date. Its fields
                        ' are copied across as the assignments show. ApplyStockChanges later posts
                        ' these rows, and OnPayClick saves them through BBarAdapter.
                        If cogs2 IsNot Nothing Then
                            For Each TallyItem As AppointmentUtilities.Tally In cogs2
                                Dim BackBarRow As SolvaRexDataSet.BackBarTxnLineRow = SolvaRex.BackBarTxnLine.NewBackBarTxnLineRow
                                BackBarRow.TxnLineID = NewAddRow.TxnLineID
                                BackBarRow.Emp_ID = NewAddRow.EmployeeId
                                BackBarRow.Retail_ID = TallyItem.Quantity
                                BackBarRow.Cost = TallyItem.Subtotal
                                BackBarRow.WholesaleCost = TallyItem.Balance
                                BackBarRow.Qty = TallyItem.Visits
                                BackBarRow.TxnDate = TxnDateDateTimePicker.Value

                                SolvaRex.BackBarTxnLine.AddBackBarTxnLineRow(BackBarRow)

                            Next

                        End If

                    End If


                Case 1
                    'retail
                    NewRetail = SolvaRex.Retail.Select("Retail_ID = " & itemID)
                    If NewRetail.Length > 0 Then
                        Dim NewRetail2 As SolvaRexDataSet.RetailRow
                        NewRetail2 = NewRetail(0)
                        NewAddRow = SolvaRex.TxnLine.NewTxnLineRow
                        NewAddRow.ItemType = itemtype
                        NewAddRow.Item = NewRetail2.Part_Number
                        NewAddRow.Description = NewRetail2.Description

                        NewAddRow.Qty = qty
                        NewAddRow.Rate = rate
                        NewAddRow.Amount = NewAddRow.Qty * NewAddRow.Rate
                        NewAddRow.Taxable = NewRetail2.Taxable
                        ' AppState.Tax is a fraction here, unlike service rates: it is multiplied
                        ' by 100 for the stored TaxRate and used directly for the tax. For
                        ' example, Tax 0.08 on Amount 50 stores TaxRate 8 and Tax 4.
                        NewAddRow.TaxRate = AppState.Tax * 100
                        If NewRetail2.Taxable = True Then
                            NewAddRow.Tax = NewAddRow.Amount * AppState.Tax
                        Else
                            NewAddRow.Tax = 0
                        End If
                        NewAddRow.Item_ID = NewRetail2.Retail_ID

                        ' Retail, package and prepaid lines set EmployeeId to 0 when no employee
                        ' is chosen. OnPayClick later fills every 0 with the form's EmployeeId.
                        If EmployeeComboBox.SelectedIndex > -1 Then
                            NewAddRow.EmployeeId = EmployeeComboBox.SelectedValue
                        Else
                            NewAddRow.EmployeeId = 0
                        End If
                        NewAddRow.Client_ID = ClientId
                        NewAddRow.ClientName = AppointmentUtilities.GetClientContact(ClientId, False)
                        SolvaRex.TxnLine.AddTxnLineRow(NewAddRow)
                    End If


                Case 2
                    'product
                Case 3
                    'gift certificate
                    ClientCard_Form = New GiftCertificates4.CertificateLookupForm
                    ClientCard_Form._certId = ClientId
                    ClientCard_Form.LoadCertsById()
                    If ClientCard_Form.ShowDialog() = DialogResult.OK Then
                        NewAddRow = SolvaRex.TxnLine.NewTxnLineRow
                        NewAddRow.ItemType = itemtype
                        ' The line's Item text is built from the card number the dialog chose, and
                        ' quantity is fixed at 1 whatever qty was passed.
                        NewAddRow.Item = "Item No: " & ClientCard_Form._cardNumber
                        NewAddRow.Description = "Gift Certificate: "

                        NewAddRow.Qty = 1
                        NewAddRow.Rate = rate
                        NewAddRow.Amount = NewAddRow.Qty * NewAddRow.Rate
                        If EmployeeComboBox.SelectedIndex > -1 Then
                            NewAddRow.EmployeeId = EmployeeComboBox.SelectedValue
                        End If
                        NewAddRow.Client_ID = ClientId
                        NewAddRow.ClientName = AppointmentUtilities.GetClientContact(ClientId, False)
                        SolvaRex.TxnLine.AddTxnLineRow(NewAddRow)
                        ' CInt raises an exception if the dialog's certificate id text is not
                        ' numeric, and that happens after the line has already been added.
                        AppState.Quantity = CInt(ClientCard_Form.CertIDTextBox.Text)

                    End If


                Case 4  'package sale

                    ' A one-element array is built so the package row can be merged back into the
                    ' dataset at the end of this case.
                    ReDim NewPackageSale_Rows(0)
                    NewPackageSale_Rows(0) = PackageSale_Row

                    NewPackageSale_Row = PackageSale_Row
                    NewAddRow = SolvaRex.TxnLine.NewTxnLineRow
                    NewAddRow.ItemType = itemtype
                    NewAddRow.Item = "Package Sale"
                    ' Item_ID points at the package's service, not at the package record; the
                    ' package itself is identified through ItemNumber.
                    NewAddRow.Item_ID = NewPackageSale_Row.Service_ID
                    NewAddRow.Description = NewPackageSale_Row.Description

                    NewAddRow.Qty = qty
                    NewAddRow.Rate = rate

                    NewAddRow.Amount = NewAddRow.Qty * NewAddRow.Rate
                    '8/26/2017, handle taxable/nontaxable for packages
                    NewAddRow.Taxable = NewPackageSale_Row.Taxable

                    NewAddRow.ItemNumber = NewPackageSale_Row.PrePay_Number

                    ' The tax rate comes from the package's linked service. The line's Taxable
                    ' flag comes from the package row, but whether tax is charged follows the
                    ' service's own Taxable flag. With no matching service, both tax and rate are
                    ' 0.
                    NewServices = SolvaRex.Service.Select("Service_ID = " & NewPackageSale_Row.Service_ID)
                    TaxRate = 0
                    If NewServices.Length > 0 Then
                        If NewServices(0).IsTaxRateNull() Then
                            NewServices(0).TaxRate = 0
                        End If
                        TaxRate = NewServices(0).TaxRate
                        NewAddRow.TaxRate = TaxRate
                        If NewServices(0).Taxable = True Then
                            NewAddRow.Tax = (NewAddRow.Amount * TaxRate) / 100
                        Else
                            NewAddRow.Tax = 0
                        End If
                    Else
                        NewAddRow.Tax = 0
                        NewAddRow.TaxRate = 0
                    End If

                    If EmployeeComboBox.SelectedIndex > -1 Then
                        NewAddRow.EmployeeId = EmployeeComboBox.SelectedValue
                    Else
                        NewAddRow.EmployeeId = 0
                    End If
                    NewAddRow.Client_ID = ClientId
                    NewAddRow.ClientName = AppointmentUtilities.GetClientContact(ClientId, False)

                    SolvaRex.TxnLine.AddTxnLineRow(NewAddRow)
                    ' The package row is stamped with the new line's id, the sale date and the
                    ' computed tax, so it stays linked to this line once merged.
                    PackageSale_Row.TxnLineID = NewAddRow.TxnLineID

                    PackageSale_Row.TxnDate = TxnDateDateTimePicker.Value
                    PackageSale_Row.Tax = NewAddRow.Tax


                    ' Merge brings the updated package row into the shared dataset;
                    ' ReleasePrePayItems later reads the line's ItemNumber for type 4.
                    SolvaRex.Merge(NewPackageSale_Rows)

                Case 5 'prepaid sale

                    ReDim NewPrePay_Rows(0)
                    NewPrePay_Rows(0) = PackageSale_Row

                    NewPrePay_Row = PackageSale_Row
                    NewAddRow = SolvaRex.TxnLine.NewTxnLineRow
                    NewAddRow.ItemType = itemtype
                    NewAddRow.Item = "PrePaid"
                    NewAddRow.Item_ID = NewPrePay_Row.Service_ID
                    ' AddInfo carries the prepaid record's id on the line, while Item_ID again
                    ' holds the linked service.
                    NewAddRow.AddInfo = NewPrePay_Row.PrePaySales_ID
                    NewAddRow.Description = NewPrePay_Row.Description

                    NewAddRow.Qty = qty
                    NewAddRow.Rate = rate
                    NewAddRow.Amount = NewAddRow.Qty * NewAddRow.Rate
                    '8/26/2017, handle taxable/nontaxable for packages
                    NewAddRow.Taxable = NewPrePay_Row.Taxable

                    NewAddRow.ItemNumber = NewPrePay_Row.PrePay_Number

                    ' Same tax lookup as the package case: rate from the service, charged only
                    ' when that service is taxable, and zero when no service matches.
                    NewServices = SolvaRex.Service.Select("Service_ID = " & NewPrePay_Row.Service_ID)
                    TaxRate = 0
                    If NewServices.Length > 0 Then
                        If NewServices(0).IsTaxRateNull() Then
                            NewServices(0).TaxRate = 0
                        End If
                        TaxRate = NewServices(0).TaxRate
                        NewAddRow.TaxRate = TaxRate
                        If NewServices(0).Taxable = True Then
                            NewAddRow.Tax = (NewAddRow.Amount * TaxRate) / 100
                        Else
                            NewAddRow.Tax = 0
                        End If
                    Else
                        NewAddRow.Tax = 0
                        NewAddRow.TaxRate = 0
                    End If

                    If EmployeeComboBox.SelectedIndex > -1 Then
                        NewAddRow.EmployeeId = EmployeeComboBox.SelectedValue
                    Else
                        NewAddRow.EmployeeId = 0
                    End If
                    NewAddRow.Client_ID = ClientId
                    NewAddRow.ClientName = AppointmentUtilities.GetClientContact(ClientId, False)


                    SolvaRex.TxnLine.AddTxnLineRow(NewAddRow)
                    ' The passed row gets the line id, date and tax before it is copied below, so
                    ' the copy carries them too.
                    PackageSale_Row.TxnLineID = NewAddRow.TxnLineID
                    PackageSale_Row.TxnDate = TxnDateDateTimePicker.Value
                    PackageSale_Row.Tax = NewAddRow.Tax


                    ' A new PrePaySales row is filled from the passed row column by column rather
                    ' than merged. Null columns are skipped, so the new row keeps its column
                    ' defaults for them.
                    NewPrePaySale_Row = SolvaRex.PrePaySales.NewPrePaySalesRow

                    For Each Column1 In SolvaRex.PrePaySales.Columns
                        If Not NewPrePay_Row.IsNull(Column1.ColumnName) Then
                            NewPrePaySale_Row(Column1.ColumnName) = NewPrePay_Row(Column1.ColumnName)
                        End If
                    Next


                    ' Rows added here are the ones ApplyTxnIdToPrePays stamps with the saved
                    ' transaction id and hands to ProcessPrePaySales.
                    SolvaRex.PrePaySales.AddPrePaySalesRow(NewPrePaySale_Row)

                ' Any other itemtype only shows a message; nothing is added.
                Case Else
                    MsgBox("Error, must select service, product, prepaid item, retail, gift certificate or package sale")
            End Select


            ' Runs on every path, including when no line was added, so the totals always match the
            ' current lines.
            RecalculateTotals()

        End Sub

        ''' <summary>
        ''' Posts stock effects for every line in TxnLine. Pass True when undoing a sale: quantities
        ''' and amounts are then negated and back-bar rows are left alone. Pass False for a normal
        ''' sale, which also posts every back-bar row.
        ''' </summary>
        Private Sub ApplyStockChanges(Optional ByVal Returningitems_Bool As Boolean = False)

            For Each Itemrow1 As SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine

                ' Retail lines (type 1) go to ApplyPayment by Item with their Qty, negated on
                ' return. For example, a line with Qty 3 posts 3 on a sale and -3 on a return.
                If Itemrow1.ItemType = 1 Then
                    If Returningitems_Bool = True Then
                        AppointmentUtilities.ApplyPayment(Itemrow1.Item, -Itemrow1.Qty, False)

                        ' Only on returns, and only when HasUpdate is set, a negative-amount
                        ' transaction tagged "Change_Components" is also saved for each retail
                        ' line.
                        If AppState.HasUpdate Then
                            App.DataAccess.DatabaseHelper.SaveTransaction("", Itemrow1.EmpCode, -Itemrow1.Amount, Now, "Change_Components", 0, 0)

                        End If

                    Else
                        AppointmentUtilities.ApplyPayment(Itemrow1.Item, Itemrow1.Qty, False)
                    End If
                End If

                ' Service lines (type 0) have no stock call; they only save a reversing
                ' transaction with negative amount and quantity, on returns with HasUpdate set.
                If Itemrow1.ItemType = 0 Then
                    If Returningitems_Bool AndAlso AppState.HasUpdate Then
                        App.DataAccess.DatabaseHelper.SaveTransaction("", Itemrow1.EmpCode, -Itemrow1.Amount, Now, "Change_Equals_Tender", Itemrow1.Item_ID, -Itemrow1.Qty)

                    End If

                End If


            Next

            ' Back-bar rows are posted with the third argument True and Retail_ID passed as text.
            ' This happens only on a sale; a return makes no back-bar stock call here.
            If Returningitems_Bool = False Then
                For Each BackbarRow1 As SolvaRexDataSet.BackBarTxnLineRow In SolvaRex.BackBarTxnLine
                    AppointmentUtilities.ApplyPayment(CStr(BackbarRow1.Retail_ID), BackbarRow1.Qty, True)
                Next
            Else

            End If

        End Sub

        ''' <summary>
        ''' Stamps every pending PrePaySales row with the saved transaction id, then passes all of
        ''' them to ProcessPrePaySales. OnPayClick calls this after saving, with the TxnID of the
        ''' first Txn row.
        ''' </summary>
        Public Sub ApplyTxnIdToPrePays(txid As Integer)

            Dim PrePaySale_Row1 As SolvaRexDataSet.PrePaySalesRow


            ' An empty table skips both the stamping and the processing call.
            If SolvaRex.PrePaySales.Rows.Count > 0 Then
                For Each PrePaySale_Row1 In SolvaRex.PrePaySales.Rows
                    PrePaySale_Row1.TxnID = txid
                Next
                ' Select with no filter returns every row of the table, so all pending prepaid
                ' rows are processed together.
                AppointmentUtilities.ProcessPrePaySales(SolvaRex.PrePaySales.Select)

            End If

        End Sub

        ''' <summary>
        ''' Walks every line when a points transaction is cleared: type 2 lines pass their CertID to
        ''' LogSaleNumber and type 3 lines pass their TranID to LogIndex. Other types are ignored.
        ''' </summary>
        Private Sub ReleaseCertsAndTransfers()

            Dim Itemrow1 As SolvaRexDataSet.TransactionLineRow

            For Each Itemrow1 In SolvaRex.TxnLine
                If Itemrow1.ItemType = 2 Then
                    AppointmentUtilities.LogSaleNumber(Itemrow1.CertID)
                End If

                If Itemrow1.ItemType = 3 Then

                    AppointmentUtilities.LogIndex(Itemrow1.TranID)

                End If
            Next

        End Sub

        ''' <summary>
        ''' Walks every line when a points transaction is cleared. Package lines (4) pass their
        ''' ItemNumber to LogMessage and their TxnId to LogCode; prepaid lines (5) pass only TxnId
        ''' to LogCode.
        ''' </summary>
        Private Sub ReleasePrePayItems()

            Dim row1 As SolvaRexDataSet.TransactionLineRow

            For Each row1 In SolvaRex.TxnLine
                Select Case row1.ItemType
                    Case 4  'package 
                        AppointmentUtilities.LogMessage(row1.ItemNumber)

                        AppointmentUtilities.LogCode(row1.TxnId)

                    Case 5  'prepaid sale

                        AppointmentUtilities.LogCode(row1.TxnId)

                End Select

            Next

        End Sub

        Private Sub ClearState()


        End Sub


        ''' <summary>
        ''' Two flows share this button. In points mode it clears the transaction identified by
        ''' LastInsertedId. Otherwise it validates the lines and takes payment, through a refund
        ''' path for negative totals or a sale path. Both flows fall through to the shared tail
        ''' below, which releases holds, closes the parent window and offers the card program and
        ''' SMS. Validation failures, cancelled dialogs and the refund path return before that tail.
        ''' </summary>
        Private Sub OnPayClick(sender As Object, e As EventArgs) Handles btnsave.Click

            Dim AutoPayment_Form As PasswordPrompt.PasswordForm
            Dim DeleteCommand As OleDb.OleDbCommand
            Dim strSQL1 As String
            Dim SalesClearForm As InputPrompts.TextInputDialog

            Dim Itemrow As SolvaRexDataSet.TransactionLineRow
            Dim ClientRow1 As SolvaRexDataSet.ClientRow

            Dim GiftCertificateBalanceForm1 As Tender.TenderDialog

            ' Points mode needs "Purchase Points" screen access. In high contrast mode it also
            ' needs a password prompt, whose EmployeeId is kept in PendingCount.
            If IsPointsMode = True Then
                If Not AppointmentUtilities.CheckScreenAccess("Purchase Points", Nothing) Then Return
                If AppState.IsHighContrast Then
                    AutoPayment_Form = New PasswordPrompt.PasswordForm
                    If AutoPayment_Form.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return
                    AppState.PendingCount = AutoPayment_Form.EmployeeId
                End If


                ' Answering No skips the whole clearing block but still reaches the shared tail
                ' below.
                If MsgBox("Return and/or purchase of additional points will not change the points transaction, the new point balance will be the old point balance minus the points used in the transaction", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    strSQL1 = ""

                    ' The passcode entered here is only passed, with LastInsertedId, to
                    ' LogUserAction; cancelling the dialog returns before anything is deleted.
                    SalesClearForm = New InputPrompts.TextInputDialog
                    SalesClearForm.tboxpanel.Visible = True
                    SalesClearForm.Label2.Text = "Clear Points Transaction Passcode"
                    SalesClearForm.Cancel_Button.Visible = True
                    SalesClearForm.TextBox1.Focus()
                    If SalesClearForm.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return
                    strSQL1 = SalesClearForm.EnteredText

                    AppointmentUtilities.LogUserAction(LastInsertedId, strSQL1)

                    ' Each delete first reopens dbconn if it is not open, so a closed connection
                    ' does not stop the sequence partway through.
                    If dbconn.State <> ConnectionState.Open Then
                        dbconn.Open()
                    End If
                    ' Order matters: back-bar rows go first, then stock is reversed and
                    ' certificates, the record id and prepaid items are released. Point lines, the
                    ' point transaction and finally the Txn row follow, all keyed by
                    ' LastInsertedId.
                    DeleteCommand = New OleDb.OleDbCommand("DELETE FROM BackBarTxnLine WHERE TxnID = " & CStr(LastInsertedId), dbconn)
                    DeleteCommand.ExecuteNonQuery()

                    ' Stock reversal reads the lines still held in the dataset, not the database
                    ' rows just deleted.
                    ApplyStockChanges(True)

                    ReleaseCertsAndTransfers()

                    AppointmentUtilities.LogRecordId(LastInsertedId)

                    ReleasePrePayItems()

                    If dbconn.State <> ConnectionState.Open Then
                        dbconn.Open()
                    End If
                    DeleteCommand = New OleDb.OleDbCommand("DELETE FROM PointTxnLine WHERE PointTxnID = " & CStr(LastInsertedId), dbconn)
                    DeleteCommand.ExecuteNonQuery()

                    If dbconn.State <> ConnectionState.Open Then
                        dbconn.Open()
                    End If
                    DeleteCommand = New OleDb.OleDbCommand("DELETE FROM PointTxn WHERE PointTxnID = " & CStr(LastInsertedId), dbconn)
                    DeleteCommand.ExecuteNonQuery()


                    If dbconn.State <> ConnectionState.Open Then
                        dbconn.Open()
                    End If
                    DeleteCommand = New OleDb.OleDbCommand("DELETE FROM Txn WHERE TxnID = " & CStr(LastInsertedId), dbconn)
                    DeleteCommand.ExecuteNonQuery()

                    ' Subtracts the points used from the shown balance and floors the result at
                    ' zero. For example, 120 - 30 shows 90, while 20 - 30 shows 0.
                    PointBalanceTextBox.Text = CStr(AppointmentUtilities.ParseInteger(PointBalanceTextBox.Text) - AppointmentUtilities.ParseInteger(PointsTextBox.Text))
                    If CInt(PointBalanceTextBox.Text) < 0 Then
                        PointBalanceTextBox.Text = CStr(0)
                    End If

                    ' Commits the edited balance to the Client row before the adapter writes the
                    ' Client table.
                    ClientBindingSource.EndEdit()
                    ClientAdapter.Update(SolvaRex.Client)

                    AppState.IsFirstRun = True

                    ' Asks a refresher, when one is set, to reload the balance for this client;
                    ' any error from it is ignored.
                    If IsNothing(ClientRefresher) = False Then
                        Try
                            ClientRefresher.RefreshPointBalance(CInt(Client_IDTextBox.Text))
                        Catch restart_ex As Exception
                        End Try
                    End If

                    Me.DialogResult = Windows.Forms.DialogResult.OK

                    Me.Close()
                End If

            Else    'sale or edit or return

                ' A sale needs at least one line and a form-level employee; either failure returns
                ' before the form is disabled.
                If TxnLineBindingSource.List.Count = 0 Then
                    MsgBox("Error, must select service, product, prepaid item, retail, gift certificate or package sale")
                    PosTab.Focus()
                    Return
                End If

                If EmployeeId = 0 Then
                    MsgBox("All lines must have an employee selected")
                    ToggleListDropdownSized(Me, New System.EventArgs)
                    ListBox2.Focus()
                    Return
                End If

                'verify ticket number is not blank
                If AppState.AutoSave Then
                    ' With AutoSave on, a ticket number of only blanks counts as missing.
                    If TicketNumberTextBox.Text.Trim.Length = 0 Then
                        MsgBox("A ticket number is required for the Sale")
                        TicketNumberTextBox.Focus()
                        Return

                    End If

                End If


                Dim IsGiftCert As Boolean = False

                ' Lines without an employee inherit the form's EmployeeId and its name. Any gift
                ' certificate line (type 3) is noted so the tender form can be told below.
                For Each Itemrow In SolvaRex.TxnLine.Rows
                    If Itemrow.EmployeeId = 0 Then
                        Itemrow.EmployeeId = EmployeeId
                        Itemrow.EmpName = AppointmentUtilities.GetEmployeeName(EmployeeId)
                    End If
                    If Itemrow.ItemType = 3 Then
                        IsGiftCert = True
                    End If

                Next
                ' The form stays disabled while the payment dialogs run; every path that returns
                ' from here on re-enables it first.
                Me.Enabled = False

                TxnBindingSource.EndEdit()

                ' A negative total is handled as a refund through its own tender dialog and always
                ' returns, skipping the sale path and the shared tail.
                If CDbl(AmountTextBox.Text) < 0 Then

                    If MsgBox("Refunding without the tender may result in the amount being kept on the account and still being credited to use in the future if refunding credit to Client.  Do you wish to continue?", MsgBoxStyle.YesNo, "Refund without tender") = MsgBoxResult.Yes Then
                        GiftCertificateBalanceForm1 = New Tender.TenderDialog(Me)
                        GiftCertificateBalanceForm1.AmountTextBox.Text = AmountTextBox.Text
                        If GiftCertificateBalanceForm1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            ' The refund posts stock with the sale sign (False), runs the hold
                            ' logging itself, and can print a duplicate receipt marked to void
                            ' client credit.
                            ApplyStockChanges(False)
                            If HoldId > 0 Then
                                AppointmentUtilities.LogTransactionMessages(HoldId)
                                HoldId = 0
                            End If
                            If MsgBox("Automatically void credit to client for this refund?", MsgBoxStyle.YesNo, "Void credit to client") = MsgBoxResult.Yes Then
                                PrintDuplicateReceipt(True, False, True)

                            End If
                            Me.Enabled = True
                            CloseParentWindow()
                            _closeRequested = True

                            Me.Close()
                            Return
                        Else
                            Me.Enabled = True
                            PosTab.Focus()
                            Return
                        End If
                    Else
                        Me.Enabled = True
                        PosTab.Focus()
                        Return
                    End If

                End If

                'Sale transaction 

                Dim PaymentForm As New Checkout2.TenderForm(Me)
                ' The tender form starts from the current total, the client's id, the loyalty and
                ' member flags, and whether a gift certificate is being sold. _ptLimit starts at
                ' 0, meaning no points discount.
                PaymentForm.AmountTextBox.Text = AmountTextBox.Text

                PaymentForm._clientId = ClientId
                PaymentForm._giftApplied = CanUsePoints
                PaymentForm._giftRequested = HasMemberDiscount

                PaymentForm._giftCapDisabled = IsGiftCert

                PaymentForm._ptLimit = 0

                ' Reloads this client into a fresh dataset to build the card holder name; Rows(0)
                ' requires the client to exist. Null first or last names become empty strings, and
                ' Trim removes the gap when one is missing.
                ClientAdapter.SelectCommand.CommandText = "SELECT * FROM Client WHERE Client_ID = " & CStr(ClientId) & ""

                Dim Client_DataSet = New SolvaRexDataSet
                ClientAdapter.Fill(Client_DataSet)
                ClientRow1 = Client_DataSet.Client.Rows(0)
                If ClientRow1.IsFnameNull() Then ClientRow1.Fname = ""
                If ClientRow1.IsLnameNull() Then ClientRow1.Lname = ""


                PaymentForm._cardHolderName = Trim(ClientRow1.Fname & " " & ClientRow1.Lname)

                ' The fresh client row replaces whatever Client rows the shared dataset held, so
                ' the Update after payment writes this row.
                SolvaRex.Client.Clear()
                SolvaRex.Merge(Client_DataSet)

                ' A points discount is offered only when loyalty applies and the shown balance is
                ' at least AppState.LineCount. The amount is CInt(LineCount * Total) / 100. For
                ' example, LineCount 500 with Total 2 gives 1000 / 100 = 10.00.
                If LoyaltyApplied And ParseDecimalOrZero(PointBalanceTextBox1.Text) >= AppState.LineCount Then
                    Dim YesNoForm As New InputPrompts.TextInputDialog

                    YesNoForm.Cancel_Button.Visible = True
                    YesNoForm.Cancel_Button.Text = "NO"
                    YesNoForm.OK_Button.Text = "YES"

                    YesNoForm.Label1.Text = "Discount of " & Format(CInt(ParseDecimalOrZero(CStr(AppState.LineCount)) * AppState.Total) / 100, "0.00") & " available. Would you like to use it?"
                    YesNoForm.Cancel_Button.Visible = True
                    YesNoForm.Cancel_Button.TabIndex = 0
                    ' If accepted, the discount becomes the tender form's limit, capped at the
                    ' amount due. A 10.00 discount on a 7.50 sale is cut to 7.50.
                    If YesNoForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        'discount points for this transaction
                        PaymentForm._ptLimit = CInt(ParseDecimalOrZero(CStr(AppState.LineCount)) * AppState.Total) / 100

                        If PaymentForm._ptLimit > ParseDecimalOrZero(AmountTextBox.Text) Then
                            'allow discount to be given
                            'as credit to profit only
                            PaymentForm._ptLimit = ParseDecimalOrZero(AmountTextBox.Text)
                        End If
                    End If

                End If

                ' The limit is also shown in the tender form's text box, as 0 when no discount was
                ' taken.
                PaymentForm.ptText.Text = PaymentForm._ptLimit


                Me.Enabled = False


                ' Cancelling the tender dialog returns with nothing saved.
                If PaymentForm.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                    Me.Enabled = True
                    Return
                End If
                Me.Enabled = True

                If TxnLineBindingSource.List.Count > 0 Then

                    If LoyaltyApplied Then
                        ' The new balance adds this sale's points and subtracts what the tender
                        ' form reports in _ptCommission. For example, balance 100, points 20 and 5
                        ' used gives 115.
                        PointBalanceTextBox.Text = CStr((AppointmentUtilities.ParseInteger(PointBalanceTextBox.Text) + AppointmentUtilities.ParseInteger(PointsTextBox.Text)) - PaymentForm._ptCommission)
                        PointsTextBox.Text = CStr(AppointmentUtilities.ParseInteger(PointsTextBox.Text))
                    End If

                    ' The sale date becomes the client's last-in date and is also kept in
                    ' AppState.DueDate before the client row is saved.
                    LastinDateTimePicker.Value = TxnDateDateTimePicker.Value
                    AppState.DueDate = LastinDateTimePicker.Value
                    ClientBindingSource.EndEdit()

                    ClientAdapter.Update(SolvaRex.Client)


                    ' Back-bar rows are saved before stock is posted, then prepaid sales are
                    ' stamped with the TxnID of the first Txn row; that row must exist here.
                    BBarAdapter.Update(SolvaRex.BackBarTxnLine)
                    ApplyStockChanges()
                    ApplyTxnIdToPrePays(CInt(SolvaRex.Txn.Rows(0).Item("TxnID")))

                    AppState.IsFirstRun = True

                    ' Prefixing "0" lets an empty balance text become 0 instead of failing the
                    ' conversion.
                    AppState.Index = CInt("0" & PointBalanceTextBox.Text)


                    Dim PortalForm As ClientManagement.ClientForm

                    ' A portal form that is already open gets its point balance refreshed for this
                    ' client.
                    If AppointmentUtilities.FindOpenForm("PortalPopupForm") IsNot Nothing Then
                        PortalForm = AppointmentUtilities.FindOpenForm("PortalPopupForm")
                        PortalForm.RefreshPointBalance(CInt(Client_IDTextBox.Text))
                    End If

                    ' IsMultiline chooses between the receipt routine and the raw printer output;
                    ' IsRegex also sends serial data.
                    If AppState.IsMultiline Then
                        SendAndPrintReceipt()
                    Else
                        SendRawPrinterData()

                    End If

                    If AppState.IsRegex Then
                        AppointmentUtilities.SendSerialData()
                    End If


                    Dim PaymentForm2 As New PointOfSale.Tender.TenderForm

                    ' The second tender form shows the money summary. A print button is offered
                    ' when IsRegex is set, or when IsWordMatch is set without IsMultiline.
                    If AppState.IsRegex Or ((Not AppState.IsMultiline) And AppState.IsWordMatch) Then
                        PaymentForm2._saleForm = Me
                        PaymentForm2.cmdPrint.Visible = True
                    End If

                    ' Tendered, due and change are parsed from the text boxes; unparseable text
                    ' becomes 0.
                    PaymentForm2._amountTendered = ParseDecimalOrZero(tbTendered.Text)
                    PaymentForm2._amountDue = ParseDecimalOrZero(AmountTextBox.Text)
                    PaymentForm2._pendingBalance = ParseDecimalOrZero(tbChange.Text)

                    ' A null PackageSaleTotal is set to 0 first, so CDec does not fail on DBNull;
                    ' the value is passed as _tipAmount.
                    If SolvaRex.Txn.Rows(0).IsNull("PackageSaleTotal") Then
                        SolvaRex.Txn.Rows(0).Item("PackageSaleTotal") = 0
                    End If
                    PaymentForm2._tipAmount = CDec(SolvaRex.Txn.Rows(0).Item("PackageSaleTotal"))

                    PaymentForm2._saleForm = Me
                    PaymentForm2.ShowDialog()

                    ' The change box shows whatever pending balance the second tender form leaves,
                    ' with two decimals.
                    tbChange.Text = Format(PaymentForm2._pendingBalance, "0.00")

                    Me.DialogResult = System.Windows.Forms.DialogResult.OK

                    ' With LineItems set, the book marks the checked-out appointments and errors are ignored.
                    ' Otherwise a follow-up note is entered for today with a follow-up date of
                    ' tomorrow.
                    If LineItems IsNot Nothing Then

                        Try
                            AppState.CurrentSession.RefreshMarkedAppointments()
                        Catch ex4 As Exception
                            Debug.WriteLine("")
                        End Try
                    Else

                        ' The client id is read with Val, so non-numeric text becomes 0. Dates are
                        ' written as MM/dd/yyyy text for today and tomorrow.
                        DataAccess.DatabaseHelper.TryExecuteCommand("Insert into ClientJournal(Client_ID,[Type],EnteredDate,FollowupDate) Values (" & CStr(CInt(Val(Client_IDTextBox.Text))) & ",'Note','" &
                                      Format(Now, "MM/dd/yyyy") & "','" & Format(Now.AddDays(1), "MM/dd/yyyy") & "')")

                    End If


                    If IsNothing(ClientRefresher) = False Then
                        Try
                            ClientRefresher.RefreshPointBalance(CInt(Client_IDTextBox.Text))
                        Catch restart_ex As Exception
                        End Try
                    End If

                    ' The dialog result set just before closing is Cancel, replacing the OK set
                    ' earlier, so callers reading DialogResult see Cancel.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                    Me.Close()

                Else
                    MsgBox("Error, must select service, product, prepaid item, retail, gift certificate or package sale")

                    PosTab.Focus()

                End If

            End If

            ' Shared tail, reached after points clearing, after a declined points prompt, and
            ' after a completed sale. A pending hold is logged once and then reset to 0 so it is
            ' not logged again.
            If HoldId > 0 Then
                AppointmentUtilities.LogTransactionMessages(HoldId)
                HoldId = 0
            End If
            Me.Enabled = True
            CloseParentWindow()

            ' With IsTrusted on, the user may open a card program. The status window is shown
            ' first, and a program is started only when IsQueued is set.
            If AppState.IsTrusted Then
                If MsgBox("Open the card processing program?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    AppointmentUtilities.ShowStatusWindow(True)
                    If AppState.IsQueued Then

                        Dim CredCardProgram As String
                        CredCardProgram = ""


                        ' The program path starts empty and is set when the executable exists
                        ' under the application folder; a non-blank AppState.Email then replaces
                        ' it.
                        If IO.File.Exists(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "\GoExpress\CardSecure.exe") Then
                            CredCardProgram = AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "\GoExpress\CardSecure.exe"

                        End If


                        If AppState.Email.Trim.Length > 0 Then
                            CredCardProgram = AppState.Email

                        End If
                        ' Process.Start failures are swallowed, so an empty or missing path leaves
                        ' the sale finished with no error shown.
                        Try
                            System.Diagnostics.Process.Start(CredCardProgram)
                        Catch xyz1 As Exception

                        End Try
                    End If

                End If
            End If

            ' With ShowIcons on, an SMS goes to the first loaded client, reloaded by id. It is
            ' skipped when that id matches GetFirstClientId, when the client has UseSMS off, or
            ' when the combined phone is empty.
            If AppState.ShowIcons Then
                Dim PhoneNumber As String = ""
                If SolvaRex.Client.Rows.Count > 0 Then
                    ClientRow1 = SolvaRex.Client.Rows(0)
                    ClientRow1 = AppointmentUtilities.GetClient(ClientRow1.Client_ID)
                    If ClientRow1.Client_ID <> AppointmentUtilities.GetFirstClientId() Then
                        If ClientRow1.UseSMS Then
                            ' The number is Area3 and Phone3 joined with no separator, so both
                            ' empty gives length 0 and no message.
                            PhoneNumber = ClientRow1.Area3 & ClientRow1.Phone3
                            If PhoneNumber.Length > 0 Then
                                Dim SmsSender As New App.Messaging.SmsNotifier
                                Dim Message3 As String = ""
                                ' The message text comes from the first SMSText row the fill
                                ' returns; with no rows, a built-in thank-you text is used.
                                Dim SmsText_DataSet As SolvaRexDataSet = DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM SMSText", "Txn Done Cust")
                                If SmsText_DataSet.SMSText.Rows.Count > 0 Then
                                    Message3 = SmsText_DataSet.SMSText.Rows(0).Item("SMSText")
                                Else
                                    Message3 = "The transaction is now done.  Thank you for visiting our store"
                                    Message3 &= ". (If for Single Client Check In, same extra text as the Queue would always apply)"
                                End If

                                SmsSender.SendAppointmentSms(ClientRow1, PhoneNumber, Message3)

                            End If

                        End If
                    End If
                End If

            End If

        End Sub

        ''' <summary>
        ''' Returns a copy of TxnPos in which each line is rebuilt and every discounted line gets a
        ''' separate negative "Discount" line after it. TxnPos itself is not changed. The copy's
        ''' first Txn row supplies the TxnId for every new line, so it must have one.
        ''' </summary>
        Public Function CopyTxnWithDiscountLines(TxnPos As SolvaRexDataSet) As SolvaRexDataSet

            Dim PosSaleDataSet As SolvaRexDataSet
            PosSaleDataSet = TxnPos.Copy
            Dim DiscountRowAmount As Decimal
            Dim NewTxnLine2 As SolvaRexDataSet.TransactionLineRow
            Dim tn As SolvaRexDataSet.TxnRow
            Dim itemrow1 As SolvaRexDataSet.TransactionLineRow

            tn = PosSaleDataSet.Txn.Rows(0)

            DiscountRowAmount = 0

            ' The copied lines are cleared, so the result holds only the rebuilt lines; columns
            ' not set below keep their defaults.
            PosSaleDataSet.TxnLine.Clear()

            For Each itemrow1 In TxnPos.TxnLine.Rows
                With itemrow1

                    NewTxnLine2 = PosSaleDataSet.TxnLine.NewTxnLineRow

                    NewTxnLine2.Qty = .Qty
                    NewTxnLine2.Description = .Description
                    NewTxnLine2.Item = .Item
                    NewTxnLine2.Rate = .Rate
                    NewTxnLine2.EmpCode = .EmpCode
                    ' Amount is recomputed as Qty * Rate, the price before discount, and kept as
                    ' the base for that line's discount.
                    NewTxnLine2.Amount = NewTxnLine2.Qty * NewTxnLine2.Rate
                    DiscountRowAmount = NewTxnLine2.Amount
                    NewTxnLine2.Tax = .Tax

                    NewTxnLine2.TxnId = tn.TxnID

                    PosSaleDataSet.TxnLine.AddTxnLineRow(NewTxnLine2)


                    ' When DiscountRate is above zero, the discount line's amount is the stored
                    ' amount minus the gross amount. For example, Qty 2 at Rate 10 gives 20; with
                    ' a stored Amount of 16 the discount line is -4, and the two lines sum back to
                    ' 16.
                    If (.DiscountRate > 0) Then

                        NewTxnLine2 = PosSaleDataSet.TxnLine.NewTxnLineRow

                        NewTxnLine2.Item = ""
                        NewTxnLine2.Rate = 0
                        NewTxnLine2.Qty = 0
                        NewTxnLine2.Description = "Discount"
                        NewTxnLine2.Amount = -(DiscountRowAmount - .Amount)
                        NewTxnLine2.TxnId = tn.TxnID
                        PosSaleDataSet.TxnLine.AddTxnLineRow(NewTxnLine2)
                    End If

                End With

            Next

            ' Only the copy carries the extra lines, so callers can use it for output without
            ' touching the live transaction.
            Return PosSaleDataSet

        End Function

    End Class
End Namespace
