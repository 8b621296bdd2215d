' Shows a customer's prepaid service history with a running balance and lets an authorised user
' delete redeem entries. On load, RefreshDataSource fills the dataset for CustomerId, accumulates
' ServiceQty into Balance, then sorts the grid descending by its first column. The current row
' decides whether the delete button shows, so steps that change rows also move the position to
' refire that check. CustomerId must be set before the form loads.
Namespace App.PrePay
Public Class PrePayTransactionsForm
    ''' <summary>
    ''' Used in the redeem query and as the receipt's PrePaySalesId; left at 0, the query matches
    ''' Emp_ID = 0.
    ''' </summary>
    Public CustomerId As Integer = 0
    Public FilterIndex As Integer = 0
    Public CachedTable As Global.SolvaRex.SolvaRexDataSet.PrePaySalesDataTable

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub RefreshDataSource()
        PrePayTranAdapter.SelectCommand.CommandText = "SELECT PrePayRedeem_WID, Wk_ID, Emp_ID, Daily_Code, ServiceQty, Emp_Code, Daily_TranDate, UserID, LastUpdate, Redeem_ID " _
           & "  FROM PrePayRedeem WHERE Emp_ID = " & CustomerId
        PrePayTranAdapter.Fill(SolvaRex)
        ' Balance is a cumulative sum in table row order, taken before the grid sort: ServiceQty 5
        ' then -2 gives Balances 5 and 3.
        Dim rollingBalance As Integer = 0
        'Balance Codeblock
        For Each rw As Global.SolvaRex.SolvaRexDataSet.PrePayTransactionsRow In SolvaRex.PrePayTransactions.Rows
            rw.Balance = rollingBalance + rw.ServiceQty
            rollingBalance = rw.Balance
        Next
        PrePayTransactionsDataGridView.Sort(PrePayTransactionsDataGridView.Columns(0), System.ComponentModel.ListSortDirection.Descending)
        ' Moving last then first forces a position change even when already at row 0, so
        ' PositionChanged updates the delete button for the top row.
        PrePayTransactionsBindingSource.MoveLast()
        PrePayTransactionsBindingSource.MoveFirst()
    End Sub

    Private Sub PrePayTransactionsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RefreshDataSource()
    End Sub


    Private Sub PrePayTransactionsDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PrePayTransactionsDataGridView.CellContentClick

    End Sub

    Private Sub PrePayTransactionsBindingSource_PositionChanged(sender As Object, e As EventArgs) Handles PrePayTransactionsBindingSource.PositionChanged
        If PrePayTransactionsBindingSource.Current Is Nothing Then Exit Sub
        ' Only rows whose Emp_Code equals "Redeem" can be deleted.
        btnDeleteRedeem.Visible = (PrePayTransactionsBindingSource.Current("Emp_Code") = "Redeem")
    End Sub

    Private Sub btnDeleteRedeem_Click(sender As Object, e As EventArgs) Handles btnDeleteRedeem.Click
        If Not Utilities.AppointmentUtilities.CheckScreenAccess("DeleteRedeem", Nothing) Then Exit Sub
        If MsgBox("Are you sure to Delete this Redeem!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The database row is deleted by PrePayRedeem_WID before the grid row is removed;
            ' remaining Balance values are not recalculated here.
            Global.DataAccess.DatabaseHelper.TryExecuteCommand("Delete from PrePayredeem where PrePayRedeem_WID=" & CStr(PrePayTransactionsBindingSource.Current("PrePayRedeem_WID")))
            PrePayTransactionsBindingSource.RemoveCurrent()
            PrePayTransactionsBindingSource.MoveLast()
            PrePayTransactionsBindingSource.MoveFirst()

            ' With no rows left, PositionChanged exits early and would not hide the button, so it
            ' is hidden here.
            If PrePayTransactionsBindingSource.Current Is Nothing Then
                btnDeleteRedeem.Visible = False
            Else
                btnDeleteRedeem.Visible = (PrePayTransactionsBindingSource.Current("Emp_Code") = "Redeem")
            End If
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim frm As New Global.Receipts.ReceiptPrintForm
        frm.PrePaySalesId = CustomerId
        frm.PrintReceipt()
        frm.Close()

    End Sub
End Class
End Namespace
