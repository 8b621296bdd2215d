' A dialog that, when loaded, fetches the description and amount of each tx_Transaction row whose
' mTxnID equals TxnId and merges them into SolvaRex.
Namespace App.TransactionLines
Public Class TransactionLinesForm


    ''' <summary>
    ''' Set TxnId before showing the form, because the load query reads it once and otherwise uses
    ''' 0.
    ''' </summary>
    Public TxnId As Integer = 0

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub TransactionLinesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim query As String = ""
        query = "SELECT tx.Descrip as [Description], tx.[Amount] "
        query += "FROM tx_Transaction txn INNER Join tx_Transaction Tx ON Txn.TxnID = Tx.mTxnID "
        query = query & "WHERE  Tx.[mTxnID] = " & CStr(TxnId) & " "
        ' Grouping by both selected columns turns lines with the same description and amount into
        ' one row.
        query += "GROUP BY tx.[Amount], tx.descrip"
        Me.SolvaRex.Merge(Global.DataAccess.DatabaseHelper.FillPbDataSet(query, "TxnLine"))
    End Sub
End Class
End Namespace
