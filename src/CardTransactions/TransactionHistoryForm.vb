' A form that sorts its grid by the first column, newest-first, on load and shows the PrePaidQty
' column only when ShowPrePaidQty is True.
Namespace CardTransactions
Public Class TransactionHistoryForm
    ''' <summary>
    ''' Read only once, in the Load handler, so it must be set before the form is shown.
    ''' </summary>
    Public ShowPrePaidQty As Boolean = False

    Private Sub ShowTransactionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TransactionsDataGridView.Sort(TransactionsDataGridView.Columns(0), System.ComponentModel.ListSortDirection.Descending)
        TransactionsDataGridView.Columns("PrePaidQty").Visible = ShowPrePaidQty
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
End Namespace
