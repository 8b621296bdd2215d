' Shows a client's service history and opens a points-mode CheckoutForm for the chosen transaction
' row. The caller sets SelectedClientId first, since it is handed to the checkout form with that
' row's TxnID.
Namespace ServiceHistoryDialogs
Public Class ServiceHistoryDialog
    Public SelectedClientId As Integer = 0
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnViewTxnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewTxnDetail.Click
        ' With no rows there is nothing to open, so the click does nothing.
        If Me.TxnBindingSource.List.Count > 0 Then
            Dim lrFM As New Global.PointOfSale2.CheckoutForm
            lrFM.ClientId = SelectedClientId
            ' The TxnID cell of the first selected row is converted to Integer.
            lrFM.LastInsertedId = CInt(Me.ServiceHistoryDataGridView.Item("TxnID", Me.ServiceHistoryDataGridView.SelectedRows(0).Index).Value)
            lrFM.IsPointsMode = True
            ' ShowDialog blocks until the form closes, so Dispose runs only after it.
            lrFM.ShowDialog()
            lrFM.Dispose()
        End If
    End Sub
End Class
End Namespace
