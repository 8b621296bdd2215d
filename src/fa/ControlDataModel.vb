' A typed DataSet written by hand that holds one CheckedServiceList table of services, each with a
' checked flag, a description, an id and a number. Rows are added either ready-made or from their
' four values, and ServiceRow gives typed access to the flag and the id. Clone re-points the table
' field on the copy.
Namespace fa

Public Class ControlDataModel
    Inherits Global.System.Data.DataSet

    Private _checkedServiceList As CheckedServiceListTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "ControlDataModel"
        Me._checkedServiceList = New CheckedServiceListTable()
        Me.Tables.Add(Me._checkedServiceList)
    End Sub

    Public ReadOnly Property CheckedServiceList() As CheckedServiceListTable
        Get
            Return Me._checkedServiceList
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ControlDataModel = CType(MyBase.Clone(), ControlDataModel)
        ' This reads the table again by name from the cloned set, so the field names the copy's
        ' table and not the original's. The name must match the TableName in
        ' CheckedServiceListTable.
        cln._checkedServiceList = CType(cln.Tables("CheckedServiceList"), CheckedServiceListTable)
        Return cln
    End Function

    Public Class CheckedServiceListTable
        Inherits Global.SolvaRex.SolvaRexDataSet.TypedTable(Of ServiceRow)

        Public Sub New()
            Me.TableName = "CheckedServiceList"
            Global.SolvaRex.SolvaRexDataSet.AddColumns(Me, "Checked", GetType(Boolean), "Description", GetType(String), "Service_ID", GetType(Integer), "Service_Number", GetType(String))
        End Sub

        Public Overloads Sub AddCheckedServiceListRow(ByVal row As ServiceRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The parameters come in a different order from the columns in the constructor, but each
        ''' value is stored by column name, so the order matters only to callers. The NewRow cast
        ''' needs the base table to create ServiceRow rows.
        ''' </summary>
        Public Overloads Function AddCheckedServiceListRow(ByVal Service_ID As Integer, ByVal Service_Number As String, ByVal Description As String, ByVal Checked As Boolean) As ServiceRow
            Dim row As ServiceRow = CType(Me.NewRow(), ServiceRow)
            row("Service_ID") = Service_ID
            row("Service_Number") = Service_Number
            row("Description") = Description
            row("Checked") = Checked
            Me.Rows.Add(row)
            Return row
        End Function

    End Class

    ''' <summary>
    ''' Description and Service_Number have no typed property and are reached through the row's
    ''' indexer. The getters here throw InvalidCastException when their column holds DBNull.
    ''' </summary>
    Public Class ServiceRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Checked() As Boolean
            Get
                Return CType(Me("Checked"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Checked") = value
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

    End Class

End Class

End Namespace
