' Defines a typed DataSet holding one Employees table. Clone points the copy's field at its own
' table named "Employees", so the Employees property returns the copy's table.
Namespace Payroll

Public Class PayrollDataSet
    Inherits Global.System.Data.DataSet

    Private _employees As EmployeesTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "PayrollDataSet"
        Me._employees = New EmployeesTable()
        Me.Tables.Add(Me._employees)
    End Sub

    Public ReadOnly Property Employees() As EmployeesTable
        Get
            Return Me._employees
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As PayrollDataSet = CType(MyBase.Clone(), PayrollDataSet)
        cln._employees = CType(cln.Tables("Employees"), EmployeesTable)
        Return cln
    End Function

    Public Class EmployeesTable
        Inherits Global.SolvaRex.SolvaRexDataSet.TypedTable(Of EmployeesRow)

        Public Sub New()
            Me.TableName = "Employees"
            ' AddColumns receives only the table here, unlike the Control and Values tables, which
            ' pass name and type pairs.
            Global.SolvaRex.SolvaRexDataSet.AddColumns(Me)
        End Sub

    End Class

    Public Class EmployeesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

End Class

End Namespace
