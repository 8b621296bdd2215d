' Shows the totals of a sale's payment and lets the cashier reprint the receipt or record a tip
' through a separate tips dialog. The amount fields are read when the form loads, so they must be
' set before it is shown. _saleForm must be set before the print or tip buttons are used. The tip
' handler rewrites _tipAmount and _pendingBalance and redraws through LoadTotals.
Namespace PointOfSale.Tender
Partial Public Class TenderForm

    Public _pendingBalance As Decimal
    Public _amountDue As Decimal
    Public _amountTendered As Decimal
    Public _changeDue As Decimal
    Public _tipAmount As Decimal
    Dim DoNotClose As Boolean
    Public _saleForm As PointOfSale2.CheckoutForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub


    ''' <summary>
    ''' Recomputes _changeDue and refreshes the four labels with one shared format string. The
    ''' change label shows the absolute value of _pendingBalance, so balances of -5 and 5 both
    ''' display as 5.
    ''' </summary>
    Private Sub LoadTotals()

        _changeDue = _amountTendered - (_amountDue + _pendingBalance + _tipAmount)

        LblDue.Text = Format(_amountDue, Localization.ResourceStrings.aced(385338))
        lblTender.Text = Format(_amountTendered, Localization.ResourceStrings.aced(385338))
        lblTips.Text = Format(_tipAmount, Localization.ResourceStrings.aced(385338))
        lblChange.Text = Format(Math.Abs(_pendingBalance), Localization.ResourceStrings.aced(385338))
    End Sub
    Private Sub FinalPayment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        LoadTotals()
        cmdPrint.Text = Localization.ResourceStrings.aced(484194)
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Close()

    End Sub


    ''' <summary>
    ''' Reprints through the checkout form, passing True to PrintReceipt; _saleForm must already be
    ''' set.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        _saleForm.PrintReceipt(True)
    End Sub


    Private Sub TipButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipButton.Click

        Dim PayMyTips As App.Tips.TenderForm = New App.Tips.TenderForm

        PayMyTips._transactionId = _saleForm.LastInsertedId
        ' Reads a field of the current transaction row by late binding. If both checks are
        ' positive, the second assignment wins and sets the tip type.
        If CallByName(_saleForm.TxnBindingSource.Current, Localization.ResourceStrings.aced(119436), CallType.Get, Localization.ResourceStrings.aced(484236)) > 0 Then PayMyTips._tipType = Localization.ResourceStrings.aced(47610)
        If CallByName(_saleForm.TxnBindingSource.Current, Localization.ResourceStrings.aced(119436), CallType.Get, Localization.ResourceStrings.aced(484250)) > 0 Then PayMyTips._tipType = Localization.ResourceStrings.aced(363934)

        ' A zero or negative pending balance marks this as a tip-only transaction. The amount
        ' passed on is that balance plus the tip already recorded.
        PayMyTips._isTipTransaction = _pendingBalance <= 0
        PayMyTips._amountDue = _pendingBalance + _tipAmount
        PayMyTips._previouslyPaid = _tipAmount
        PayMyTips._amountEntryEnabled = False

        PayMyTips.ShowDialog()

        ' The new tip total comes back through _previouslyPaid, which was seeded with the old tip
        ' just before the dialog.
        _tipAmount = PayMyTips._previouslyPaid
        PayMyTips.Dispose()

        ' With 50 tendered, 40 due and a 5 tip, the pending balance is 5. LoadTotals then gives
        ' change of 50 - (40 + 5 + 5) = 0.
        _pendingBalance = _amountTendered - _amountDue - _tipAmount

        LoadTotals()

    End Sub
End Class
End Namespace
