' Records received purchase order items: loading fills two datasets from Retail and labels the pay
' period, and OK commits edits, adds each positive received quantity to its retail balance, logs
' the time and closes.
Imports System.Data.OleDb
Namespace PurchaseOrders2
Public Class ReceiveItemsForm
    Private Sub ReceiveItemsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.RetailAdapter.SelectCommand.CommandText = "Select * From Retail Where Retail_ID = -1"
        Me.RetailAdapter1.SelectCommand.CommandText = "Select * From Retail Order By Item "
        Me.RetailAdapter.Fill(Me.SolvaRex)
        Me.RetailAdapter1.Fill(Me.SolvaRex1)
        Me.Label2.Text = "PayPeriod: " & Utilities.AppointmentUtilities.GetFormattedValue()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Commits the pending grid edit so the loop below sees its quantity.
        Me.POItemBindingSource.EndEdit()

        For Each POItem As Global.SolvaRex.SolvaRexDataSet.POItemRow In Me.SolvaRex.POItem.Rows
            ' Deleted rows and non-positive quantities leave balances unchanged.
            If Not POItem.IsRowDeleted() AndAlso POItem.QtyReceived > 0 Then
                Utilities.AppointmentUtilities.AdjustRetailBalance(POItem.Retail_ID, POItem.QtyReceived)

            End If
        Next

        Utilities.AppointmentUtilities.LogDate(Now)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Cancel closes without adjusting any balance.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
