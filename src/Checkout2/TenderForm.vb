' Collects how a sale held by the parent checkout form is paid, split across cash, check, card,
' gift or prepaid certificate, coupon, prepaid minutes and account tenders. The constructor copies
' the parent's tables into this form's own dataset; each tender box that loses focus runs
' UpdateChange, which totals the boxes through updatetendered, caps the gift amount through
' Check_FullBalance and sets _amountCovered. A scanned or looked-up certificate sets _cardBalance,
' and Do_Add_To_Txn may first reprice or split the parent's sale lines against the certificate's
' prepaid units. btnsave_Click refuses to run until _amountCovered is True. It then optionally
' adds cashback, runs the card path selected by the AppState flags and _hasTerminal, writes Txn
' row 0 and the TxnLine rows through the adapters, and hands the dataset, tendered and change back
' to the parent.
Imports Session
Imports Utilities
Imports SolvaRex

Namespace Checkout2
''' <summary>
''' The constructor sets none of the public fields except _parentForm, so _clientId, _ptLimit,
''' _giftCapDisabled, _cardHolderName and _giftRequested keep whatever values were assigned before
''' the form is activated or saved, or their type defaults otherwise.
''' </summary>
Public Class TenderForm

    ''' <summary>
    ''' Source of the tables merged in New. Do_Add_To_Txn and the Activated balance check read and
    ''' edit its TxnLine table directly, and at the end of a save its SolvaRex is replaced with this
    ''' form's dataset.
    ''' </summary>
    Public _parentForm As PointOfSale2.CheckoutForm
    ''' <summary>
    ''' Used as the client code for the cache lookup and account balance, as _certId for every
    ''' certificate lookup, and as the client in the account-tender log entry.
    ''' </summary>
    Public _clientId As Integer
    ''' <summary>
    ''' Appended after a fixed prefix into the Name column of the receipt row built in either
    ''' web-card branch.
    ''' </summary>
    Public _cardHolderName As String
    ''' <summary>
    ''' When True at save, a certificate Transactions row is written even if no gift amount was
    ''' entered; it then uses -AppState.Price as the amount. ValidGiftCert also sets it when a
    ''' certificate covers only part of the gift amount.
    ''' </summary>
    Public _giftRequested As Boolean
    ''' <summary>
    ''' Overwritten at save with whether GiftTextBox is above zero, so any value set earlier (for
    ''' example by ValidGiftCert) is replaced before it is read there.
    ''' </summary>
    Public _giftApplied As Boolean
    ''' <summary>
    ''' When positive, UpdateChange shows the prepaid-minutes box and label and clamps the entered
    ''' value to this limit.
    ''' </summary>
    Public _ptLimit As Decimal
    ''' <summary>
    ''' Set at save to ptText as a percentage of AppState.Total, and only when Total is positive.
    ''' </summary>
    Public _ptCommission As Decimal
    ''' <summary>
    ''' When True, Check_FullBalance always puts 0.00 in the gift box, whatever the card balance.
    ''' </summary>
    Public _giftCapDisabled As Boolean
    Public _lookupCode As Integer
    ''' <summary>
    ''' Certificate code from the scan box or from AppState.Comment after a lookup; shown in giftlbl
    ''' and cleared whenever the resolved balance is zero.
    ''' </summary>
    Public _scannedCode As String
    ''' <summary>
    ''' Remaining certificate balance; it is the upper bound for the gift tender, and zero means no
    ''' card is in use.
    ''' </summary>
    Public _cardBalance As Decimal
    ''' <summary>
    ''' Set True by Do_Add_To_Txn once a sale line is matched to prepaid units, after which
    ''' Check_FullBalance caps the gift by _prepaidRate times _prepaidQtyUsed instead of by the
    ''' amount owed. Nothing in this form sets it back to False.
    ''' </summary>
    Public _giftHasLimit As Boolean

    ''' <summary>
    ''' Written only by UpdateChange. It is True when tendered is at least the amount due, and False
    ''' after any exception there; btnsave_Click refuses to save while it is False.
    ''' </summary>
    Private _amountCovered As Boolean
    ''' <summary>
    ''' Set on activation when the terminal program exists at either default install path or at
    ''' AppState.Reference. It selects the external-terminal branch of the save and excludes both
    ''' web-card branches and the plain tip prompt.
    ''' </summary>
    Private _hasTerminal As Boolean
    ''' <summary>
    ''' Units of the certificate's service that Do_Add_To_Txn matched to prepaid quantity; also the
    ''' multiplier for the gift cap and the Qty written to the parent's certificate Transactions row
    ''' at save.
    ''' </summary>
    Private _prepaidQtyUsed As Integer
    ''' <summary>
    ''' Per-unit value passed to Do_Add_To_Txn; times _prepaidQtyUsed it gives the gift cap when
    ''' _giftHasLimit is set.
    ''' </summary>
    Private _prepaidRate As Decimal


    Private Sub On_KeyDown(sender As Object, e As KeyEventArgs)

    End Sub
    ''' <summary>
    ''' Makes Enter act as Tab so the operator can step through the tender boxes by pressing Enter.
    ''' </summary>
    Private Sub onkeypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 13 Then  'Enter key is treated as tab
            ' ScanBox is excluded so Enter still reaches LoyaltyCode_KeyDown there, which
            ' processes the scanned code instead of moving focus.
            If ActiveControl.Name <> "ScanBox" Then
                e.Handled = True
                ProcessDialogKey(Keys.Tab)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the tables are merged before SetTableCommands, because the commands are built
    ''' from this form's SolvaRex.Txn and TxnLine column collections.
    ''' </summary>
    Public Sub New(ByVal parentForm As PointOfSale2.CheckoutForm)
        InitializeComponent()
        _parentForm = parentForm
        ' Merge copies the parent's rows and schema into this form's dataset, so the bound
        ' controls and the adapters work on copies until the save hands this dataset back to the
        ' parent.
        For Each t As DataTable In New DataTable() {parentForm.SolvaRex.Txn, parentForm.SolvaRex.TxnLine, parentForm.SolvaRex.Employee, parentForm.SolvaRex.BackBarTxnLine, parentForm.SolvaRex.Transactions}
            SolvaRex.Merge(t)
        Next
        ' Passes each adapter its table name, key column and three of the form's OleDb commands,
        ' along with the column list; Txn is keyed by TxnID and TxnLine by TxnLineID.
        parentForm.SetTableCommands(TxnAdapter, SolvaRex.Txn.Columns, "Txn", "TxnID", OleDbCommand6, OleDbCommand9, OleDbCommand5)
        parentForm.SetTableCommands(txnlineAdapter, SolvaRex.TxnLine.Columns, "TxnLine", "TxnLineID", OleDbCommand12, OleDbCommand14, OleDbCommand10)
        AddHandler KeyPress, AddressOf onkeypress
    End Sub

    ''' <summary>
    ''' Activated fires on every activation, not just the first, so the certificate balance, the
    ''' account message box and the terminal detection run again each time the form regains focus.
    ''' </summary>
    Private Sub TenderForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dim cd2 As SolvaRexDataSet.ClientRow()
        Dim rw As SolvaRexDataSet.TransactionLineRow
        ' With a current certificate, the balance is fetched and then reduced by every parent sale
        ' line already tagged with that CertID, so units priced onto lines are not counted twice.
        ' For example, a balance of 100 with one tagged line of 40 leaves 60.
        If AppState.CurrentCertId > 0 Then

            If _parentForm.HasLoadedSale Then
                _cardBalance = AppointmentUtilities.GetBalanceForClient(AppState.CurrentCertId)
            Else
                _cardBalance = AppointmentUtilities.GetBalanceForClient(AppState.CurrentCertId)
            End If
            Dim cd() As SolvaRexDataSet.TransactionLineRow
            cd = _parentForm.SolvaRex.TxnLine.Select("CertID=" & AppState.CurrentCertId)
            If cd.Length > 0 Then
                For Each rw In cd
                    _cardBalance -= rw.Amount
                Next
            End If
            ' The labels show AppState.Comment and AppState.Code; Check_FullBalance then fills the
            ' gift box from the reduced balance.
            Me.giftlbl.Text = AppState.Comment
            Me.Cardname.Text = AppState.Code
            Check_FullBalance()
        Else
            ' Without a current certificate the balance and its labels are cleared, so a later
            ' UpdateChange caps the gift tender at zero.
            Me.Cardname.Text = ""
            _cardBalance = 0
            Me.giftlbl.Text = ""
            Me.GiftBal.Text = "0.00"
        End If
        ' The client is looked up in the local cache by code. Account tender controls are shown
        ' only for account clients, and a negative fetched amount is reported as a credit, so -25
        ' shows "a credit of $25.00".
        cd2 = AppState.LocalCache.Client.Select("code=" & _clientId)
        If cd2.Length > 0 Then
            Me.AccountTextBox.Visible = cd2(0).IsAccount
            Me.Label10.Visible = cd2(0).IsAccount
            If cd2(0).IsAccount Then
                Dim AcctBalance As Double = AppointmentUtilities.FetchAmountById(_clientId)
                If AcctBalance < 0 Then
                    MsgBox(cd2(0).FullName & " has a credit of $" & Format(Math.Abs(AcctBalance), "0.00"))
                Else
                    MsgBox(cd2(0).FullName & " has a balance of $" & Format(Math.Abs(AcctBalance), "0.00"))
                End If
            End If
        End If
        ' Recomputes tendered, change and _amountCovered from the boxes as they stand after the
        ' balance update.
        UpdateChange()
        ' AppState.Reference, when non-empty, is a third possible location of the terminal
        ' program; the save branch checks that location first.
        _hasTerminal = System.IO.File.Exists("C:\Program Files\PaymentTerminal\PaymentTerminal.exe") Or System.IO.File.Exists("C:\Program Files (x86)\PaymentTerminal\PaymentTerminal.exe")
        If AppState.Reference.Length > 0 Then _hasTerminal = _hasTerminal Or System.IO.File.Exists(AppState.Reference)
        ' The prepaid checkbox is shown only when AppState.IsLocked is set, which is also the only
        ' save branch that reads it.
        Me.cbCCPrepaid.Visible = AppState.IsLocked

    End Sub

    ''' <summary>
    ''' Shared key filter for every tender box: whenever IsSignedKeyAllowed returns True, the
    ''' keystroke is marked handled and does not reach the box.
    ''' </summary>
    Private Sub PhoneNumberInput(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CashTextBox.KeyPress,
    CheckTextBox.KeyPress, CCTextBox.KeyPress, GiftTextBox.KeyPress, CouponTextBox.KeyPress, ptText.KeyPress, AccountTextBox.KeyPress

        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(CStr(e.KeyChar), Me, sender, False)

    End Sub

    ''' <summary>
    ''' Every tender box recomputes totals when it loses focus. ptText is also handled by
    ''' Update_ptLabel, so leaving it runs UpdateChange twice.
    ''' </summary>
    Private Sub Changed(sender As Object, e As System.EventArgs) Handles AccountTextBox.LostFocus, CashTextBox.LostFocus,
    CheckTextBox.LostFocus, CCTextBox.LostFocus, GiftTextBox.LostFocus, CouponTextBox.LostFocus, ptText.LostFocus

        UpdateChange()

    End Sub

    ''' <summary>
    ''' Save order: coverage check, prepaid access check, optional cashback, large-change
    ''' confirmation, at most one card path, then database writes and the change dialog. Each abort
    ''' before the writes returns without touching the database.
    ''' </summary>
    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Dim sAuthCode As String
        Dim sTip As String
        Dim bCashBack As Boolean = False
        Dim sEmployee As String
        Dim cashback As Decimal
        cashback = 0D
        sTip = ""

        ' Refuses to save until UpdateChange has found tendered at least equal to the amount due,
        ' and points the operator to the cash box.
        If Not _amountCovered Then
            CashTextBox.Focus()
            AmtDuelbl.Visible = True
            Exit Sub
        End If
        ' A card amount with the prepaid box checked needs a screen-access check. Failing it
        ' unchecks the box and leaves the save before anything else changes.
        If (CDbl(CCTextBox.Text) > 0 And cbCCPrepaid.Checked) AndAlso Not AppointmentUtilities.CheckScreenAccess("0235", Nothing) Then
            cbCCPrepaid.Checked = False
            Exit Sub
        End If

        'Cash back allowance occurs on the commercial cards
        If CDbl(CCTextBox.Text) > 0 And AppState.IsActivated Then

            ' The dialog has three outcomes: Cancel leaves the save, Ignore needs another access
            ' check plus an entered reason and then declines cashback, and any other result adds
            ' the cashback.
            Dim c As New InputPrompts.TextInputDialog
            c.Cancel_Button.Visible = True
            c.ManagerButton.Visible = True

            If Not AppState.CanEdit Then
                ' CanEdit set means a flat surcharge, so without it cashback is a percentage of the
                ' card amount. A card amount of 80.00 at a TotalAmount of 3 gives 2.40. Otherwise a
                ' fixed BalanceAmount is offered.
                cashback = CDec(CDbl(CCTextBox.Text) * CDbl(AppState.TotalAmount) / 100)
            Else
                ' When CanEdit is set, the fixed BalanceAmount is offered instead, whatever the
                ' card amount.
                cashback = AppState.BalanceAmount
            End If

            c.Label1.Text = "Would you like to provide cashback of $" & Format(cashback, "0.00") & "?"
            Dim sp3 As DialogResult = c.ShowDialog


            If sp3 = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            ElseIf sp3 = Windows.Forms.DialogResult.Ignore Then
                ' The second access check is run with this form as owner; failing it leaves the
                ' save with nothing changed.
                If Not (AppointmentUtilities.CheckScreenAccess("1", Me)) Then Exit Sub
                c = New InputPrompts.TextInputDialog
                c.Cancel_Button.Visible = True
                c.Label1.Text = "Enter Reason for Refund?"

                ' OK on the reason prompt continues the save with cashback zero; any other result
                ' leaves the save.
                If c.ShowDialog = DialogResult.OK Then
                    bCashBack = False
                    cashback = 0D
                Else
                    Exit Sub
                End If
            Else
                ' The cashback is added equally to the card amount, the amount due and the
                ' tendered total, so the change stays the same. Card 80.00 with 2.40 cashback
                ' becomes 82.40, and the due and tendered totals each rise by 2.40.
                CCTextBox.Text = Format(CDbl(CCTextBox.Text) + CDbl(cashback), "0.00")
                AmountTextBox.Text = Format(CDbl(AmountTextBox.Text) + CDbl(cashback), "0.00")
                tbTendered.Text = Format(CDbl(tbTendered.Text) + CDbl(cashback), "0.00")
                bCashBack = True
            End If
        End If

        'end of casback section
        Me.Enabled = False
        ' From here the form is disabled with a wait cursor; every early exit below re-enables it
        ' and restores the cursor before leaving.
        Me.Cursor = Cursors.WaitCursor
        ' Under NeedsRefresh, a card amount above the amount due stops the save, because that path
        ' does not allow card overpayment.
        If AppState.NeedsRefresh Then
            If CDbl(CCTextBox.Text) > CDbl(AmountTextBox.Text) Then
                MsgBox("CREDIT CARD IS LARGER THAN AMOUNT DUE")
                Me.Enabled = True
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        ' tbChange holds tendered minus due, negated, so a negative value is change owed. A due of
        ' 20 with 600 tendered gives -580 and prompts; No is the default button and returns to the
        ' form.
        If CDec(tbChange.Text) <= -500 Then
            If MsgBox("The Change is over $500! Did you mean to process a credit for anything?.", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Me.Enabled = True
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        ' External-terminal branch: runs for any nonzero card amount when the terminal program was
        ' found. AppState.Reference is preferred over the two default install paths.
        If valdec(Me.CCTextBox.Text) <> 0 And _hasTerminal Then
            Dim sPaymentTerminalPath As String = ""
            If System.IO.File.Exists(AppState.Reference) Then
                sPaymentTerminalPath = AppState.Reference
            ElseIf (System.IO.File.Exists("C:\Program Files\PaymentTerminal\PaymentTerminal.exe")) Then
                sPaymentTerminalPath = "C:\Program Files\PaymentTerminal\PaymentTerminal.exe"
            ElseIf (System.IO.File.Exists("C:\Program Files (x86)\PaymentTerminal\PaymentTerminal.exe")) Then
                sPaymentTerminalPath = "C:\Program Files (x86)\PaymentTerminal\PaymentTerminal.exe"
            End If
            'Run Terminal Program
            Dim p As Process
            If valdec(Me.CCTextBox.Text) > 0 Then
                ' A positive card amount is sent as a Charge and a negative one as a Refund; the
                ' amount argument keeps its sign and two decimals.
                p = Process.Start(sPaymentTerminalPath, "TransactionType=Charge&Amount=" & Format(valdec(Me.CCTextBox.Text), "0.00") & "&RVC=false'")
            Else
                p = Process.Start(sPaymentTerminalPath, "TransactionType=Refund&Amount=" & Format(valdec(Me.CCTextBox.Text), "0.00") & "&RVC=false'")
            End If

            ' Spins on this thread until the terminal program exits. The form stays disabled
            ' meanwhile, and no timeout applies.
            Do While Not p.HasExited
            Loop
            ' The outcome is confirmed by the operator rather than read from the terminal; any
            ' answer other than Yes returns to the card box with the form re-enabled.
            If MsgBox("Did the Credit Arranged appear on the Terminal?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                Me.CCTextBox.Focus()
                Me.Enabled = True
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                ' The tip dialog's final total replaces the card amount, and tendered and change
                ' are recomputed so the change reflects the tip.
                Dim nt As New TipCalculator.TipCalculatorDialog()
                nt._billAmount = valdec(CCTextBox.Text)
                nt.ShowDialog()
                CCTextBox.Text = Format(nt._finalTotal, "0.00")
                tbTendered.Text = updatetendered()
                tbChange.Text = Format(Decimal.Negate(valdec(tbTendered.Text) - valdec(AmountTextBox.Text)), "0.00")
            End If
        End If
        ' The plain tip prompt runs only when none of NeedsRefresh, IsSaved, IsLocked or a
        ' terminal applies and the card pays the whole tendered total. SkipTipPrompt bypasses it,
        ' and cancelling it aborts the save.
        If (Not AppState.NeedsRefresh) And (Not AppState.IsSaved) And (Not _hasTerminal) And (valdec(CCTextBox.Text) = valdec(tbTendered.Text)) And (Not AppState.IsLocked) Then
            If Not AppState.SkipTipPrompt Then
                Dim c As New TipCalculator.TipCalculatorDialog
                c._billAmount = valdec(CCTextBox.Text)
                c.btnCancel.Visible = True
                If c.ShowDialog = DialogResult.OK Then
                    CCTextBox.Text = Format(c._finalTotal, "0.00")
                    tbTendered.Text = updatetendered()
                    tbChange.Text = Format(Decimal.Negate(valdec(tbTendered.Text) - valdec(AmountTextBox.Text)), "0.00")
                Else
                    Me.Enabled = True
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If

        End If
        ' The defaults here are an empty auth code and an empty RefID; only the card branches
        ' below replace them. Invoice is taken from GetNextRecordNumber, and PreAmount starts as
        ' the card amount.
        sAuthCode = ""
        Dim RefID As Object = ""
        sEmployee = AppointmentUtilities.GetEmployeeName2(_parentForm.EmployeeId)
        Dim Invoice As String = CStr(AppointmentUtilities.GetNextRecordNumber())
        Dim PreAmount As Double = CDbl(valdec(CCTextBox.Text))

        'POST TO PAY PROCCESSOR
        If valdec(Me.CCTextBox.Text) <> 0 And AppState.IsLocked Then
            ' Inside the IsLocked branch, the prepaid checkbox chooses between the payment form
            ' (unchecked) and the card approval form (checked).
            If Not Me.cbCCPrepaid.Checked Then

                ' Without ShowTotals, the tip is chosen first and the payment form receives the
                ' bill, tip and total. With ShowTotals, the charge is authorized before the form
                ' is shown.
                If Not AppState.ShowTotals Then
                    Dim nt As New TipCalculator.TipCalculatorDialog
                    nt._billAmount = CDec(PreAmount)
                    If nt.ShowDialog = DialogResult.OK Then
                        Dim pc2 As New PaymentTerminal.PaymentForm

                        pc2._amountPaid = nt._finalTotal
                        pc2._transactionNumber = Invoice
                        pc2._tipAmount = nt._finalTip
                        pc2._amountDue = nt._billAmount

                        If pc2.ShowDialog = DialogResult.OK Then
                            sAuthCode = pc2._cardNumber
                            ' The payment form's _cardNumber holds the terminal's ApprovalCode,
                            ' saved in Cardnumber.
                            PreAmount = CDbl(pc2._amountPaid)
                            ' The payment form's transaction XML is kept in sTip and later written
                            ' to the PTerminal column.
                            sTip = pc2._transactionXml
                            CCTextBox.Text = Format(PreAmount, "0.00")
                            tbTendered.Text = updatetendered()
                            tbChange.Text = Format(Decimal.Negate(valdec(tbTendered.Text) - valdec(AmountTextBox.Text)), "0.00")

                            ' A negative change adds the overpayment to PreAmount. Charging 50.00
                            ' against 45.00 due gives change -5.00, so PreAmount becomes 55.00.
                            If CDec(tbChange.Text) < 0 Then PreAmount = PreAmount - CDec(tbChange.Text)
                        Else
                            Dim dp As New InputPrompts.TextInputDialog
                            ' A declined or failed payment shows the form's status message in red,
                            ' then returns to the card box with the form re-enabled.
                            dp.Label1.Text = pc2._statusMessage
                            dp.Label1.ForeColor = Color.Red
                            dp.ShowDialog()
                            Me.CCTextBox.Focus()
                            Me.Enabled = True
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If
                    Else
                        Me.CCTextBox.Focus()
                        Me.Enabled = True
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                Else
                    ' The payment form starts with no tip and its tip entry box visible; the
                    ' amount paid and the amount due both start at PreAmount.
                    Dim ct As New PaymentTerminal.PaymentForm
                    ct._amountPaid = CDec(PreAmount)
                    ct._transactionNumber = Invoice
                    ct._tipAmount = 0D
                    ct._amountDue = CDec(PreAmount)
                    ct.tbEntertip.Visible = True
                    ' A failed authorization shows the status message and leaves the save; on
                    ' success the amounts are taken from the form before it is shown.
                    If ct.AuthorizeCharge(PreAmount, ct._transactionNumber) Then
                        PreAmount = CDbl(ct._amountPaid)
                        sTip = ct._transactionXml
                        CCTextBox.Text = Format(PreAmount, "0.00")
                        tbTendered.Text = updatetendered()
                        tbChange.Text = Format(Decimal.Negate(valdec(tbTendered.Text) - valdec(AmountTextBox.Text)), "0.00")
                        If CDec(tbChange.Text) < 0 Then PreAmount = PreAmount - CDec(tbChange.Text)
                    Else
                        MsgBox(ct._statusMessage)
                        Me.Enabled = True
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                    ' Showing the form after authorization can still change the amount paid; OK
                    ' overwrites PreAmount, sTip and the boxes again, while any other result keeps
                    ' the authorized values.
                    If ct.ShowDialog = DialogResult.OK Then
                        PreAmount = CDbl(ct._amountPaid)
                        sTip = ct._transactionXml
                        CCTextBox.Text = Format(PreAmount, "0.00")
                        tbTendered.Text = updatetendered()
                        tbChange.Text = Format(Decimal.Negate(valdec(tbTendered.Text) - valdec(AmountTextBox.Text)), "0.00")
                        If CDec(tbChange.Text) < 0 Then PreAmount = PreAmount - CDec(tbChange.Text)
                    End If
                End If

            Else
                ' The prepaid path uses the card approval form with a zero tip. Its ApprovalCode
                ' becomes the auth code, its Summary becomes sTip, and cancelling returns to the
                ' card box.
                Dim frm As New App.Payments.CardApprovalForm
                frm.Tip = 0D
                frm.Amount = CDec(PreAmount)
                If frm.ShowDialog = DialogResult.OK Then
                    sAuthCode = frm.ApprovalCode
                    PreAmount = CDbl(frm.Amount)
                    sTip = frm.Summary
                    CCTextBox.Text = Format(PreAmount, "0.00")
                    tbTendered.Text = updatetendered()
                    tbChange.Text = Format(Decimal.Negate(valdec(tbTendered.Text) - valdec(AmountTextBox.Text)), "0.00")
                    If CDec(tbChange.Text) < 0 Then PreAmount = PreAmount - CDec(tbChange.Text)
                Else
                    Me.CCTextBox.Focus()
                    Me.Enabled = True
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        End If

        ' The two web-card branches exclude each other: this one needs IsSaved without
        ' NeedsRefresh, and the next needs NeedsRefresh without IsSaved. Neither runs when a
        ' terminal was found.
        If valdec(Me.CCTextBox.Text) <> 0 And AppState.IsSaved And Not _hasTerminal And Not AppState.NeedsRefresh Then
            ' The processor is given AppState.SecondaryConnection cast to an OleDb connection.
            Dim s1 As New UniquePayPro.SalonPP(True, CType(AppState.SecondaryConnection, System.Data.OleDb.OleDbConnection))

            ' Any result other than Yes from the card prompt returns to the card box with nothing
            ' saved.
            If s1.ProcessWebCard(PreAmount, Invoice, sEmployee, CStr(AppState.State), AppState.VersionString) <> Windows.Forms.DialogResult.Yes Then
                Me.CCTextBox.Focus()
                Me.Enabled = True
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The result must equal "APPROVED" exactly here, whereas the other web branch accepts
            ' any result containing it in any case.
            If s1.Result = "APPROVED" Then

                sAuthCode = s1.AuthCode
                RefID = s1.RefID

                ' A separate one-row dataset feeds the receipt, so the CCData row is never added
                ' to this form's SolvaRex.
                Dim cd As New SolvaRexDataSet
                Dim i As SolvaRexDataSet.CCDataRow
                i = cd.CCData.NewCCDataRow()
                i.TxnID = CStr(RefID)
                i.Account = s1.CardType & "-" & s1.CardNo
                i.ExpDate = s1.ExpDate
                i.Name = "Bank of Anywhere-" & _cardHolderName

                i.Invoice = Invoice
                i.AuthCode = sAuthCode
                i.Amount = CDec(PreAmount)
                i.CopyName = "USER COPY"
                cd.CCData.AddCCDataRow(i)

                ' When both flags are set, IsArchived wins because its assignment comes second.
                If AppState.IsReviewed Then Me.ReceiptReport = pos58receipt
                If AppState.IsArchived Then Me.ReceiptReport = pos582receipt

                Me.ReceiptReport.DataSource.Recordset = cd.CCData
                Me.ReceiptReport.Fields("PRINTTEXT1").Text = CStr(AppState.State)
                Me.ReceiptReport.Fields("PRINTTEXT1").Visible = AppState.IsEncrypted
                Me.ReceiptReport.Fields("PRINTTEXT4").Text = AppState.BasePath


                ' The offsets are multiplied by 1440, so a setting of 0.25 gives a margin of 360;
                ' the right margin is forced to zero.
                Me.ReceiptReport.Layout.MarginLeft = CDbl(My.MySettings.Default.ReceiptOffsetX * 1440)
                Me.ReceiptReport.Layout.MarginTop = CDbl(My.MySettings.Default.ReceiptOffsetY * 1440)
                Me.ReceiptReport.Layout.MarginRight = 0
                Try

                    ' The receipt printer name is kept in AppState.Notes and asked for only while
                    ' it is empty. Cancelling the print dialog skips printing without an error.
                    If AppState.Notes.Length = 0 Then
                        If Me.PrintDialog1.ShowDialog = DialogResult.OK Then
                            AppState.Notes = Me.PrintDialog1.PrinterSettings.PrinterName
                        End If
                    End If
                    If AppState.Notes.Length > 0 Then
                        AppointmentUtilities.SaveCurrentPrinter()
                        Me.ReceiptReport.Document.PrinterSettings.PrinterName = AppState.Notes

                        Me.ReceiptReport.Document.Print()

                        AppointmentUtilities.ShowMessageDialog("Press OK to print the merchant copy.")
                        ' The same row object is renamed before Render, so the second print shows
                        ' the merchant label.
                        i.CopyName = "MERCHANT COPY"
                        Me.ReceiptReport.Render()

                        Me.ReceiptReport.Document.Print()
                        AppointmentUtilities.RestoreSavedPrinter()
                    End If
                Catch ex As Exception
                    ' A printing failure is only reported; the approved charge and the rest of the
                    ' save go ahead.
                    MsgBox("Error Printing " & ex.Message)

                End Try

                ' For credit cards, a tip is taken after approval and the final amount is posted
                ' with the processor's token. Exceptions from the tip step are swallowed, and a
                ' posting failure is only reported.
                If s1.IsCredit Then
                    Try
                        Dim ne As New TipCalculator.TipCalculatorDialog
                        ne._billAmount = valdec(Me.CCTextBox.Text)
                        ne.ShowDialog()
                        Me.CCTextBox.Text = Format(ne._finalTotal, "0.00")
                        tbTendered.Text = updatetendered()
                        tbChange.Text = Format(Decimal.Negate(valdec(tbTendered.Text) - valdec(AmountTextBox.Text)), "0.00")
                        If CDec(tbChange.Text) < 0 Then PreAmount = PreAmount - CDec(tbChange.Text)
                    Catch ex As Exception

                    End Try
                    If Not s1.PostAuthorize(Format(PreAmount, "0.00"), Invoice, s1.Token) Then
                        MsgBox("There was an Error Posting: " & s1.Result)
                    End If
                End If
            End If
        End If

        ' IsExpanded forces CanDelete to False before it is passed to the processor constructor,
        ' and IsMaster is refreshed here for use by the receipt and tip steps.
        If valdec(Me.CCTextBox.Text) <> 0 And AppState.NeedsRefresh And Not _hasTerminal And Not AppState.IsSaved Then
            If AppState.IsExpanded Then AppState.CanDelete = False
            Dim sp As New MerchantWare.SalonMW(AppState.CanDelete, AppState.SecondaryConnection)
            AppState.IsMaster = AppointmentUtilities.GetFirstBooleanFlag()
            If sp.ProcessWebCard(PreAmount, Invoice, sEmployee, CStr(AppState.State), AppState.VersionString) <> Windows.Forms.DialogResult.Yes Then
                Me.CCTextBox.Focus()
                Me.Enabled = True
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Approval is detected case-insensitively anywhere in the result text.
            If (sp.Result.ToUpper.Contains("APPROVED")) Then
                ' Any exception in the receipt or tip steps is swallowed, and PostAuthorize below
                ' still runs with whatever PreAmount was reached.
                Try
                    sAuthCode = sp.AuthCode
                    RefID = sp.RefID

                    Dim ct As New SolvaRexDataSet()
                    Dim nr As SolvaRexDataSet.CCDataRow = ct.CCData.NewCCDataRow()
                    nr.TxnID = CStr(RefID)
                    nr.Account = sp.CardType & "-" & sp.CardNo
                    nr.ExpDate = sp.ExpDate
                    nr.Name = "Bank of Anywhere-" & _cardHolderName
                    nr.Invoice = Invoice
                    nr.AuthCode = sAuthCode
                    nr.Amount = CDec(PreAmount)
                    nr.CopyName = "USER COPY"
                    ct.CCData.AddCCDataRow(nr)

                    If AppState.IsReviewed Then Me.ReceiptReport = pos58receipt
                    If AppState.IsArchived Then Me.ReceiptReport = pos582receipt

                    Me.ReceiptReport.DataSource.Recordset = ct.CCData
                    Me.ReceiptReport.Fields("PRINTTEXT1").Text = CStr(AppState.State)
                    Me.ReceiptReport.Fields("PRINTTEXT1").Visible = AppState.IsEncrypted
                    Me.ReceiptReport.Fields("PRINTTEXT4").Text = AppState.BasePath


                    Me.ReceiptReport.Layout.MarginLeft = CDbl(My.MySettings.Default.ReceiptOffsetX * 1440)
                    Me.ReceiptReport.Layout.MarginTop = CDbl(My.MySettings.Default.ReceiptOffsetY * 1440)
                    Me.ReceiptReport.Layout.MarginRight = 0


                    ' With IsMaster set, the receipt shows a verbal-authorization line and hides
                    ' two print fields, plus both copy-name fields for either narrow receipt
                    ' layout.
                    If AppState.IsMaster Then
                        Me.ReceiptReport.Fields("LINEWIDE3").Text = "PurchaseOrder: VerbalAuth"
                        Me.ReceiptReport.Fields("PRINTTEXT2").Visible = False
                        Me.ReceiptReport.Fields("PRINTTEXT7").Visible = False
                        If AppState.IsReviewed Or AppState.IsArchived Then

                            Me.ReceiptReport.Fields("COPYNAME").Visible = False
                            Me.ReceiptReport.Fields("COPYNAME2").Visible = False

                        End If
                    End If
                    Try
                        If AppState.Notes.Length = 0 Then
                            If Me.PrintDialog1.ShowDialog = DialogResult.OK Then
                                AppState.Notes = Me.PrintDialog1.PrinterSettings.PrinterName
                            End If
                        End If
                        If AppState.Notes.Length > 0 Then
                            AppointmentUtilities.SaveCurrentPrinter()
                            Me.ReceiptReport.Document.PrinterSettings.PrinterName = AppState.Notes
                            Me.ReceiptReport.Document.Print()
                            AppointmentUtilities.ShowMessageDialog("Press OK to print the merchant copy.")
                            nr.CopyName = "MERCHANT COPY"
                            Me.ReceiptReport.Render()
                            Me.ReceiptReport.Document.Print()
                            AppointmentUtilities.RestoreSavedPrinter()
                        End If
                    Catch ex As Exception
                        MsgBox("Error Printing " & ex.Message)

                    End Try

                    ' The tip prompt is skipped when IsMaster is set, so the card amount stays as
                    ' approved.
                    If Not AppState.IsMaster Then
                        Dim nt As New TipCalculator.TipCalculatorDialog
                        nt._billAmount = valdec(Me.CCTextBox.Text)
                        nt.ShowDialog()
                        Me.CCTextBox.Text = Format(nt._finalTotal, "0.00")
                    End If

                    ' The totals are recomputed even when no tip was taken, so PreAmount can still
                    ' absorb an overpayment before posting.
                    tbTendered.Text = updatetendered()
                    tbChange.Text = Format(Decimal.Negate(valdec(tbTendered.Text) - valdec(AmountTextBox.Text)), "0.00")
                    If CDec(tbChange.Text) < 0 Then PreAmount = PreAmount - CDec(tbChange.Text)

                Catch ex As Exception

                End Try

                If Not sp.PostAuthorize(Format(PreAmount, "0.00"), Invoice, sp.Token) Then
                    MsgBox("There was an Error Posting: " & sp.Result)
                End If

            End If
        End If

        'Post Transactions to Database
        _giftApplied = CDec(Me.GiftTextBox.Text) > 0

        ' Writes happen only when the binding source lists at least one sale line. With none,
        ' nothing is written, but the parent still receives the totals and the dataset, and the
        ' dialog returns OK.
        If Me.TxnLineBindingSource.List.Count > 0 Then

            ' Cashback becomes its own non-taxable line of quantity 1, attached to Txn row 0, and
            ' the transaction's Amount is raised by the same value.
            If bCashBack Then
                Dim z As SolvaRexDataSet.TransactionLineRow = SolvaRex.TxnLine.NewTxnLineRow()
                z.ItemType = 5
                z.Amount = cashback
                z.TotalAmount = cashback
                z.Rate = cashback
                z.Taxable = False
                z.Qty = 1
                z.Item_ID = 0
                z.ItemNumber = CStr(0)
                z.Item = CStr(0)
                z.Client_ID = CInt(Me.SolvaRex.Txn.Rows(0).Item("Client_ID"))
                z.Description = "Credit Card Service Charge"
                z.SetParentRow(Me.SolvaRex.Txn.Rows(0))
                SolvaRex.TxnLine.AddTxnLineRow(z)
                SolvaRex.Txn.Rows(0).Item("Amount") += cashback

            End If

            ' Gift use or a gift request adds a row through the parent's Transactions binding,
            ' filled via the parent's text boxes. Its amount is the negated gift tender, or the
            ' negated AppState.Price when only requested.
            If (Me._giftApplied) Or (Me._giftRequested) Then
                Me._parentForm.TransactionsBindingSource.AddNew()
                Me._parentForm.CertIDTextBox.Text = CStr(AppState.CurrentCertId)
                Me._parentForm.Client_IDTextBox2.Text = Me._parentForm.Client_IDTextBox.Text
                Me._parentForm.TxnDateDateTimePicker1.Value = Now()
                If Me._giftApplied Then
                    Me._parentForm.AmountTextBox1.Text = CStr(-CDec(Me.GiftTextBox.Text))
                Else
                    Me._parentForm.AmountTextBox1.Text = CStr(-AppState.Price)
                End If
                Me._parentForm.DescriptionTextBox.Text = "Prepaid Gift Card Used"
            End If
            ' Pending binding edits are committed first, so the direct column writes below are not
            ' overwritten by the bound controls.
            Me.TxnBindingSource.EndEdit()
            SolvaRex.Txn.Rows(0).Item("TxnDate") = Me._parentForm.TxnDateDateTimePicker.Value
            SolvaRex.Txn.Rows(0).Item("Tendered") = valdec(Me.tbTendered.Text)
            If tbChange.Text.Length = 0 Then tbChange.Text = "0"
            ' An empty change box is treated as zero, and Change is stored as a positive magnitude
            ' whatever the sign shown.
            SolvaRex.Txn.Rows(0).Item("Change") = Math.Abs(CDec(tbChange.Text))
            SolvaRex.Txn.Rows(0).Item("Cash") = valdec(Me.CashTextBox.Text)
            SolvaRex.Txn.Rows(0).Item("Check") = valdec(Me.CheckTextBox.Text)
            SolvaRex.Txn.Rows(0).Item("CC") = valdec(Me.CCTextBox.Text)
            SolvaRex.Txn.Rows(0).Item("GiftCert") = valdec(Me.GiftTextBox.Text)
            SolvaRex.Txn.Rows(0).Item("Coupon") = valdec(Me.CouponTextBox.Text)
            SolvaRex.Txn.Rows(0).Item("Account") = valdec(Me.AccountTextBox.Text)
            SolvaRex.Txn.Rows(0).Item("PrePaid") = valdec(Me.ptText.Text)

            ' PrePaidAmt is reduced by the gift tender times AppState.ItemCount, so a gift of 10
            ' with ItemCount 2 takes off 20.
            SolvaRex.Txn.Rows(0).Item("PrePaidAmt") -= CDbl(Me.GiftTextBox.Text) * AppState.ItemCount
            ' The card auth code, the processor RefID (an empty string unless a web branch
            ' approved), the cashback and the card detail text from sTip go into the Cardnumber,
            ' Password, Tip and PTerminal columns.
            SolvaRex.Txn.Rows(0).Item("Cardnumber") = sAuthCode
            SolvaRex.Txn.Rows(0).Item("Password") = RefID
            SolvaRex.Txn.Rows(0).Item("Tip") = cashback
            SolvaRex.Txn.Rows(0).Item("PTerminal") = sTip

            If AppState.Total > 0 Then
                ' For example, 30 in prepaid minutes with a Total of 200 gives 30 / 2 = 15.
                _ptCommission = valdec(Me.ptText.Text) / (AppState.Total / 100)
            End If
            ' After the update, TxnID is read back from row 0 and kept as LastInsertedId; the
            ' session log, account log, change dialog, certificate row and back-bar lines all use
            ' it.
            Dim UpD As Integer = Me.TxnAdapter.Update(Me.SolvaRex.Txn)
            Me._parentForm.LastInsertedId = CInt(Me.SolvaRex.Txn.Rows(0).Item("TxnID"))
            AppointmentUtilities.LogSession(Me._parentForm.LastInsertedId)
            If valdec(AccountTextBox.Text) > 0 Then
                ' Only a positive account tender is logged against the client.
                AppointmentUtilities.LogTransactionEntry(Me._clientId, Me._parentForm.LastInsertedId, 0, valdec(AccountTextBox.Text), "Prepaid Account Used", 0)
            End If
            ' Any nonzero change opens the change dialog. A card amount overrides Check as the
            ' sale reference, and the dialog's change and tip values are saved with a second Txn
            ' update.
            If Math.Abs(CDec(tbChange.Text)) > 0 Then
                Dim kp As New PointOfSale.PaymentForm()
                kp._amountTendered = CDec(tbTendered.Text)
                kp._amountDue = CDec(SolvaRex.Txn.Rows(0).Item("Amount"))
                kp._saleId = Me._parentForm.LastInsertedId

                kp._changeAmount = Decimal.Negate(CDec(tbChange.Text))
                'checks payment type
                If CDec(CheckTextBox.Text) > 0 Then kp._saleReference = "Check"
                If CDec(CCTextBox.Text) > 0 Then kp._saleReference = "Credit Card"
                kp._tipRound = GetEmpID(CType(SolvaRex.TxnLine.Select(), SolvaRexDataSet.TransactionLineRow()))
                kp.ShowDialog()
                SolvaRex.Txn.Rows(0).Item("Change") = kp._changeAmount
                SolvaRex.Txn.Rows(0).Item("Comments") = kp._tipAmount
                tbChange.Text = Format(Decimal.Negate(kp._changeAmount), "0.00")
                UpD = Me.TxnAdapter.Update(Me.SolvaRex.Txn)
            End If
            ' The certificate row gets the matched unit count and the new transaction ID before
            ' the parent's adapter writes it; Rows(0) of the parent's Transactions table is
            ' assumed to be that row.
            If (Me._giftApplied) Or (Me._giftRequested) Then
                _parentForm.TransactionsBindingSource.Current("Qty") = _prepaidQtyUsed
                _parentForm.TransactionsBindingSource.EndEdit()
                _parentForm.SolvaRex.Transactions.Rows(0).Item("TxnID") = _parentForm.LastInsertedId
                Me._parentForm.CertTranDataAdapter.Update(Me._parentForm.SolvaRex.Transactions)
            End If

            ' Each live line needs a known employee. One missing from the Employee table is
            ' replaced with the parent's selected employee, and the code then assumes that lookup
            ' finds a row.
            TxnLineBindingSource.EndEdit()
            For Each rwt As SolvaRexDataSet.TransactionLineRow In Me.SolvaRex.TxnLine.Rows
                If Not rwt.IsRowDeleted() Then
                    Dim ee() As SolvaRexDataSet.EmployeeRow = SolvaRex.Employee.Select("Emp_ID=" & rwt.EmployeeId)
                    If ee.Length = 0 Then
                        rwt.EmployeeId = CInt(Me._parentForm.EmployeeComboBox.SelectedValue)
                        ee = Me.SolvaRex.Employee.Select("Emp_ID=" & rwt.EmployeeId)
                    End If

                    rwt.EmpCode = ee(0).EmpCode
                    ' Under HasUpdate, each line of item type 0 or 1 is also saved per employee,
                    ' as "sale" or "Serv"; a NoTrack line is sent with item id 0.
                    If AppState.HasUpdate Then
                        If rwt.ItemType < 2 Then
                            Dim pl As String = "sale"
                            If rwt.ItemType = 1 Then pl = "Serv"
                            If rwt.IsNoTrack() Then
                                rwt.Item_ID = 0
                            End If
                            App.DataAccess.DatabaseHelper.SaveTransaction(ee(0).Name, ee(0).EmpCode, CDbl(rwt.Amount), Me._parentForm.TxnDateDateTimePicker.Value, pl, rwt.Item_ID, rwt.Qty)
                        End If
                    End If
                End If
            Next
            ' The lines are written after the Txn update, and the back-bar rows are then given the
            ' new TxnID inside the dataset that goes back to the parent.
            UpD = Me.txnlineAdapter.Update(Me.SolvaRex.TxnLine)
            For Each rd As SolvaRexDataSet.BackBarTxnLineRow In Me.SolvaRex.BackBarTxnLine.Rows
                rd.TxnID = Me._parentForm.LastInsertedId
            Next
        End If
        ' The parent receives the tendered and change text plus this form's whole dataset,
        ' replacing its own SolvaRex.
        _parentForm.tbTendered.Text = Me.tbTendered.Text  'so can transfer in invoice
        _parentForm.tbChange.Text = Me.tbChange.Text
        _parentForm.SolvaRex = Me.SolvaRex

        Me.Enabled = True
        Me.Cursor = Cursors.Default

        ' Setting DialogResult closes the modal form with OK only once every write above has
        ' completed.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' Returns the EmployeeId of the first row with a nonzero id, or 0 for no rows. Later rows are
    ''' never compared with it: ids 5 then 9 give 5, and 0, 0, 7 give 7.
    ''' </summary>
    Private Function GetEmpID(ByVal rws As SolvaRexDataSet.TransactionLineRow()) As Integer
        Dim ee As SolvaRexDataSet.TransactionLineRow
        GetEmpID = 0

        Dim cnt As Integer = 0
        For Each ee In rws
            If cnt = 0 Then
                GetEmpID = ee.EmployeeId
                cnt = GetEmpID
            Else
                If cnt <> GetEmpID Then
                    GetEmpID = 0
                    Exit Function
                End If
            End If
        Next

    End Function
    ''' <summary>
    ''' Closes the form with Cancel; nothing has been written, and the parent keeps its own dataset.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Returns whether the gift tender can stand. A request sets the gift to AppState.Price and
    ''' returns coverage, zero passes at once, and otherwise a certificate is chosen. Full cover
    ''' marks it applied; partial cover sets the gift to the price, marks it requested and returns
    ''' False.
    ''' </summary>
    Private Function ValidGiftCert() As Boolean
        Dim rc As Object
        'check if gift card has value
        If Me._giftRequested Then
            GiftTextBox.Text = Format(AppState.Price, "0.00")
            UpdateChange()
            ValidGiftCert = (CDbl(tbTendered.Text) >= CDbl(AmountTextBox.Text))
            Exit Function
        End If
        ' Prefixing "0" lets an empty box parse as zero.
        If CDec("0" & Me.GiftTextBox.Text) <= 0 Then
            Me.GiftTextBox.Text = "0.00"
            ValidGiftCert = True
            Exit Function

        End If

        Dim bp As New GiftCertificates4.CertificateLookupForm
        bp._certId = _clientId
        'use for reedeeming gift certificate have remaining balance
        bp.LoadCertsById()
        rc = bp.ShowDialog

        If rc = System.Windows.Forms.DialogResult.OK Then

            ' AppState.Price is the chosen certificate's value; a price of 30 against a gift of 50
            ' takes the partial path and sets the gift to 30.00.
            If AppState.Price >= CDec("0" & Me.GiftTextBox.Text) Then
                'sufficient gift certificate balance
                Me._giftApplied = True
                ValidGiftCert = True
                Exit Function
            ElseIf AppState.Price > 0 Then
                'allow gift certificat up to the maount on the certificate
                Me._giftRequested = True
            Else
                Me.GiftTextBox.Text = "0.00"
                ValidGiftCert = False
                Exit Function
            End If

            Me.GiftTextBox.Text = Format(AppState.Price, "0.00")
            ValidGiftCert = False
            Exit Function
        Else
            Me.GiftTextBox.Text = "0.00"
            ValidGiftCert = False
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Order: clamp prepaid minutes, recap the gift against the card balance, refresh the balance
    ''' labels, total the tenders, then set change and coverage.
    ''' </summary>
    Private Sub UpdateChange()
        Try
            ' With a limit of 30, an entry of 45 is replaced by 30.
            If _ptLimit > 0 Then
                Me.ptText.Visible = True
                Me.ptLab.Visible = True
                ptLab.Text = " Prepaid Minutes Available: " & Format(_ptLimit, "0.00") & " min"
                If valdec(ptText.Text) > _ptLimit Then
                    ptText.Text = CStr(_ptLimit)
                End If
            End If
            ' A gift amount above the card balance is refilled by Check_FullBalance, which also
            ' applies the amount-owed and prepaid caps.
            If CDec(Me.GiftTextBox.Text) > _cardBalance Then
                'reset gift value to max according to amount due
                Check_FullBalance()

            End If

            ' Any error stops the remaining steps and clears _amountCovered.
            Me.AccountTextBox.Text = Format(CDec(Me.AccountTextBox.Text), "0.00")
            Me.CardBal.Text = Format(_cardBalance, "0.00")
            ' GiftBal shows what would remain on the card after this tender, so a balance of 60
            ' with 25 tendered shows 35.00.
            Me.GiftBal.Text = Format(_cardBalance - CDec(Me.GiftTextBox.Text), "0.00")

            ' updatetendered also rewrites every tender box to two decimals, so any box holding
            ' text that will not parse becomes 0.00 here.
            tbTendered.Text = updatetendered()
            ' Due 50 with 60 tendered gives -10.00 (change owed); with 40 tendered it gives 10.00,
            ' still due.
            tbChange.Text = Format(Decimal.Negate(valdec(tbTendered.Text) - valdec(AmountTextBox.Text)), "0.00")
            tbTendered.Text = Format(valdec(tbTendered.Text), "0.00")
            ' Coverage compares the formatted tendered total against the due box; equality counts
            ' as covered.
            Me._amountCovered = CDbl(Me.tbTendered.Text) >= CDbl(Me.AmountTextBox.Text)

            Me.AmtDuelbl.Visible = False

            If Me._amountCovered Then
                Me.btnsave.Focus()

            End If
        Catch ex As Exception
            Me._amountCovered = False
        End Try

    End Sub
    ''' <summary>
    ''' Returns 0 for empty or unparsable text instead of throwing, so callers can total boxes the
    ''' user has not filled.
    ''' </summary>
    Private Function valdec(ByVal str As String) As Decimal
        valdec = 0

        If str.Length > 0 Then
            Try
                valdec = CDec(str)
            Catch ex As Exception

            End Try
        End If

    End Function
    ''' <summary>
    ''' Sums the seven tender boxes and returns the total as text with two decimals. As a side
    ''' effect every box is reformatted, so 5 becomes 5.00 and unparsable text becomes 0.00.
    ''' </summary>
    Private Function updatetendered() As String
        Dim dt As String
        Dim Total = CDec(0)
        Total = 0
        Me.CashTextBox.Text = Format(valdec(Me.CashTextBox.Text), "0.00")
        Total += valdec(Me.CashTextBox.Text)
        Me.CheckTextBox.Text = Format(valdec(Me.CheckTextBox.Text), "0.00")
        Total += valdec(Me.CheckTextBox.Text)
        Me.CCTextBox.Text = Format(valdec(Me.CCTextBox.Text), "0.00")
        Total += valdec(Me.CCTextBox.Text)
        Me.GiftTextBox.Text = Format(valdec(Me.GiftTextBox.Text), "0.00")
        Total += valdec(Me.GiftTextBox.Text)
        Me.CouponTextBox.Text = Format(valdec(Me.CouponTextBox.Text), "0.00")
        Total += valdec(Me.CouponTextBox.Text)
        Me.ptText.Text = Format(valdec(Me.ptText.Text), "0.00")
        Total += valdec(Me.ptText.Text)

        ' The account value is added before its box is reformatted; both steps use the same parsed
        ' value.
        Total += valdec(Me.AccountTextBox.Text)
        Me.AccountTextBox.Text = Format(valdec(Me.AccountTextBox.Text), "0.00")
        dt = Format(Total, "0.00")
        updatetendered = dt
    End Function

    Private Sub Label11_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label35_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GiftTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GiftTextBox.TextChanged

    End Sub


    ''' <summary>
    ''' The gift is zeroed and totals recomputed first, so tendered excludes the old gift. The gift
    ''' is then the smaller of the certificate value and what remains: due 50, tendered 30 and value
    ''' 40 give 20.00.
    ''' </summary>
    Private Sub Do_Prepaid(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim c As New GiftCertificates4.CertificateLookupForm
        c._certId = _clientId
        'use for reedeeming gift certificate have remaining balance
        c.LoadCertsById()
        If c.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.GiftTextBox.Text = "0.00"
            UpdateChange()

            If AppState.Price >= CDec("0" & Me.AmountTextBox.Text) - CDec("0" & Me.tbTendered.Text) Then
                Me.GiftTextBox.Text = Format(CDec("0" & Me.AmountTextBox.Text) - CDec("0" & Me.tbTendered.Text), "0.00")
            Else
                Me.GiftTextBox.Text = Format(AppState.Price, "0.00")
            End If
            UpdateChange()
            Me.GiftTextBox.Focus()
        End If

    End Sub

    Private Sub CashTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CashTextBox.TextChanged

    End Sub

    Private Sub CheckTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckTextBox.TextChanged

    End Sub

    Private Sub CCTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CCTextBox.TextChanged

    End Sub

    Private Sub CouponTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CouponTextBox.TextChanged

    End Sub

    Private Sub ptText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ptText.TextChanged

    End Sub

    ''' <summary>
    ''' Prepaid minutes are also recomputed on their own LostFocus handler.
    ''' </summary>
    Private Sub Update_ptLabel(ByVal sender As Object, ByVal e As EventArgs) Handles ptText.LostFocus
        UpdateChange()
    End Sub

    Private Sub AmountTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AmountTextBox.TextChanged

    End Sub

    Private Sub tbTendered_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbTendered.TextChanged

    End Sub

    ''' <summary>
    ''' Focus moves to the scan box so a scanner's input lands there.
    ''' </summary>
    Private Sub BtnScanLoyalty_Click(sender As Object, ByVal e As System.EventArgs) Handles BtnScanLoyalty.Click
        Me.ScanBox.Focus()
    End Sub

    ''' <summary>
    ''' Leaving the scan box moves focus to the Apply button, so its click or Enter processes the
    ''' code.
    ''' </summary>
    Private Sub ScanBox_LostFocus(sender As Object, e As System.EventArgs) Handles ScanBox.LostFocus
        Me.ApplyButton.Focus()

    End Sub
    Private Sub ApplyButton_Click(sender As Object, e As System.EventArgs) Handles ApplyButton.Click
        Process_Scan_Code()

    End Sub

    ''' <summary>
    ''' Enter in the scan box processes the code directly; onkeypress skips its Tab handling for
    ''' this box.
    ''' </summary>
    Private Sub LoyaltyCode_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ScanBox.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            Process_Scan_Code()

        End If
    End Sub
    ''' <summary>
    ''' A blank scan changes nothing except that the current code, balance and gift are refreshed. A
    ''' non-blank scan replaces the certificate, may reprice sale lines and then fetches the balance
    ''' by code.
    ''' </summary>
    Private Sub Process_Scan_Code()
        If ScanBox.Text.Trim.Length > 0 Then
            _cardBalance = 0
            _scannedCode = ScanBox.Text

            ScanBox.Text = ""
            Dim att As Double = 0
            ' The certificate id is stored in AppState.CurrentCertId; zero means no certificate
            ' was found, and line repricing is skipped.
            AppState.CurrentCertId = AppointmentUtilities.GetGiftCertValue(_scannedCode)
            If AppState.CurrentCertId <> 0 Then

                ' The scanned text is converted to an Integer for the customer lookup.
                Dim spF2 As SolvaRexDataSet = AppointmentUtilities.LoadCustomerByCode(CInt(_scannedCode))

                If spF2.CertQuery.Rows.Count > 0 Then
                    Dim SFrw As SolvaRexDataSet.CertQueryRow = CType(spF2.CertQuery.Rows(0), SolvaRexDataSet.CertQueryRow)
                    ' The OrigQty guard avoids dividing by zero. Ten units bought for 500 with 4
                    ' used sends 6 units at 50 each to Do_Add_To_Txn.
                    If SFrw.OrigQty <> 0 Then Do_Add_To_Txn(SFrw.Service_ID, SFrw.OrigQty - SFrw.PrePaidQty,
                    CDec(SFrw.OrigAmount / SFrw.OrigQty))
                End If

                Dim rws As SolvaRexDataSet.TransactionLineRow() = Me._parentForm.SolvaRex.TxnLine.Select("CertID=" & AppState.CurrentCertId)
                If rws.Length > 0 Then
                    For Each rw As SolvaRexDataSet.TransactionLineRow In rws
                        att += CDbl(rw.Amount)
                    Next
                End If
            End If
            ' The balance is fetched by code whether or not a certificate id was found.
            _cardBalance = AppointmentUtilities.GetAccountBalance(_scannedCode, True, 0)

        End If
        ' A zero balance clears the code, so the label goes blank and Check_FullBalance zeroes the
        ' gift.
        If _cardBalance = 0 Then _scannedCode = ""
        giftlbl.Text = _scannedCode
        Cardname.Text = AppState.Code

        Check_FullBalance()

        UpdateChange()
        GiftTextBox.Focus()
    End Sub

    ''' <summary>
    ''' What is still owed is the amount due minus the cash, check, card, coupon and prepaid-minutes
    ''' tenders; the account tender is not subtracted. Due 100 with cash 30 and card 20 leaves 50.
    ''' </summary>
    Private Sub Check_FullBalance()
        Dim owedPay = Me.valdec(AmountTextBox.Text)
        owedPay -= valdec(CashTextBox.Text)
        owedPay -= valdec(CheckTextBox.Text)
        owedPay -= valdec(CCTextBox.Text)
        owedPay -= valdec(CouponTextBox.Text)
        owedPay -= valdec(ptText.Text)

        ' An overpayment from the other tenders leaves nothing for the card, so the gift is
        ' zeroed.
        If owedPay < 0 Then
            GiftTextBox.Text = "0.00"
        ElseIf _cardBalance > 0 And Not _giftCapDisabled Then

            ' With prepaid units, the cap is the prepaid units' value whatever is owed: a rate of
            ' 25 over 2 units caps at 50, and a balance of 30 gives 30.
            If _giftHasLimit Then 'amt>gift certificate amount
                If _cardBalance > _prepaidRate * _prepaidQtyUsed Then     'amt more than allowed amount on gift certificate
                    GiftTextBox.Text = Format(_prepaidRate * _prepaidQtyUsed, "0.00")
                Else
                    GiftTextBox.Text = Format(_cardBalance, "0.00")
                End If
            Else
                ' Otherwise the gift is the smaller of the balance and what is owed: with 50 owed,
                ' a balance of 80 gives 50 and a balance of 40 gives 40.
                If _cardBalance > owedPay Then
                    GiftTextBox.Text = Format(owedPay, "0.00")
                Else
                    GiftTextBox.Text = Format(_cardBalance, "0.00")
                End If

            End If
        Else
            GiftTextBox.Text = "0.00"

        End If
    End Sub

    ''' <summary>
    ''' Walks the parent's sale lines of item type 0 for the given service and charges up to
    ''' prepaidQty units to the certificate at unitRate. Units beyond that move to one copied line
    ''' at the original rate. Totals are then recalculated on the parent, and the due amount is
    ''' copied back.
    ''' </summary>
    Private Sub Do_Add_To_Txn(ByVal serviceId As Integer, ByVal prepaidQty As Integer, ByVal unitRate As Decimal)
        Dim extraQty As Integer
        Dim rw As SolvaRexDataSet.TransactionLineRow
        Dim newRow As SolvaRexDataSet.TransactionLineRow
        Dim usedQty As Integer = 0
        ' The units used are reset on each call, so repeated scans recount from zero instead of
        ' accumulating.
        _prepaidQtyUsed = 0
        extraQty = 0
        newRow = CType(_parentForm.SolvaRex.TxnLine.NewRow(), SolvaRexDataSet.TransactionLineRow)
        Dim target As DataRow
        Dim source As DataRow
        For Each rw In _parentForm.SolvaRex.TxnLine.Rows
            If rw.ItemType = 0 Then
                If rw.Item_ID = serviceId Then
                    If _prepaidQtyUsed < prepaidQty Then
                        _giftHasLimit = True
                        ' With 0 units used, 3 prepaid and a line of 5, the overflow is 0 + 5 - 3
                        ' = 2 and the units used from this line are 3.
                        extraQty = extraQty + (_prepaidQtyUsed + rw.Qty) - prepaidQty
                        If extraQty < 0 Then extraQty = 0
                        usedQty = rw.Qty - extraQty
                        If extraQty > 0 Then
                            target = newRow
                            source = rw
                            For Each col As DataColumn In _parentForm.SolvaRex.TxnLine.Columns
                                ' Every column except the key is copied, so the new row gets its
                                ' own TxnLineID; the overrides below then reset its quantity and
                                ' price.
                                If col.ColumnName.ToUpper() <> "TXNLINEID" Then target(col.ColumnName) = source(col.ColumnName)
                            Next
                            newRow.ItemType = 0
                            newRow.Item_ID = serviceId
                            newRow.Description = rw.Description
                            newRow.EmployeeId = rw.EmployeeId
                            newRow.Qty = extraQty
                            newRow.Rate = rw.Rate
                            ' The overflow keeps the line's own rate, so 2 units at 60 give 120,
                            ' with tax redone when the line is taxable.
                            newRow.Amount = newRow.Qty * newRow.Rate
                            If newRow.Taxable Then newRow.Tax = newRow.Amount * newRow.TaxRate / 100
                        End If
                        If usedQty > 0 Then
                            ' The line is tagged with the current certificate, which is what the
                            ' Activated and scan balance checks select on.
                            rw.CertID = AppState.CurrentCertId
                            _prepaidRate = unitRate
                            ' When the line's rate differs from the certificate unit rate or the
                            ' line overflows, the line is cut to the prepaid units and repriced.
                            ' Tax is recomputed in that case too.
                            If rw.Rate <> unitRate Or extraQty > 0 Then
                                ' In the example the line becomes 3 units at 50, so 150 is charged
                                ' to the certificate.
                                rw.Qty = usedQty
                                rw.Rate = unitRate
                                rw.Amount = rw.Qty * rw.Rate
                                If rw.Taxable Then rw.Tax = rw.Amount * rw.TaxRate / 100
                            End If
                        End If
                        ' Once a line overflows, every prepaid unit is used and later lines fail
                        ' the units-remaining test, so at most one overflow row is built.
                        _prepaidQtyUsed = _prepaidQtyUsed + usedQty
                    End If
                End If
            End If
        Next
        ' The row is added after the loop; adding it inside the For Each over the same Rows
        ' collection would change the collection being enumerated.
        If extraQty > 0 Then _parentForm.SolvaRex.TxnLine.AddTxnLineRow(newRow)
        _parentForm.RecalculateTotals()
        AmountTextBox.Text = _parentForm.AmountTextBox.Text
    End Sub

    ''' <summary>
    ''' Chooses a certificate from the lookup list. If a certificate id is set, its lines are
    ''' repriced when it has prepaid units, and the balance is then fetched by the code in
    ''' AppState.Comment.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim c As New GiftCertificates4.CertificateLookupForm
        c._certId = _clientId
        c.LoadCertsById()
        If c.ShowDialog = Windows.Forms.DialogResult.OK Then
            If AppState.CurrentCertId > 0 Then
                _scannedCode = AppState.Comment
                _cardBalance = 0
                Dim rws As SolvaRexDataSet.TransactionLineRow()
                Dim att As Double = 0
                _prepaidQtyUsed = 0
                ' The lookup form's values are passed as service id, prepaid quantity and unit
                ' rate, in that order.
                If c._hasPrepay Then Do_Add_To_Txn(c._prepaidQty, c._remainingQty, c._unitValue)
                rws = Me._parentForm.SolvaRex.TxnLine.Select("CertID=" & AppState.CurrentCertId)
                If rws.Length > 0 Then
                    For Each rw As SolvaRexDataSet.TransactionLineRow In rws
                        att += CDbl(rw.Amount)
                    Next
                End If
                _cardBalance = AppointmentUtilities.GetAccountBalance(_scannedCode, True, 0)
                If _cardBalance = 0 Then _scannedCode = ""
                giftlbl.Text = _scannedCode
                Check_FullBalance()
                UpdateChange()
                GiftTextBox.Focus()
            Else
                ' Without a certificate id, the balance and labels are cleared; the gift box
                ' itself is left for UpdateChange to recap.
                _cardBalance = 0
                giftlbl.Text = ""
                GiftBal.Text = "0.00"
            End If
            UpdateChange()
        End If
    End Sub

    ''' <summary>
    ''' Removes the certificate from this payment: the code, balance, gift amount and label are
    ''' cleared, and totals are recomputed.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        _scannedCode = ""
        _cardBalance = 0
        GiftTextBox.Text = "0.00"
        giftlbl.Text = ""
        UpdateChange()
    End Sub

    Private Sub ScanBox_TextChanged(sender As Object, e As EventArgs) Handles ScanBox.TextChanged

    End Sub
    Private Sub ScanBox_GotFocus(sender As Object, e As EventArgs) Handles ScanBox.GotFocus

    End Sub
End Class
End Namespace
