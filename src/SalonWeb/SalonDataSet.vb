' Defines a typed DataSet with two tables, Service and Employee. Each table class sets its own
' name and declares its columns, and each row class reads and writes those columns by name through
' typed properties. The constructor creates both tables and registers them in Tables, and the
' private fields keep direct references so the Service and Employee properties need no lookup.
' Clone points the copy's fields at the copy's own tables, which it finds by the same names the
' table constructors assign.
Namespace SalonWeb

Public Class SalonDataSet
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' This must stay the same instance as Tables("Service"), or the Service property and the
    ''' Tables collection stop agreeing.
    ''' </summary>
    Private _service As ServiceTable
    Private _employee As EmployeeTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "SalonDataSet"
        Me._service = New ServiceTable()
        Me.Tables.Add(Me._service)
        Me._employee = New EmployeeTable()
        Me.Tables.Add(Me._employee)
    End Sub

    Public ReadOnly Property Service() As ServiceTable
        Get
            Return Me._service
        End Get
    End Property

    Public ReadOnly Property Employee() As EmployeeTable
        Get
            Return Me._employee
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The two lines below point the copy's fields at the tables in the copy's Tables
        ' collection, so cln.Service and cln.Employee return the cloned tables. The names used
        ' must match the TableName values set in the table constructors, or the lookup yields
        ' Nothing.
        Dim cln As SalonDataSet = CType(MyBase.Clone(), SalonDataSet)
        cln._service = CType(cln.Tables("Service"), ServiceTable)
        cln._employee = CType(cln.Tables("Employee"), EmployeeTable)
        Return cln
    End Function

    Public Class ServiceTable
        Inherits Global.SolvaRex.SolvaRexDataSet.TypedTable(Of ServiceRow)

        Public Sub New()
            Me.TableName = "Service"
            ' The arguments after the table alternate column name and column type: three Integer
            ' columns (id, minutes, soft_serviceid) and one String column (title).
            Global.SolvaRex.SolvaRexDataSet.AddColumns(Me, "id", GetType(Integer), "minutes", GetType(Integer), "soft_serviceid", GetType(Integer), "title", GetType(String))
        End Sub

    End Class

    Public Class ServiceRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The constructor is Friend and takes a DataRowBuilder, so rows come from the table's row
        ''' creation and not from outside code.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property id() As Integer
            Get
                ' Each getter casts the stored value, so a DBNull in the column makes CType throw
                ' an InvalidCastException; check the column for null before reading it when it may
                ' be unset.
                Return CType(Me("id"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("id") = value
            End Set
        End Property

        Public Property minutes() As Integer
            Get
                Return CType(Me("minutes"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("minutes") = value
            End Set
        End Property

        Public Property soft_serviceid() As Integer
            Get
                Return CType(Me("soft_serviceid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("soft_serviceid") = value
            End Set
        End Property

        Public Property title() As String
            Get
                Return CType(Me("title"), String)
            End Get
            Set(ByVal value As String)
                Me("title") = value
            End Set
        End Property

        ''' <summary>
        ''' Only the minutes column has a typed null check; call it before reading minutes on a row
        ''' where that value may be missing.
        ''' </summary>
        Public Function IsminutesNull() As Boolean
            Return Me.IsNull("minutes")
        End Function

    End Class

    Public Class EmployeeTable
        Inherits Global.SolvaRex.SolvaRexDataSet.TypedTable(Of EmployeeRow)

        Public Sub New()
            Me.TableName = "Employee"
            ' Same alternating name and type pattern, giving five columns: email, name and phone
            ' as String, and id and soft_employeeid as Integer.
            Global.SolvaRex.SolvaRexDataSet.AddColumns(Me, "email", GetType(String), "id", GetType(Integer), "name", GetType(String), "phone", GetType(String), "soft_employeeid", GetType(Integer))
        End Sub

    End Class

    Public Class EmployeeRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property email() As String
            Get
                ' String getters also throw on DBNull, and EmployeeRow has no typed null check, so
                ' use IsNull with the column name before reading an optional value.
                Return CType(Me("email"), String)
            End Get
            Set(ByVal value As String)
                Me("email") = value
            End Set
        End Property

        Public Property id() As Integer
            Get
                Return CType(Me("id"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("id") = value
            End Set
        End Property

        Public Property name() As String
            Get
                Return CType(Me("name"), String)
            End Get
            Set(ByVal value As String)
                Me("name") = value
            End Set
        End Property

        Public Property phone() As String
            Get
                Return CType(Me("phone"), String)
            End Get
            Set(ByVal value As String)
                Me("phone") = value
            End Set
        End Property

        Public Property soft_employeeid() As Integer
            Get
                Return CType(Me("soft_employeeid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("soft_employeeid") = value
            End Set
        End Property

    End Class

End Class

End Namespace
