' Reorders employee columns and saves the new order. On load, active employees are fetched by
' DispOrder and each becomes a grid column, tagged with its Emp_ID and captioned with its name. On
' OK, each column's DisplayIndex is written back to the matching row's DispOrder, then saved
' through EmpAdapter.
Imports System.Data.OleDb

Namespace App.Employees2
Public Class EmployeeForm


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        For Each col As DataGridViewColumn In DataGridView1.Columns

            ' The column Tag holds the Emp_ID set at load; if no row matches, that column's
            ' position is skipped.
            Dim sFilter As String = "Emp_ID = '" & col.Tag & "'"
            Dim eRows() As Global.SolvaRex.SolvaRexDataSet.EmployeeRow = SolvaRex.Employee.Select(sFilter)
            If eRows.Length > 0 Then
                eRows(0).DispOrder = col.DisplayIndex
            End If
        Next

        ' Only rows whose DispOrder changed above are sent back to the database.
        EmpAdapter.Update(SolvaRex.Employee)


        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Sub HandleRowChange(ByVal table As Global.SolvaRex.SolvaRexDataSet.EmployeeDataTable)

    End Sub

    Private Sub EmployeeForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        EmpAdapter.SelectCommand.CommandText = "SELECT Emp_ID, Name, DispOrder, Active,Frequent FROM Employee WHERE Active = True ORDER BY DispOrder;"
        EmpAdapter.Fill(SolvaRex)
        Dim er As Global.SolvaRex.SolvaRexDataSet.EmployeeRow
        Dim i As Integer = 0
        Dim j As Integer = 0

        ' Clearing first leaves only the columns built from the rows just fetched.
        DataGridView1.Columns.Clear()


        For Each er In SolvaRex.Employee.Rows

            ' The suffix i keeps column names unique, since names may repeat. Add returns the new
            ' column's index, which is used to set its Tag.
            j = DataGridView1.Columns.Add("test" & i, er.Name)
            DataGridView1.Columns(j).Tag = er.Emp_ID

            i += 1
        Next

    End Sub


End Class
End Namespace
