' Edits the ClientType table of the SolvaRex dataset in a grid form. Loading the form fills the
' table through ClientTypeAdapter, OK writes the table's pending changes back through the same
' adapter, and Cancel closes the form without calling Update. The user must confirm each row
' deletion in the grid before it happens.
Namespace ClientTypeUi
    Public Class ClientTypeForm

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

        End Sub

        Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
            Close()
        End Sub

        Private Sub CommSchedType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ClientTypeAdapter.Fill(SolvaRex)
        End Sub

        Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
            ' OK saves but leaves the form open, so the user can keep editing and saving; anything
            ' edited after the last OK is not written when Cancel closes the form.
            ClientTypeAdapter.Update(SolvaRex.ClientType)
        End Sub

        Private Sub ClientTypeDataGridView_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles ClientTypeDataGridView.RowsRemoved

        End Sub

        Private Sub ClientTypeDataGridView_UserDeletedRow(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles ClientTypeDataGridView.UserDeletedRow

        End Sub

        Private Sub ClientTypeDataGridView_UserDeletingRow(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles ClientTypeDataGridView.UserDeletingRow
            ' Answering No sets e.Cancel so the row stays in the grid; answering Yes lets the grid
            ' remove it.
            If MsgBox("Do you wish to delete the selected row?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Else
                e.Cancel = True
            End If
        End Sub
    End Class
End Namespace
