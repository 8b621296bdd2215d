' Shows one client's on-account ledger and lets the user post payments, record cash refunds,
' delete or undelete entries and edit entry descriptions. Choosing a client in ClientBindingSource
' reloads that client's OnAccount rows, marks voided rows, computes a running balance and sets the
' action buttons. Every write path then repeats that reload sequence, and all but the description
' edit also rebuild client display names with their current totals. SolvaRex holds the bound
' client list and ledger, while srv is a second dataset used only to read each client's
' TotalService. The firsttx flag suppresses button updates while the ledger is being rebuilt.
Imports C1.C1Excel
Imports C1.C1Report
Imports C1.Win.C1List
Imports System.Data.OleDb

Namespace OnAccountPayments
Partial Public Class OnAccountForm

    ''' <summary>
    ''' Client_ID of the current ClientBindingSource row; reassigned after every ledger reload and
    ''' written into payment, refund and log entries.
    ''' </summary>
    Public _clientId As Integer
    ''' <summary>
    ''' Passed as the payment dialog's TerminalId and as the account argument to payment logging and
    ''' SaveTransaction.
    ''' </summary>
    Public _accountNumber As Integer
    ''' <summary>
    ''' Tendered amounts per method, filled from the payment dialog, or with negated cash drawer
    ''' amounts when undeleting.
    ''' </summary>
    Public _cashAmount As Decimal
    Public _ccAmount As Double
    Public _checkAmount As Double
    Public _authCode As String
    Public _referenceId As Object

    ''' <summary>
    ''' Receives each completed payment through RecordTransaction, so the caller must assign it
    ''' before the payment label is clicked.
    ''' </summary>
    Public _paymentPoster As CashDrawer2.CashDrawerForm
    ''' <summary>
    ''' Filled with active clients only, so a client missing from it shows a $0.00 total.
    ''' </summary>
    Private srv As New Global.SolvaRex.SolvaRexDataSet
    ''' <summary>
    ''' Identity value of the most recent Txn row inserted through txnadapter.
    ''' </summary>
    Private lastid As Integer
    ''' <summary>
    ''' True while a refund, delete or undelete rebuilds the ledger; position changes then skip
    ''' processedited, and the explicit call afterwards sets the buttons once.
    ''' </summary>
    Private firsttx As Boolean
    ''' <summary>
    ''' Description text when editing began, compared on focus loss to decide whether anything is
    ''' written.
    ''' </summary>
    Private oldtx As String

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Label6_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Runs on form Load. It adds a placeholder "New Client" row with Client_ID 0 before merging
    ''' real clients; refreshclients skips ID 0, and refreshbalance disables the payment and refund
    ''' labels while it is selected.
    ''' </summary>
    Private Sub AddnewClient_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim newRow As Global.SolvaRex.SolvaRexDataSet.ClientRow = SolvaRex.Client.NewClientRow
        newRow.Client_ID = 0
        newRow.FullName = "New Client"
        SolvaRex.Client.AddClientRow(newRow)
        SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet("Select * from Client", "Client"))


        refreshclients()

    End Sub
    ''' <summary>
    ''' Rewrites each bound client's FullName as name plus service total from srv; e.g. Fname "Ann",
    ''' Lname "Lee", TotalService 12.5 gives "Ann Lee $12.50".
    ''' </summary>
    Private Sub refreshclients()

        Dim mbal As Double
        mbal = 0
        ' Cleared before merging so totals from a previous call don't remain for clients that are
        ' no longer active.
        srv.Client.Clear()
        srv.Merge(DataAccess.DatabaseHelper.FillPbDataSet("Select * from Client Where Active <> 0 Order by LName", "Client"))

        For Each crow As Global.SolvaRex.SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
            If crow.Client_ID > 0 Then
                Dim foundrow As Global.SolvaRex.SolvaRexDataSet.ClientRow() = srv.Client.Select("Client_ID=" & CStr(crow.Client_ID))
                If foundrow.Length > 0 Then
                    Dim fnd As Global.SolvaRex.SolvaRexDataSet.ClientRow = foundrow(0)
                    mbal = fnd.TotalService
                Else
                    mbal = 0
                End If
                ' An empty first name gives just the trimmed last name, with no leading space.
                If crow.Fname.Length = 0 Then
                    crow.FullName = crow.Lname.Trim()
                Else
                    crow.FullName = crow.Fname.Trim() & " " & crow.Lname.Trim()
                End If

                ' FullName is rebuilt from Fname and Lname on each call, so the amount is replaced
                ' rather than appended twice.
                crow.FullName = crow.FullName & " $" & Format(mbal, "0.00")

            End If

        Next


    End Sub
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub C1Combo1_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Combo1.SelectedValueChanged

    End Sub
    Private Sub C1Combo1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Combo1.TextChanged

    End Sub
    ''' <summary>
    ''' Current(0) is read as the Client_ID column. The ledger is loaded newest first for display,
    ''' and refreshbalance re-sorts it for the running total.
    ''' </summary>
    Private Sub ClientBindingSource_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientBindingSource.CurrentChanged

        ' Cleared first so the previous client's rows don't survive the merge.
        SolvaRex.OnAccount.Clear()

        SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM OnAccount WHERE client_id=" & ClientBindingSource.Current(0) & " ORDER BY Txndate DESC", "OnAccount"))
        buildaccount()

        _clientId = ClientBindingSource.Current(0)
        refreshbalance()

    End Sub
    ''' <summary>
    ''' Walks the ledger oldest first and stores the running total in each row's Balance; amounts
    ''' 100, -30, -80 give 100, 70, -10, and the label shows -10 in red. Voided rows are summed like
    ''' any other.
    ''' </summary>
    Private Sub refreshbalance()

        Dim carr As Global.SolvaRex.SolvaRexDataSet.OnAccountRow()
        ' An empty filter selects all rows, ordered here by date ascending.
        carr = SolvaRex.OnAccount.Select("", "TxnDate ASC")
        Dim acal As Double
        acal = 0

        For Each crow As Global.SolvaRex.SolvaRexDataSet.OnAccountRow In carr

            acal = acal + Convert.ToDouble(crow.Amount)

            crow.Balance = acal

        Next

        Label1.Text = Format(acal, "currency")
        If acal < 0 Then

            Label1.ForeColor = Color.Red
        Else
            Label1.ForeColor = Color.Green
        End If
        Label5.Enabled = ClientBindingSource.Current(0) <> 0
        Label7.Enabled = ClientBindingSource.Current(0) <> 0


    End Sub
    ''' <summary>
    ''' Opens the payment dialog prefilled from Amount; on OK the tendered amounts, reference and
    ''' auth code go through the public fields to _paymentPoster, then ledger, balance, buttons and
    ''' names are refreshed. Cancel posts nothing.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

        Dim dinvoice As New Checkout.PaymentForm

        dinvoice.TerminalId = _accountNumber
        dinvoice.RegisterId = _clientId
        dinvoice.AmountTextBox.Text = Amount.Text
        If dinvoice.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _cashAmount = dinvoice.CashTendered
            _ccAmount = dinvoice.CreditTendered
            _checkAmount = dinvoice.CheckTendered
            _referenceId = dinvoice.RefId
            _authCode = dinvoice.AuthCode

            _paymentPoster.RecordTransaction(_clientId, _cashAmount, _checkAmount, _ccAmount, _referenceId, _authCode)

            SolvaRex.OnAccount.Clear()
            SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM OnAccount WHERE client_id=" & ClientBindingSource.Current(0) & " ORDER BY Txndate DESC", "OnAccount"))
            buildaccount()
            _clientId = ClientBindingSource.Current(0)
            refreshbalance()
            processedited()
            refreshclients()

        End If
        ' Disposed explicitly because a form shown with ShowDialog is not disposed when it closes.
        dinvoice.Dispose()

    End Sub
    ''' <summary>
    ''' Changes only the in-memory rows: voided entries get TxnType -1 and a "VOIDED:" prefix. Each
    ''' reload supplies fresh rows, so the prefix is never doubled.
    ''' </summary>
    Private Sub buildaccount()
        For Each crow As Global.SolvaRex.SolvaRexDataSet.OnAccountRow In SolvaRex.OnAccount.Rows

            If crow.Voided Then
                crow.TxnType = -1
                crow.Description = "VOIDED:" & crow.Description
            End If

        Next
    End Sub
    Private Sub Amount_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Writes three linked rows for a cash refund: Txn, then TxnLine and OnAccount. Txn must be
    ''' saved first, since txnadapter_RowUpdated writes the new identity into newrw.TxnID, which the
    ''' other two rows copy.
    ''' </summary>
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

        Dim dinvoice As New CashEntry.CashInputForm

        Dim invres As Integer = 0

        If dinvoice.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim der As New Global.SolvaRex.SolvaRexDataSet
            txnadapter.Fill(der, "SELECT * FROM Txn")

            Dim newrw As Global.SolvaRex.SolvaRexDataSet.TxnRow = der.Txn.NewTxnRow
            newrw.Client_ID = _clientId
            newrw.TxnDate = Now
            newrw.Amount = dinvoice.Cash
            newrw.AmountTendered = dinvoice.Cash
            newrw.OnAccount = dinvoice.Cash
            newrw.Department = "Refund"

            der.Txn.AddTxnRow(newrw)
            invres = txnadapter.Update(der.Txn)

            Dim selcmd As String = "SELECT * FROM txnline"
            Dim selKB As New OleDb.OleDbDataAdapter(selcmd, Session.AppState.SecondaryConnection)
            ' The command builder generates the INSERT command that Update uses for the new line
            ' row.
            Dim cmdKB As New OleDb.OleDbCommandBuilder(selKB)
            selKB.Fill(der, "Txnline")

            Dim newrwa As Global.SolvaRex.SolvaRexDataSet.TransactionLineRow = der.TxnLine.NewTxnLineRow
            newrwa.TxnDate = Now
            newrwa.TxnId = newrw.TxnID
            newrwa.Client_ID = _clientId
            newrwa.Description = "Refund"
            newrwa.Amount = dinvoice.Cash
            newrwa.Item = 0
            newrwa.ItemType = 0
            newrwa.Qty = 1
            newrwa.Rate = dinvoice.Cash
            newrwa.Tax = 0
            newrwa.Taxable = False
            newrwa.Item_ID = 0
            der.TxnLine.AddTxnLineRow(newrwa)
            invres = selKB.Update(der.TxnLine)

            Dim selcmdNO As String = "SELECT * FROM OnAccount"
            Dim selKBNO As New OleDb.OleDbDataAdapter(selcmdNO, Session.AppState.SecondaryConnection)
            Dim cmdKBNO As New OleDb.OleDbCommandBuilder(selKBNO)
            selKBNO.Fill(der, "OnAccount")

            Dim newrwNO As Global.SolvaRex.SolvaRexDataSet.OnAccountRow = der.OnAccount.NewOnAccountRow

            newrwNO.TxnDate = Now
            newrwNO.TxnID = newrw.TxnID
            newrwNO.Amount = dinvoice.Cash
            ' TxnType 1 makes processedited offer Delete for this entry.
            newrwNO.TxnType = 1
            newrwNO.Description = "Refund"

            newrwNO.Client_ID = _clientId

            der.OnAccount.AddOnAccountRow(newrwNO)
            invres = selKBNO.Update(der.OnAccount)

            ' Set before the reload so PositionChanged events during Clear and Merge leave the
            ' buttons alone.
            firsttx = True
            SolvaRex.OnAccount.Clear()

            SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM OnAccount WHERE client_id=" & ClientBindingSource.Current(0) & " ORDER BY Txndate DESC", "OnAccount"))
            buildaccount()
            _clientId = ClientBindingSource.Current(0)


            ' Logs the refund as positive with a final 1; the delete path logs the negated amount
            ' with -1.
            If Session.AppState.HasUpdate Then App.DataAccess.DatabaseHelper.SaveTransaction("", CStr(_accountNumber), CDbl(dinvoice.Cash), Now, "EDIT_ONACCOUNT", 0, 1)

            firsttx = False
            refreshbalance()
            processedited()

            refreshclients()

        End If
        dinvoice.Dispose()

    End Sub
    Private Sub txnadapter_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles txnadapter.RowUpdated

        Dim cmd As New OleDbCommand("SELECT @@IDENTITY", OleDbConnection1)


        If e.StatementType = StatementType.Insert Then
            lastid = cmd.ExecuteScalar()
            e.Row("TxnID") = lastid


        End If

    End Sub
    ''' <summary>
    ''' A row without a TxnID hides both buttons. TxnType 0 offers Undelete only when Posted is 1
    ''' and objectid is non-empty; any other type, including voided (-1) and refunds (1), offers
    ''' Delete. EditDesc shows for any row with a TxnID.
    ''' </summary>
    Private Sub processedited()

        Dim ct As Integer = 0
        Dim editct As Boolean
        ' Reading Current fails when the ledger is empty or TxnID is null; both cases fall back to
        ' 0.
        Try

            ct = OnAccountBindingSource.Current("TxnID")
        Catch ex As Exception
            ct = 0
        End Try

        editct = False
        If ct > 0 Then
            ct = OnAccountBindingSource.Current("TxnType")
            If ct = 0 Then
                If OnAccountBindingSource.Current("Posted") = 1 Then
                    If OnAccountBindingSource.Current("objectid").ToString().Length > 0 Then
                        Button1.Text = "Undelete"
                        editct = True
                    End If
                End If
            Else
                Button1.Text = "Delete Transaction"
                editct = True
            End If
            Button1.Visible = editct
            EditDesc.Visible = True
        Else
            Button1.Visible = False
            EditDesc.Visible = False
            Button1.Text = ""

        End If

    End Sub
    Private Sub OnAccountBindingSource_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OnAccountBindingSource.PositionChanged


        If firsttx Then
        Else
            processedited()
        End If

    End Sub
    ''' <summary>
    ''' Branches on TxnType as processedited does. Undelete negates the cash drawer row named by
    ''' objectid: Cash 50, CC 0, Check 0 gives _cashAmount -50 and a transaction amount of
    ''' -(-50+0+0) = 50. Delete removes the txn, txnline and onaccount rows sharing the TxnID.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        firsttx = True

        Dim txnType As Integer
        Dim intxid As Integer
        Dim rettx As Global.SolvaRex.SolvaRexDataSet.CashDrawerRow
        Dim txnId As Integer

        txnType = OnAccountBindingSource.Current("TxnType")
        If txnType = 0 Then
            If MsgBox("Are you sure you want to UNDO this Delete?", MsgBoxStyle.YesNo, "Undelete") = MsgBoxResult.Yes Then
                rettx = Utilities.AppointmentUtilities.GetCashDrawerRow(OnAccountBindingSource.Current("objectid"))

                _cashAmount = -rettx.Cash
                _ccAmount = -rettx.CC
                _checkAmount = -rettx.Check

                _referenceId = rettx.ReferenceID & ""
                _authCode = rettx.AuthCode & ""

                intxid = 0

                txnId = OnAccountBindingSource.Current("TxnID")

                intxid = Utilities.AppointmentUtilities.LogPaymentEntry(_clientId, _accountNumber, _cashAmount, _checkAmount, _ccAmount, "", "", "Undelete")

                Utilities.AppointmentUtilities.LogTransactionEntry(_clientId, 0, 2, -(CDbl(_cashAmount) + _checkAmount + _ccAmount), "Undelete", intxid)

                Utilities.AppointmentUtilities.SendLogMessage(txnId)

                SolvaRex.OnAccount.Clear()

                SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM OnAccount WHERE client_id=" & ClientBindingSource.Current(0) & " ORDER BY Txndate DESC", "OnAccount"))
                buildaccount()
                _clientId = ClientBindingSource.Current(0)

                refreshbalance()
                processedited()

                refreshclients()

            End If
        Else
            If MsgBox("Are you sure you want to Delete this Transaction?", MsgBoxStyle.YesNo, "Delete Transaction") = MsgBoxResult.Yes Then

                txnId = OnAccountBindingSource.Current("TxnID")

                DataAccess.DatabaseHelper.TryExecuteCommand("DELETE FROM txn WHERE TxnID=" & txnId)
                DataAccess.DatabaseHelper.TryExecuteCommand("DELETE FROM txnline WHERE TxnID=" & txnId)
                DataAccess.DatabaseHelper.TryExecuteCommand("DELETE FROM onaccount WHERE TxnID=" & txnId)

                ' Amount is read from Current before the reload replaces the rows.
                If Session.AppState.HasUpdate Then App.DataAccess.DatabaseHelper.SaveTransaction("", CStr(_accountNumber), CDbl(-OnAccountBindingSource.Current("Amount")), Now, "EDIT_ONACCOUNT", 0, -1)

                SolvaRex.OnAccount.Clear()

                SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM OnAccount WHERE client_id=" & ClientBindingSource.Current(0) & " ORDER BY Txndate DESC", "OnAccount"))

                buildaccount()
                _clientId = ClientBindingSource.Current(0)


                refreshbalance()
                processedited()

                refreshclients()

            End If
        End If


        ' Runs even when the user answers No, before firsttx is cleared.
        refreshbalance()

        firsttx = False

    End Sub
    ''' <summary>
    ''' TxnID captured when editing starts, so the save targets that entry even if the selection
    ''' moves.
    ''' </summary>
    Private oldobjid As Integer
    ''' <summary>
    ''' For voided rows the "VOIDED:" prefix added by buildaccount is stripped so it isn't saved
    ''' back.
    ''' </summary>
    Private Sub EditDesc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditDesc.Click

        oldobjid = OnAccountBindingSource.Current("TxnID")
        If CBool(OnAccountBindingSource.Current("Voided")) Then
            edittb.Text = OnAccountBindingSource.Current("Description").Replace("VOIDED:", "").Trim()

        Else
            edittb.Text = OnAccountBindingSource.Current("Description").Trim()

        End If
        oldtx = edittb.Text

        edittb.Visible = True
        EditDesc.Visible = False
        edittb.Focus()
    End Sub
    ''' <summary>
    ''' Writes only when the text changed, to both txn and onaccount rows with the saved TxnID;
    ''' single quotes become a typographic apostrophe so they don't end the SQL string literal.
    ''' </summary>
    Private Sub edittb_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edittb.LostFocus

        edittb.Visible = False
        If Not edittb.Text = oldtx Then
            DataAccess.DatabaseHelper.TryExecuteCommand("Update txn set Description='" & edittb.Text.Replace("'", "’") & "' where txnid=" & oldobjid)
            DataAccess.DatabaseHelper.TryExecuteCommand("Update onaccount set Description='" & edittb.Text.Replace("'", "’") & "' where TxnID=" & oldobjid)
            SolvaRex.OnAccount.Clear()
            SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM OnAccount WHERE client_id=" & ClientBindingSource.Current(0) & " ORDER BY Txndate DESC", "OnAccount"))
            buildaccount()
            _clientId = ClientBindingSource.Current(0)

            refreshbalance()
            processedited()

        End If

    End Sub

    ''' <summary>
    ''' Opens the account report, refreshed before it is shown, and disposes it after the dialog
    ''' closes.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim der As New AccountReports.AccountReportForm
        der.RefreshReport()
        der.ShowDialog()
        der.Dispose()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim zw As New Reports.ReportForm
        zw.LoadBoothRentalReport()
        If Not zw.IsDisposed Then zw.ShowDialog()
        zw.Dispose()
    End Sub
End Class
End Namespace
