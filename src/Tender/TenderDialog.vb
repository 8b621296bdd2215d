' A payment dialog that merges the checkout form's transaction, line, employee and back-bar tables
' into its own dataset. The user splits the amount across cash, check and card boxes, and OK is
' enabled only when the tendered total equals the amount. On OK, doProcess saves the header row
' through the source form's adapter and reads its ID back onto the source form. It then fills each
' line's employee code and saves the lines through the dialog's own adapter. CalculateChange runs
' whenever a payment box gains or loses focus and drives the OK button's state.
Namespace Tender
Public Class TenderDialog
    Public _sourceForm As PointOfSale2.CheckoutForm
    Public _txnDataAdapter As OleDb.OleDbDataAdapter

    Public Sub New(ByVal sourceForm As PointOfSale2.CheckoutForm)
        InitializeComponent()
        _sourceForm = sourceForm
        _txnDataAdapter = sourceForm.TxnAdapter
        ' doProcess treats row 0 of the merged Txn table as the transaction header, so the merge
        ' must bring that row in.
        For Each t As DataTable In New DataTable() {sourceForm.SolvaRex.Txn, sourceForm.SolvaRex.TxnLine, sourceForm.SolvaRex.Employee, sourceForm.SolvaRex.BackBarTxnLine}
            SolvaRex.Merge(t)
        Next
        sourceForm.SetTableCommands(txnlineAdapter, SolvaRex.TxnLine.Columns, "TxnLine", "TxnLineID", OleDbCommand12, OleDbCommand14, OleDbCommand10)
        AddHandler CashTextBox.GotFocus, AddressOf CashTextBox_GotFocus
        For Each c As Control In New Control() {CashTextBox, CheckTextBox, CCTextBox, OK_Button}
            ' The three payment boxes also get tbCashChange through Handles, so each of them has
            ' two KeyPress handlers.
            AddHandler c.KeyPress, AddressOf checkKeyPress
        Next
    End Sub
    Private Sub doProcess()
        ' update SolvaRex
        TxnBindingSource.EndEdit()
        SolvaRex.Txn.Rows(0).Item("TxnDate") = _sourceForm.TxnDateDateTimePicker.Value
        SolvaRex.Txn.Rows(0).Item("Tendered") = priceToDecimal(tbTendered.Text)
        ' An empty change box is saved as zero rather than failing in CDec.
        If tbChange.Text.Length = 0 Then tbChange.Text = "0"
        ' Change is stored as a negative magnitude whatever sign was typed, and each payment
        ' amount is stored negated.
        SolvaRex.Txn.Rows(0).Item("Change") = -Math.Abs(CDec(tbChange.Text))
        SolvaRex.Txn.Rows(0).Item("Cash") = -priceToDecimal(CashTextBox.Text)
        SolvaRex.Txn.Rows(0).Item("Check") = -priceToDecimal(CheckTextBox.Text)
        SolvaRex.Txn.Rows(0).Item("CC") = -priceToDecimal(CCTextBox.Text)

        ' The header is saved before the lines so that the ID read next is known before any line
        ' is handled.
        Dim iNrChanged As Integer = _txnDataAdapter.Update(SolvaRex)

        _sourceForm.LastInsertedId = SolvaRex.Txn.Rows(0).Item(SolvaRex.Txn.TxnIDColumn.ColumnName)

        Utilities.AppointmentUtilities.LogSession(_sourceForm.LastInsertedId)

        TxnLineBindingSource.EndEdit()

        Dim empRowArray() As Global.SolvaRex.SolvaRexDataSet.EmployeeRow

        For Each TxnLineRow As Global.SolvaRex.SolvaRexDataSet.TransactionLineRow In SolvaRex.TxnLine.Rows
            If Not TxnLineRow.RowState = DataRowState.Deleted Then
                ' If no employee matches the line's ID, the line is reassigned to the employee
                ' chosen on the checkout form and looked up again.
                empRowArray = SolvaRex.Employee.Select("Emp_ID=" & TxnLineRow.EmployeeId)
                If empRowArray.Length = 0 Then
                    TxnLineRow.EmployeeId = _sourceForm.EmployeeComboBox.SelectedValue
                    empRowArray = SolvaRex.Employee.Select("Emp_ID=" & TxnLineRow.EmployeeId)
                End If
                TxnLineRow.EmpCode = empRowArray(0).EmpCode
                If Session.AppState.HasUpdate Then
                    ' ItemType 0 records SVCCOMM and 1 records PRODCOMM; types of 2 and above
                    ' record nothing.
                    If TxnLineRow.ItemType < 2 Then
                        Dim sCommType As String
                        sCommType = "SVCCOMM"
                        If TxnLineRow.ItemType = 1 Then sCommType = "PRODCOMM"
                        ' A line with no product is recorded with item 0.
                        If TxnLineRow.isNullProduct Then TxnLineRow.Item_ID = 0
                        App.DataAccess.DatabaseHelper.SaveTransaction(empRowArray(0).Name, empRowArray(0).EmpCode, TxnLineRow.Amount, _sourceForm.TxnDateDateTimePicker.Value, sCommType, TxnLineRow.Item_ID, TxnLineRow.Qty)
                    End If
                End If
            End If
        Next

        iNrChanged = Me.txnlineAdapter.Update(Me.SolvaRex.TxnLine)

        ' Back-bar lines are only stamped with the new ID here; this method doesn't save them.
        For Each BackBarTxnLine As Global.SolvaRex.SolvaRexDataSet.BackBarTxnLineRow In SolvaRex.BackBarTxnLine.Rows
            BackBarTxnLine.TxnID = _sourceForm.LastInsertedId
        Next

    End Sub
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        doProcess()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CashTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        CashTextBox.Focus()
        CalculateChange()
    End Sub
    ''' <summary>
    ''' Returns 0 for an empty string and for any text CDec can't parse.
    ''' </summary>
    Private Function priceToDecimal(sPrice As String) As Decimal
        priceToDecimal = 0D
        If sPrice.Length <= 0 Then Exit Function

        Try
            priceToDecimal = CDec(sPrice)
        Catch ex As Exception
        End Try
    End Function
    Private Sub checkKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' Character 13 is Enter: outside the OK button it moves focus as Tab does, so Enter in a
        ' payment box doesn't confirm the dialog.
        If Asc(e.KeyChar) = 13 Then
            If Not Me.ActiveControl.Name = "OK_Button" Then
                e.Handled = True
                Me.ProcessDialogKey(Keys.Tab)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reformats each payment box to two decimals and returns their sum negated, e.g. cash 20 and
    ''' check 5 give "-25.00".
    ''' </summary>
    Private Function calculateDue() As String

        Dim dValue As Decimal = 0

        CashTextBox.Text = Format(priceToDecimal(CashTextBox.Text), "0.00")
        dValue -= priceToDecimal(CashTextBox.Text)

        CheckTextBox.Text = Format(priceToDecimal(CheckTextBox.Text), "0.00")
        dValue -= priceToDecimal(CheckTextBox.Text)

        CCTextBox.Text = Format(priceToDecimal(CCTextBox.Text), "0.00")
        dValue -= priceToDecimal(CCTextBox.Text)

        Return Format(dValue, "0.00")
    End Function
    Dim validPress As Boolean
    Private Sub CalculateChange()
        ' Any failure, such as a non-numeric amount, leaves the boxes and the OK button as they
        ' were.
        Try
            AmountTextBox.Text = Format(CDec(AmountTextBox.Text), "0.00")
            CashTextBox.Text = Format(priceToDecimal(CashTextBox.Text), "0.00")
            tbTendered.Text = calculateDue()
            tbChange.Text = Format(-(priceToDecimal(tbTendered.Text) - priceToDecimal(AmountTextBox.Text)), "0.00")

            tbTendered.Text = Format(priceToDecimal(tbTendered.Text), "0.00")

            ' With amount -30.00, cash 20 and card 10, tendered is -30.00 and change 0.00, so OK
            ' is enabled and focused.
            validPress = CDbl(tbTendered.Text) = CDbl(AmountTextBox.Text)

            OK_Button.Enabled = validPress
            If validPress Then OK_Button.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub tbCashChange(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CashTextBox.KeyPress, CCTextBox.KeyPress, CheckTextBox.KeyPress
        ' A key is rejected whenever the helper returns True.
        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, False)
    End Sub
    Private Sub txtTextChange(sender As Object, e As System.EventArgs) Handles CashTextBox.LostFocus, CCTextBox.LostFocus, CheckTextBox.LostFocus
        CalculateChange()
    End Sub
End Class
End Namespace
