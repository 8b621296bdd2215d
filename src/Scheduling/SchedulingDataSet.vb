' Holds appointments being imported in a typed data set with two tables: ImportAppt, whose rows
' are ApptRow objects, and SavedImports, whose rows are SavedImportsRow objects. The constructor
' builds both tables and adds them to Tables. Each table is also kept in a private field that
' backs a read-only property. Clone re-links those fields to the copy's own tables. Each row class
' reads and writes its columns by name, converting the stored object to the property's type.
Namespace Scheduling

Public Class SchedulingDataSet
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' These fields must always point at tables inside this instance's Tables collection, because
    ''' the properties return them directly.
    ''' </summary>
    Private _importAppt As ImportApptTable
    Private _savedImports As SavedImportsTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "SchedulingDataSet"
        Me._importAppt = New ImportApptTable()
        ' The table is added to Tables under its TableName, which lets Clone find its counterpart
        ' by name.
        Me.Tables.Add(Me._importAppt)
        Me._savedImports = New SavedImportsTable()
        Me.Tables.Add(Me._savedImports)
    End Sub

    Public ReadOnly Property ImportAppt() As ImportApptTable
        Get
            Return Me._importAppt
        End Get
    End Property

    Public ReadOnly Property SavedImports() As SavedImportsTable
        Get
            Return Me._savedImports
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone copies structure but not rows, and the copy's fields would otherwise not
        ' be set to its own tables. The lookups by "ImportAppt" and "SavedImports" must match the
        ' names given in the table constructors.
        Dim cln As SchedulingDataSet = CType(MyBase.Clone(), SchedulingDataSet)
        cln._importAppt = CType(cln.Tables("ImportAppt"), ImportApptTable)
        cln._savedImports = CType(cln.Tables("SavedImports"), SavedImportsTable)
        Return cln
    End Function

    ''' <summary>
    ''' Its rows are created as ApptRow, so NewImportApptRow can cast NewRow to that type.
    ''' </summary>
    Public Class ImportApptTable
        Inherits Global.SolvaRex.SolvaRexDataSet.TypedTable(Of ApptRow)

        Public Sub New()
            Me.TableName = "ImportAppt"
            ' The arguments alternate between a column name and its type. That gives 15 columns,
            ' and each one matches an ApptRow property of the same name.
            Global.SolvaRex.SolvaRexDataSet.AddColumns(Me, "ApptDate", GetType(Date), "ApptStat", GetType(Integer), "ClientName", GetType(String), "Client_ID", GetType(Integer), "Email", GetType(String), "EmpName", GetType(String), "Emp_ID", GetType(Integer), "EventText", GetType(String), "Phone", GetType(String), "Price", GetType(Decimal), "RDate", GetType(Date), "Service_ID", GetType(Integer), "WebStat", GetType(String), "duration", GetType(Integer), "notes", GetType(String))
            ' A new row that never sets Phone or Email holds an empty string rather than DBNull.
            ' Their getters therefore succeed without an explicit set.
            Me.Columns("Phone").DefaultValue = "" : Me.Columns("Email").DefaultValue = ""
        End Sub

        Public Overloads Sub AddImportApptRow(ByVal row As ApptRow)
            ' DataRowCollection.Add fails when the row already belongs to this table or another
            ' one, so each row can be added only once.
            Me.Rows.Add(row)
        End Sub

        Public Function NewImportApptRow() As ApptRow
            ' NewRow creates a detached row with this table's schema. It must be filled and passed
            ' to AddImportApptRow before it is part of the table.
            Return CType(Me.NewRow(), ApptRow)
        End Function

    End Class

    ''' <summary>
    ''' Every getter converts the stored value with CType. A column still holding DBNull, such as an
    ''' unset Price, fails that conversion when read, so set a column before reading it.
    ''' </summary>
    Public Class ApptRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Rows are built by the table through a DataRowBuilder, so code outside the assembly gets
        ''' them from NewImportApptRow instead of constructing them.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ApptDate() As Date
            Get
                Return CType(Me("ApptDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ApptDate") = value
            End Set
        End Property

        Public Property ApptStat() As Integer
            Get
                Return CType(Me("ApptStat"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ApptStat") = value
            End Set
        End Property

        Public Property ClientName() As String
            Get
                Return CType(Me("ClientName"), String)
            End Get
            Set(ByVal value As String)
                Me("ClientName") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return CType(Me("Email"), String)
            End Get
            Set(ByVal value As String)
                Me("Email") = value
            End Set
        End Property

        Public Property EmpName() As String
            Get
                Return CType(Me("EmpName"), String)
            End Get
            Set(ByVal value As String)
                Me("EmpName") = value
            End Set
        End Property

        Public Property Emp_ID() As Integer
            Get
                Return CType(Me("Emp_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Emp_ID") = value
            End Set
        End Property

        Public Property EventText() As String
            Get
                Return CType(Me("EventText"), String)
            End Get
            Set(ByVal value As String)
                Me("EventText") = value
            End Set
        End Property

        Public Property Phone() As String
            Get
                Return CType(Me("Phone"), String)
            End Get
            Set(ByVal value As String)
                Me("Phone") = value
            End Set
        End Property

        Public Property Price() As Decimal
            Get
                ' Price is stored as Decimal. For example, 45.50 is kept and returned exactly as
                ' 45.50.
                Return CType(Me("Price"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Price") = value
            End Set
        End Property

        Public Property RDate() As Date
            Get
                Return CType(Me("RDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("RDate") = value
            End Set
        End Property

        Public Property Service_ID() As Integer
            Get
                Return CType(Me("Service_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Service_ID") = value
            End Set
        End Property

        Public Property WebStat() As String
            Get
                Return CType(Me("WebStat"), String)
            End Get
            Set(ByVal value As String)
                Me("WebStat") = value
            End Set
        End Property

        Public Property duration() As Integer
            Get
                Return CType(Me("duration"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("duration") = value
            End Set
        End Property

        Public Property notes() As String
            Get
                Return CType(Me("notes"), String)
            End Get
            Set(ByVal value As String)
                Me("notes") = value
            End Set
        End Property

    End Class

    Public Class SavedImportsTable
        Inherits Global.SolvaRex.SolvaRexDataSet.TypedTable(Of SavedImportsRow)

        Public Sub New()
            Me.TableName = "SavedImports"
            ' The two arguments pairs give ApptStat as Integer and LastExcelDate as String.
            Global.SolvaRex.SolvaRexDataSet.AddColumns(Me, "ApptStat", GetType(Integer), "LastExcelDate", GetType(String))
        End Sub

    End Class

    ''' <summary>
    ''' Only ApptStat has a typed accessor here, so LastExcelDate is read through the row's indexer
    ''' with its column name.
    ''' </summary>
    Public Class SavedImportsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ApptStat() As Integer
            Get
                ' As with ApptRow, reading this property before ApptStat is set fails, because the
                ' column has no default.
                Return CType(Me("ApptStat"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ApptStat") = value
            End Set
        End Property

    End Class

End Class

End Namespace

Namespace dj

''' <summary>The same data set under the name the import screen uses.</summary>
Public Class SchedulingDataSet
    Inherits Global.Scheduling.SchedulingDataSet
End Class

End Namespace
