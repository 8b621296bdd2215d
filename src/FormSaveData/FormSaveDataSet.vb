' Defines a typed DataSet of two tables, Control and Values, in which each Values row points at a
' Control row through Control_ID. The constructor creates both tables and joins them with the
' "children" relation, which by default also puts a unique constraint and a foreign-key constraint
' on Control_ID. AddControlRow gets its Control_ID from the auto-increment column, and
' AddValuesRow copies that id from its parent row. The typed row properties read and write columns
' by name and cast the stored value.
Namespace FormSaveData

Public Class FormSaveDataSet
    Inherits Global.System.Data.DataSet

    Private _control As ControlTable
    Private _values As ValuesTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "FormSaveDataSet"
        Me._control = New ControlTable()
        Me.Tables.Add(Me._control)
        Me._values = New ValuesTable()
        Me.Tables.Add(Me._values)
        ' The relation is added only after both tables are in Tables. From then on, adding a
        ' Values row whose Control_ID matches no Control row breaks the foreign-key constraint.
        Me.Relations.Add("children", Me._control.Columns("Control_ID"), Me._values.Columns("Control_ID"))
    End Sub

    Public ReadOnly Property Control() As ControlTable
        Get
            Return Me._control
        End Get
    End Property

    Public ReadOnly Property Values() As ValuesTable
        Get
            Return Me._values
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The copy returned by MyBase.Clone gets its fields pointed at the tables it holds under
        ' the names "Control" and "Values", so its typed properties return its own tables and not
        ' the source's.
        Dim cln As FormSaveDataSet = CType(MyBase.Clone(), FormSaveDataSet)
        cln._control = CType(cln.Tables("Control"), ControlTable)
        cln._values = CType(cln.Tables("Values"), ValuesTable)
        Return cln
    End Function

    Public Class ControlTable
        Inherits Global.SolvaRex.SolvaRexDataSet.TypedTable(Of ControlRow)

        Public Sub New()
            Me.TableName = "Control"
            Global.SolvaRex.SolvaRexDataSet.AddColumns(Me, "ControlType", GetType(String), "Control_ID", GetType(Integer), "Name", GetType(String))
            ' Auto-increment makes Control_ID count up for each new row, and as the primary key it
            ' also rejects a duplicate id.
            Me.Columns("Control_ID").AutoIncrement = True
            Me.PrimaryKey = New Global.System.Data.DataColumn() {Me.Columns("Control_ID")}
        End Sub

        Public Overloads Function AddControlRow(ByVal Name As String, ByVal ControlType As String) As ControlRow
            Dim row As ControlRow = CType(Me.NewRow(), ControlRow)
            row("Name") = Name
            row("ControlType") = ControlType
            Me.Rows.Add(row)
            Return row
        End Function

    End Class

    Public Class ControlRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ControlType() As String
            Get
                ' CType fails on a DBNull value, so reading a ControlType that was never set
                ' throws.
                Return CType(Me("ControlType"), String)
            End Get
            Set(ByVal value As String)
                Me("ControlType") = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

    End Class

    Public Class ValuesTable
        Inherits Global.SolvaRex.SolvaRexDataSet.TypedTable(Of ValueRow)

        Public Sub New()
            Me.TableName = "Values"
            Global.SolvaRex.SolvaRexDataSet.AddColumns(Me, "Control_ID", GetType(Integer), "Tag", GetType(String), "Text", GetType(String))
        End Sub

        Public Function AddValuesRow(ByVal parent As ControlRow, ByVal Text As String, ByVal Tag As String) As ValueRow
            Dim row As ValueRow = CType(Me.NewRow(), ValueRow)
            ' The id is read from the parent, so the parent must already hold one; in the Control
            ' table it comes from the auto-increment column when the row is created.
            row("Control_ID") = parent("Control_ID")
            row("Text") = Text
            row("Tag") = Tag
            Me.Rows.Add(row)
            Return row
        End Function

    End Class

    Public Class ValueRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Tag() As String
            Get
                Return CType(Me("Tag"), String)
            End Get
            Set(ByVal value As String)
                Me("Tag") = value
            End Set
        End Property

        Public Property Text() As String
            Get
                Return CType(Me("Text"), String)
            End Get
            Set(ByVal value As String)
                Me("Text") = value
            End Set
        End Property

    End Class

End Class

End Namespace
