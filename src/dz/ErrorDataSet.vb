' A typed DataSet written by hand that holds one EmailErrors table, whose rows give named, typed
' access to an error's count, description, date, number and uid. The constructor creates the table
' and keeps it in a field, EmailErrors exposes that field, and Clone re-points it on the copy. New
' rows come from NewEmailErrorsRow and go in through AddEmailErrorsRow.
Namespace dz

Public Class ErrorDataSet
    Inherits Global.System.Data.DataSet

    Private _emailErrors As EmailErrorsTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "ErrorDataSet"
        Me._emailErrors = New EmailErrorsTable()
        Me.Tables.Add(Me._emailErrors)
    End Sub

    Public ReadOnly Property EmailErrors() As EmailErrorsTable
        Get
            Return Me._emailErrors
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ErrorDataSet = CType(MyBase.Clone(), ErrorDataSet)
        ' MyBase.Clone returns a new ErrorDataSet that holds copies of these tables. The field is
        ' looked up again by name so that it names the copy's table, which ties this string to the
        ' TableName set in EmailErrorsTable.
        cln._emailErrors = CType(cln.Tables("EmailErrors"), EmailErrorsTable)
        Return cln
    End Function

    Public Class EmailErrorsTable
        Inherits Global.SolvaRex.SolvaRexDataSet.TypedTable(Of EmailErrorRow)

        Public Sub New()
            Me.TableName = "EmailErrors"
            Global.SolvaRex.SolvaRexDataSet.AddColumns(Me, "Count", GetType(Integer), "Description", GetType(String), "ErrDate", GetType(Date), "ErrNumber", GetType(Integer), "uid", GetType(Integer))
        End Sub

        ''' <summary>
        ''' The row should come from this table's NewEmailErrorsRow, because Rows.Add throws for a
        ''' row that is already in a table or belongs to another one.
        ''' </summary>
        Public Overloads Sub AddEmailErrorsRow(ByVal row As EmailErrorRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewEmailErrorsRow() As EmailErrorRow
            ' The cast needs the base table to create EmailErrorRow rows; any other row type
            ' throws InvalidCastException here.
            Return CType(Me.NewRow(), EmailErrorRow)
        End Function

    End Class

    ''' <summary>
    ''' Each property reads or writes the column of its own name. The getters cast directly, so
    ''' reading a column that holds DBNull throws InvalidCastException.
    ''' </summary>
    Public Class EmailErrorRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Count() As Integer
            Get
                Return CType(Me("Count"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Count") = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property ErrDate() As Date
            Get
                Return CType(Me("ErrDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ErrDate") = value
            End Set
        End Property

        Public Property ErrNumber() As Integer
            Get
                Return CType(Me("ErrNumber"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ErrNumber") = value
            End Set
        End Property

        Public Property uid() As Integer
            Get
                Return CType(Me("uid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("uid") = value
            End Set
        End Property

    End Class

End Class

End Namespace
