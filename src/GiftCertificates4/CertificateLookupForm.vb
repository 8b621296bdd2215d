' Looks up gift certificates by card number or certificate id and shows the selected one's balance
' and any prepaid event. Both load methods clear the CertQuery table, set the adapter's command
' text, fill it, and then call CheckPrepaid, which rebuilds the prepaid state from the binding
' source's current row. Grid clicks and selection changes keep tbCardNumber, the balance label and
' that prepaid state in step with the chosen row. OK passes the chosen certificate's id, card
' number and balance to Session.AppState after a Yes answer, and Cancel clears them. History
' copies the certificate's transactions into another form with running balances and prepaid
' counts.
Namespace GiftCertificates4
Partial Public Class CertificateLookupForm
    Inherits cs.MainForm
    Public _cardNumber As String
    Public _certId As Integer
    Public _balance As Double
    Public _currentQuery As String
    ''' <summary>
    ''' Set by the caller; the OK button only appears when this is True and a load found at least
    ''' one row.
    ''' </summary>
    Public _showOkButton As Boolean
    Public _hasPrepay As Boolean
    Public _prepaidQty As Integer
    Public _prepayDisplay As String
    Public _cardQuantity As Integer
    Public _remainingQty As Integer
    Public _unitValue As Decimal
    ''' <summary>
    ''' Holds the current row's full PrePaidQty, not the remainder; btnHistory counts down from it.
    ''' </summary>
    Private _prepaidRemaining As Integer

    Public Overrides Sub SetCardNumberRef(ByVal cardnumber As String)
        tbCardNumber.Text = cardnumber
    End Sub

    Private Sub CertificateLookupForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, so focus returns to the card number box and the cancel button
        ' and label are moved back to these positions each time.
        tbCardNumber.Focus()

        btnCancel.Top = 3
        Label1.Top = 77
    End Sub

    Private Sub CertificateLookupForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not Utilities.AppointmentUtilities.CheckScreenAccess(Me.Name, Nothing) Then
            Me.Close()
        Else
            ' Rows exist here only if a load ran before the form was shown, for example through
            ' the public LoadCertsById with _certId set first.
            If CertQueryDataGridView.Rows.Count > 0 Then
                CertQueryDataGridView.Rows(0).Selected = True

                Label1.Text = "Current Balance: " & Format(CDec("$" & BalanceTextBox.Text), "Currency")
            End If
            tbCardNumber.Focus()
        End If
    End Sub

    Private Sub CheckPrepaid()
        ' State is reset before the checks, so with no current row, or a row without a positive
        ' Service_ID, the labels stay blank and _hasPrepay stays False.
        lblPrepay.Text = ""
        lblPrepaybal.Text = ""
        _prepaidRemaining = 0
        _hasPrepay = False

        If CertQueryBindingSource.Current Is Nothing Then
            Exit Sub
        End If

        Dim m As Integer = CertQueryBindingSource.Current("Service_ID")
        If m > 0 Then
            _hasPrepay = True
            _prepaidQty = m
            _cardQuantity = CertQueryBindingSource.Current("PrePaidQty")
            ' Example: PrePaidQty 10 and Purchase 4 give a remaining quantity of 6 and a unit
            ' value of 0.4.
            _remainingQty = CertQueryBindingSource.Current("PrePaidQty") - CertQueryBindingSource.Current("Purchase")

            _unitValue = CertQueryBindingSource.Current("Purchase") / CertQueryBindingSource.Current("PrePaidQty")
            _prepayDisplay = Utilities.AppointmentUtilities.GetServiceDescription(m, 0)

            lblPrepay.Text = "Private Party Event " & _prepayDisplay
            lblPrepaybal.Text = "Remaining Balance " & CertQueryBindingSource.Current("PrePaidQty") - CertQueryBindingSource.Current("Purchase")
            ' The full quantity is stored rather than the remainder; the history loop subtracts
            ' each transaction's quantity from it.
            _prepaidRemaining = CertQueryBindingSource.Current("PrePaidQty")
        Else
            Exit Sub
        End If
    End Sub

    Public Sub LoadCertsById()
        Me.SolvaRex.CertQuery.Clear()
        _currentQuery = "SELECT certs.certid, certs.cardnumber, certs.clientname,certs.datetime, MIN(transactions.SaleDate), MAX(transactions.SaleDate), SUM(purchase) AS purchase, sum(redeemed) redeemed,sum(purchase - redeemed) AS Balance, certs.PrePaidPeriod, certs.PrePaidAmount, certs.PrePaidQty " & _
                                    "FROM certs INNER JOIN transactions ON certs.certid = transactions.CertID "
        _currentQuery = _currentQuery & "where certs.certid=" & _certId & " "
        ' The text returned by BuildCertIdSql is what the adapter runs.
        _currentQuery = bk.CertSqlBuilder.BuildCertIdSql(_certId)
        CertQueryAdapter.SelectCommand.CommandText = _currentQuery
        CertQueryAdapter.Fill(Me.SolvaRex)
        btnOK.Visible = (SolvaRex.CertQuery.Rows.Count > 0) And _showOkButton
        ' This must follow Fill, because the balance box only reflects the new current row after
        ' the fill. With no row there is no balance to read, and 0 is shown.
        Label1.Text = "Current Balance: " & Format(If(SolvaRex.CertQuery.Rows.Count > 0, CDec("$" & BalanceTextBox.Text), 0), "Currency")
        CheckPrepaid()
    End Sub

    Private Sub LoadCertsByCardNumber()
        Me.SolvaRex.CertQuery.Clear()
        _currentQuery = "SELECT certs.certid, certs.cardnumber, certs.clientname, certs.datetime,MIN(transactions.SaleDate), MAX(transactions.SaleDate), SUM(transactions.purchase) AS purchase, sum(redeemed) redeemed, sum(purchase - redeemed) AS Balance, certs.PrePaidPeriod, certs.PrePaidAmount, certs.PrePaidQty " & _
        "FROM certs INNER JOIN transactions ON certs.certid = transactions.certid "
        _currentQuery = _currentQuery & "where cardnumber = '" & _cardNumber & "' GROUP BY certs.certid, certs.cardnumber"
        ' The text returned by BuildCardNumberSql is what the adapter runs.
        _currentQuery = bk.CertSqlBuilder.BuildCardNumberSql(_cardNumber)
        CertQueryAdapter.SelectCommand.CommandText = _currentQuery
        CertQueryAdapter.Fill(Me.SolvaRex)
        ' The OK button shows only when the lookup found a row and the caller asked for the
        ' button.
        btnOK.Visible = (SolvaRex.CertQuery.Rows.Count > 0) And _showOkButton
        Label1.Text = "Current Balance: " & Format(If(SolvaRex.CertQuery.Rows.Count > 0, CDec("$" & BalanceTextBox.Text), 0), "Currency")
        CheckPrepaid()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        ' Clearing these values means a cancelled lookup hands no certificate back through
        ' Session.AppState.
        Session.AppState.Comment = ""
        Session.AppState.Quantity = 0
        Session.AppState.Price = 0
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Session.AppState.Quantity = "$" & CertIDTextBox.Text
        Session.AppState.Comment = tbCardNumber.Text
        Session.AppState.Price = "$" & BalanceTextBox.Text
        ' A Quantity of zero or less means no certificate is selected, so the dialog returns
        ' Cancel without asking.
        If Session.AppState.Quantity > 0 Then
            If _hasPrepay Then
                ' Any answer other than Yes leaves DialogResult unset by this handler.
                If MsgBox("Delete Certificate #" & Session.AppState.Comment & vbCrLf & lblPrepay.Text & vbCrLf & lblPrepaybal.Text & "?", MsgBoxStyle.YesNoCancel) = vbYes Then
                    Me.DialogResult = DialogResult.OK
                End If
            Else
                If MsgBox("Delete Certificate #" & Session.AppState.Comment & " with Balance " & Format(Session.AppState.Price, "Currency") & "?", MsgBoxStyle.YesNoCancel) = vbYes Then
                    Me.DialogResult = DialogResult.OK
                End If
            End If
        Else
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        _cardNumber = tbCardNumber.Text
        LoadCertsByCardNumber()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim c As New GiftCertificates3.CertQueryForm
        ' tbCardNumber is read again after the dialog closes, so any card number placed there
        ' meanwhile, for example through SetCardNumberRef, drives the reload.
        c.InitializeForSelection(Me, tbCardNumber.Text)
        c.ShowDialog()
        _cardNumber = tbCardNumber.Text
        LoadCertsByCardNumber()
        If CertQueryDataGridView.Rows.Count > 0 Then
            CertQueryDataGridView.Rows(0).Selected = True
        End If
    End Sub

    Private Sub CertQueryDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CertQueryDataGridView.CellClick
        ' Clicks on the column header arrive with RowIndex -1 and are ignored.
        If e.RowIndex >= 0 Then
            CertQueryDataGridView.Rows(e.RowIndex).Selected = True

            ' The label and prepaid fields are rebuilt from the clicked row, because both read the
            ' current row.
            Label1.Text = "Current Balance: " & Format(CDec("$" & BalanceTextBox.Text), "Currency")
            CheckPrepaid()
        End If
    End Sub

    Private Sub CertQueryDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CertQueryDataGridView.CellContentClick

    End Sub

    Private Sub CertQueryDataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CertQueryDataGridView.SelectionChanged
        If CertQueryDataGridView.CurrentRow Is Nothing Then Exit Sub
        If CertQueryDataGridView.CurrentRow.Index >= 0 Then

            ' Copying the row's card number into _cardNumber means a later Button1 search uses the
            ' selected card.
            _cardNumber = CertQueryDataGridView.Item("cardnumber", CertQueryDataGridView.CurrentRow.Index).Value
            tbCardNumber.Text = _cardNumber

        End If
    End Sub

    Private Sub btnHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistory.Click
        ' A lookup that found no certificate leaves no certid to read, and no history to show.
        If SolvaRex.CertQuery.Rows.Count = 0 Then Exit Sub
        SolvaRex.TransactionQuery.Clear()
        _currentQuery = "SELECT transactions.Account, transactions.line2, transactions.SaleDate, transactions.Purchase, transactions.Redeemed,transactions.id, transactions.certid, transactions.balance FROM " & _
        "Transactions WHERE certid = " & CertIDTextBox.Text & " "
        _currentQuery = CStr(bk.CertSqlBuilder.BuildTransactionsSql(CInt("$" & CertIDTextBox.Text)))
        TransactionAdapter.SelectCommand.CommandText = _currentQuery
        Dim da As New CardTransactions.TransactionHistoryForm
        ' The rows go straight into the history form's own dataset, so the loop below changes that
        ' form's data and not this form's.
        TransactionAdapter.Fill(da.SolvaRex)


        Dim bal As Double = 0
        Dim np As Integer = _prepaidRemaining
        ' Rows are taken in table order, so the running totals depend on the order the fill
        ' returns. Example with amounts (purchase, redeemed) of (100, 0) then (0, 30): the
        ' balances are 100 and then 70.
        For Each rw As Global.SolvaRex.SolvaRexDataSet.TransactionQueryRow In da.SolvaRex.TransactionQuery.Rows
            bal = bal + rw.Purchase - rw.Redeemed
            rw.Balance = bal
            ' A row with a nonzero Redeemed amount has its quantity zeroed, so only the other rows
            ' lower the count. Example: starting at 10, a row with PrePaidQty 2 and Redeemed 0
            ' shows 8, and a following row with Redeemed 30 also shows 8.
            If rw.Redeemed Then
                rw.PrePaidQty = 0
            End If
            rw.PrePaidQty = np - rw.PrePaidQty
            np = rw.PrePaidQty
        Next

        da.ShowPrePaidQty = _hasPrepay
        da.tbCardNumber.Text = tbCardNumber.Text
        If _hasPrepay Then
            ' After the loop, np holds the count left after the last transaction, and that count
            ' is shown as the event balance.
            da.Label1.Text = "Current Balance Event " & np & " Total " & Format(CDec("$" & BalanceTextBox.Text), "Currency")
        Else
            da.Label1.Text = Label1.Text
        End If

        da.Text = "Certificate Transaction History - " & ClientnameTextBox.Text & " #" & tbCardNumber.Text
        da.ShowDialog()
    End Sub

    Private Sub btnPrintReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReceipt.Click
        Dim t As New GiftCardReceipts.CertQueryForm
        ' A non-numeric certificate id, which includes a blank box, prints nothing.
        If Not IsNumeric(CertIDTextBox.Text) Then
            Exit Sub
        End If
        t.PrintReceipt(CInt(CertIDTextBox.Text))
        t.Close()

    End Sub
End Class
End Namespace
