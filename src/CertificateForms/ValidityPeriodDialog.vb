' Lets the user choose an employee and a validity period, then leaves both in public fields for
' the caller to read after the dialog closes with OK. On load, three placeholder rows with IDs -2,
' -1 and 0 are added to the employee table before active employees are filled from the database.
Namespace CertificateForms
Public Class ValidityPeriodDialog
    ''' <summary>
    ''' These defaults stay in place if the dialog closes without OK.
    ''' </summary>
    Public SelectedEmployeeId As Integer = -1
    Public SelectedEmployeeName As String = ""
    Public SelectedDays As Integer = 30
    ''' <summary>
    ''' Maps the period list position to days, e.g. index 3 gives 120; any other index, including -1
    ''' when nothing is selected, keeps the fallback of 30.
    ''' </summary>
    Private Function GetSelectedDays() As Integer
        Dim days As Integer = 30
        Select Case Me.ComboBox1.SelectedIndex
            Case 0
                days = 30
            Case 1
                days = 60
            Case 2
                days = 90
            Case 3
                days = 120
            Case 4
                days = 180
            Case 5
                days = 365
            Case 6
                days = 730
            Case 7
                days = 1095
        End Select
        Return (days)
    End Function
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.SelectedEmployeeId = CType(NameComboBox.SelectedValue, Integer)
        Me.SelectedEmployeeName = Me.NameComboBox.Text
        Me.SelectedDays = GetSelectedDays()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ValidityPeriodDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim query As String = "SELECT Emp_ID,Name,Password,Active FROM Employee WHERE Active=TRUE ORDER BY Name"

        Dim row As Global.SolvaRex.SolvaRexDataSet.EmployeeRow
        ' The placeholder rows are added before Fill, so they come ahead of the database rows in
        ' table order.
        row = Me.SolvaRex.Employee.NewEmployeeRow()
        row.Emp_ID = -2
        row.Name = "Visi Darbuotojai"
        Me.SolvaRex.Employee.AddEmployeeRow(row)
        row = Me.SolvaRex.Employee.NewEmployeeRow()

        row.Emp_ID = -1
        row.Name = "Visi įprastiniai darbuotojai"
        Me.SolvaRex.Employee.AddEmployeeRow(row)
        row = Me.SolvaRex.Employee.NewEmployeeRow()
        row.Emp_ID = 0
        row.Name = "Neparinktas darbuotojas"
        Me.SolvaRex.Employee.AddEmployeeRow(row)


        Dim adapter As New OleDb.OleDbDataAdapter(query, Me.OleDbConnection1)
        adapter.Fill(Me.SolvaRex, "Employee")
        ' Starts the period list on its first entry, 30 days.
        Me.ComboBox1.SelectedIndex = 0
    End Sub

End Class
End Namespace
