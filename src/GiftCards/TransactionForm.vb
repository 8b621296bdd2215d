' Shows one card's transaction history and records a new purchase amount against it. The caller
' sets CurrentCardId and StoreId before showing the form, because both loading and saving use
' them. On load, the card's transactions are read in date order, given running balances and shown
' newest first. Confirming an amount saves a dated "Purchase" row, stores the highest IDX in
' LastCertId and closes with OK.
Imports System.ComponentModel
Imports Session
Imports SolvaRex
Imports Utilities

Namespace GiftCards
Public Class TransactionForm

    Public CurrentCardId As Integer = 0
    Public StoreId As Integer = 0
    ''' <summary>
    ''' Changes only when the MAX(IDX) query returns a row, so it otherwise keeps its earlier value.
    ''' </summary>
    Public LastCertId As Integer = 0



    Private Sub TransactionForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts like Tab and moves focus to the next control.
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.ProcessDialogKey(Keys.Tab)
        End If
    End Sub

    Private Sub TransactionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim runbal As Double
        Dim ss = "SELECT * FROM Transactions WHERE (Transactions.IDAddress = " & CurrentCardId & _
                ") ORDER BY Transactions.TxnDate, Transactions.IDX"

        SolvaRex.TransactionQuery.Clear()
        Me.TransactionAdapter.SelectCommand.CommandText = ss

        Me.TransactionAdapter.Fill(SolvaRex)

        runbal = 0
        ' Rows come in TxnDate then IDX order, so each Balance is the total up to that row. For
        ' example, a purchase of 50 and then a redemption of 20 give balances of 50 and 30.
        For Each drow As SolvaRexDataSet.TransactionQueryRow In SolvaRex.TransactionQuery.Rows
            runbal = runbal + drow.Purchase - drow.Redeemed
            drow.Balance = runbal
        Next




        tbCardNumber.Text = AppState.Comment
        Label1.Text = "$" & Format$(AppState.Price, "c")

        ' Sorting after the balances are computed reverses only the display, not the running
        ' totals.
        TransactionsDataGridView.Sort(TransactionsDataGridView.Columns(0), ListSortDirection.Descending)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If btnOK.Enabled = False Then Exit Sub

        If Not IsNumeric(AmountTextBox.Text) Then
            Me.AmountTextBox.Focus()

            Exit Sub
        End If
        Dim i As Integer, datas As DataSet
        Dim ds As New SolvaRexDataSet

        ' On Cancel, focus returns to the amount and nothing is saved.
        If MsgBox("Proceed to add purchase amount of $" & Format$(CDec(AmountTextBox.Text), "c") & "?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then
            Me.AmountTextBox.Focus()
            Exit Sub
        End If

        ' Clearing first stops repeated clicks from piling up duplicate parameters.
        Me.TransAdapter.SelectCommand.Parameters.Clear()
        Me.TransAdapter.SelectCommand.Parameters.AddWithValue("IDAddress", CurrentCardId)
        Me.TransAdapter.SelectCommand.Parameters.AddWithValue("IDMember", StoreId)
        Me.TransAdapter.Fill(ds)
        ds.Transactions.AddTransactionsRow(CurrentCardId, StoreId, Today(), CDec(AmountTextBox.Text), "Purchase", 0, "", "", 0, 0)


        i = Me.TransAdapter.Update(ds)

        datas = New DataSet
        Me.lastcertAdapter.SelectCommand.CommandText = "SELECT MAX (IDX) As Expr1 FROM Transactions"

        Me.lastcertAdapter.Fill(datas)
        If datas.Tables(0).Rows.Count > 0 Then
            ' Read across the whole Transactions table, not only this card's rows.
            LastCertId = datas.Tables(0).Rows(0).Item("Expr1")
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub AmountTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AmountTextBox.KeyPress
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(CStr(e.KeyChar), Me, sender, True)
    End Sub

    Private Sub AmountTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AmountTextBox.LostFocus
        If IsNumeric(AmountTextBox.Text) Then
            ' IsNumeric accepts the currency-formatted text, so btnOK can still parse it after
            ' this reformat.
            AmountTextBox.Text = Format$(CDec(AmountTextBox.Text), "c")
        Else
            AmountTextBox.Text = ""
            AmountTextBox.Focus()
        End If
    End Sub

    Private Sub AmountTextBox_TextChanged(sender As Object, e As EventArgs) Handles AmountTextBox.TextChanged

    End Sub
End Class
End Namespace
