' Tracks the amount due, amount tendered, tip and change for a sale, and shows what is left over
' as an overpaid remainder. Change is edited in a panel and checked against tendered minus due and
' tip. Tips are edited in a separate dialog whose results are copied back. Every edit ends in
' CalcChange, which refreshes the labels and shows the close button only when nothing is left
' over.
Namespace PointOfSale
Public Class PaymentForm
    Public _amountDue As Decimal
    Public _amountTendered As Decimal
    Public _changeAmount As Decimal
    Public _tipAmount As Decimal
    Public _overPaidAmount As Decimal
    Public _saleId As Integer
    Public _saleReference As String
    Dim OverPaid0 As Boolean
    Public _tipRound As Integer


    Private Sub CalcChange()
        ' Example: tendered 50, due 42.50, change 5, tip 2 gives 0.50 overpaid, so Button3 stays
        ' hidden.
        _overPaidAmount = _amountTendered - (_amountDue + _changeAmount + _tipAmount)
        LblDue.Text = Format(_amountDue, "0.00")
        lblTender.Text = Format(_amountTendered, "0.00")
        lblTips.Text = Format(_tipAmount, "0.00")
        lblOverPaid.Text = Format(_overPaidAmount, "0.00")
        lblChange.Text = Format(_changeAmount, "0.00")
        ' Any non-zero remainder hides Button3, whether it is positive or negative (underpaid).
        OverPaid0 = (_overPaidAmount = 0)
        Button3.Visible = OverPaid0
    End Sub
    Private Sub tbChange_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub
    Private Sub Change_MakeApp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CalcChange()
        ChangePanel.Top = 239
        ChangePanel.Left = 6
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        tbChange.Text = Format(_changeAmount, Localization.ResourceStrings.aced(4934))
        ChangePanel.Visible = True
        ' Clearing AcceptButton stops Enter from reaching Button3 while editing; IsAcceptedInput
        ' routes Enter to Button2 instead.
        AcceptButton = Nothing
        tbChange.Focus()
    End Sub

    Private Sub TipButton_Click(sender As Object, e As EventArgs) Handles TipButton.Click
        Dim newTipForm As New App.Tips.TenderForm
        newTipForm._transactionId = _saleId
        newTipForm._tipType = _saleReference
        ' The dialog is flagged as a tip transaction only when no change is being given.
        newTipForm._isTipTransaction = _changeAmount <= 0
        newTipForm._amountDue = _amountTendered - _amountDue
        newTipForm._change = _changeAmount
        newTipForm._amountEntryEnabled = False
        newTipForm._previouslyPaid = _tipAmount
        newTipForm._employeeId = _tipRound
        newTipForm.ShowDialog()
        ' _tipRound is cleared after one use, so later dialogs receive 0 as the employee id.
        _tipRound = 0
        _tipAmount = newTipForm._previouslyPaid
        _changeAmount = newTipForm._change
        newTipForm.Dispose()
        CalcChange()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' This is the largest change allowed: tendered 50, due 42.50 and tip 2 allow up to 7.50.
        ' Larger or negative entries reset the box to the current change.
        Dim holder1 As Decimal = _amountTendered - (_amountDue + _tipAmount)
        If IsNumeric(tbChange.Text) Then
            If CDec(tbChange.Text) < 0 Then
                tbChange.Text = Format(_changeAmount, Localization.ResourceStrings.aced(4934))
            ElseIf CDec(tbChange.Text) > holder1 Then
                tbChange.Text = Format(_changeAmount, Localization.ResourceStrings.aced(4934))
            Else
                _changeAmount = CDec(tbChange.Text)
                CalcChange()
                ChangePanel.Visible = False
                ' Restores Button3 as the Enter target once the panel closes.
                AcceptButton = Button3
            End If
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Close()
    End Sub
    
    Public Function IsAcceptedInput(s As String, o As Object) As Boolean
        Dim RVal As Boolean = False
        ' Character code 13 is Enter, which commits the entry through Button2_Click.
        If Asc(s) = 13 Then
            Button2_Click(o, New EventArgs)
            Return True
        Else
            ' The key is allowed (False) when either concatenation with the resource string is
            ' numeric; otherwise True suppresses it.
            If IsNumeric(Localization.ResourceStrings.aced(444) + s + Localization.ResourceStrings.aced(444)) Or IsNumeric(s + Localization.ResourceStrings.aced(444)) Then
            Else
                RVal = True
            End If
            Return RVal
        End If
    End Function

    Private Sub tbChange_KeyPress_1(sender As Object, e As KeyPressEventArgs) Handles tbChange.KeyPress
        e.Handled = IsAcceptedInput(e.KeyChar, sender)
    End Sub

    Private Sub tbChange_KeyDown(sender As Object, e As KeyEventArgs) Handles tbChange.KeyDown

    End Sub

    Private Sub tbChange_TextChanged(sender As Object, e As EventArgs) Handles tbChange.TextChanged

    End Sub
End Class
End Namespace
