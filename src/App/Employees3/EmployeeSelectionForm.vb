' Dialog that lets the user pick an employee by name and returns that employee's ID in
' SelectedEmployeeId. Loading fills the combo box's data from the Employee table, sorted by name;
' picking a name records its ID, and Cancel resets it to 0.
Namespace App.Employees3
Public Class EmployeeSelectionForm

    ''' <summary>
    ''' Stays 0 until a name is picked, so 0 reads as no selection.
    ''' </summary>
    Public SelectedEmployeeId As Integer = 0
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        SelectedEmployeeId = 0
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Employee_Use_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cert2 As New Global.SolvaRex.SolvaRexDataSet
        OleDbDataAdapter1.SelectCommand.CommandText = "SELECT Emp_ID AS EmpId, Name AS EmpName FROM Employee order by Name"
        OleDbDataAdapter1.Fill(cert2)
        Me.SolvaRex.Merge(cert2.Employee)
        NameComboBox.SelectedIndex = -1

    End Sub

    Private Sub NameComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameComboBox.SelectedIndexChanged
        ' SelectedValue can be Nothing while the list binds or is cleared; the previously stored
        ' ID is then kept.
        If NameComboBox.SelectedValue Is Nothing Then Exit Sub
        SelectedEmployeeId = CInt(NameComboBox.SelectedValue)
    End Sub

End Class
End Namespace
