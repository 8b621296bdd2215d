' Stands in for System.Data.OleDb.OleDbType, OleDbParameter and OleDbParameterCollection (Mono's OleDb throws on
' every call). OleDbCommand binds the values to SQLite by position, as OLE DB binds "?".
Imports System.Data.Common

Namespace System.Data.OleDb

    ''' <summary>
    ''' Members that System.Data.OleDb defines, such as UnsignedTinyInt, UnsignedInt, Error,
    ''' Filetime and VarNumeric, are absent here. The values given match it.
    ''' </summary>
    Public Enum OleDbType
        Empty = 0
        SmallInt = 2
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        Currency = 6
        [Date] = 7
        BSTR = 8
        [Boolean] = 11
        [Variant] = 12
        [Decimal] = 14
        TinyInt = 16
        BigInt = 20
        Guid = 72
        Binary = 128
        [Char] = 129
        WChar = 130
        Numeric = 131
        DBDate = 133
        DBTime = 134
        DBTimeStamp = 135
        VarChar = 200
        LongVarChar = 201
        VarWChar = 202
        LongVarWChar = 203
        VarBinary = 204
        LongVarBinary = 205
    End Enum

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        ''' <summary>
        ''' The type stays VarWChar until it is set, even after Value is set, whereas
        ''' System.Data.OleDb infers it from the value. For example, AddWithValue with an Integer
        ''' gives OleDbType.Integer there but VarWChar here.
        ''' </summary>
        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object
        Public Overrides Property Precision As Byte
        Public Overrides Property Scale As Byte

        Public Sub New()
        End Sub
        Public Sub New(name As String, value As Object)
            ParameterName = name : Me.Value = value
        End Sub
        Public Sub New(name As String, dataType As OleDbType)
            ParameterName = name : OleDbType = dataType
        End Sub
        Public Sub New(name As String, dataType As OleDbType, size As Integer)
            Me.New(name, dataType) : Me.Size = size
        End Sub
        Public Sub New(name As String, dataType As OleDbType, size As Integer, srcColumn As String)
            Me.New(name, dataType, size) : SourceColumn = srcColumn
        End Sub
        Public Sub New(name As String, dataType As OleDbType, size As Integer, direction As ParameterDirection, isNullable As Boolean,
                       precision As Byte, scale As Byte, srcColumn As String, srcVersion As DataRowVersion, value As Object)
            Me.New(name, dataType, size, srcColumn)
            Me.Direction = direction : Me.IsNullable = isNullable : Me.Precision = precision : Me.Scale = scale
            SourceVersion = srcVersion : Me.Value = value
        End Sub
        Public Sub New(name As String, dataType As OleDbType, size As Integer, direction As ParameterDirection, precision As Byte,
                       scale As Byte, srcColumn As String, srcVersion As DataRowVersion, sourceColumnNullMapping As Boolean, value As Object)
            Me.New(name, dataType, size, srcColumn)
            Me.Direction = direction : Me.Precision = precision : Me.Scale = scale
            SourceVersion = srcVersion : Me.SourceColumnNullMapping = sourceColumnNullMapping : Me.Value = value
        End Sub

        Public Overrides Property DbType As DbType
            Get
                Select Case OleDbType
                    Case OleDbType.Integer : Return DbType.Int32
                    Case OleDbType.SmallInt : Return DbType.Int16
                    Case OleDbType.BigInt : Return DbType.Int64
                    Case OleDbType.Double : Return DbType.Double
                    Case OleDbType.Single : Return DbType.Single
                    Case OleDbType.Currency : Return DbType.Currency
                    Case OleDbType.Decimal, OleDbType.Numeric : Return DbType.Decimal
                    Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp : Return DbType.DateTime
                    Case OleDbType.Boolean : Return DbType.Boolean
                    Case OleDbType.Binary, OleDbType.VarBinary, OleDbType.LongVarBinary : Return DbType.Binary
                    Case OleDbType.Guid : Return DbType.Guid
                    ' VarChar, Char and the long text types read back as String here, where
                    ' System.Data.OleDb reports AnsiString for VarChar.
                    Case Else : Return DbType.String
                End Select
            End Get
            Set(value As DbType)
                Select Case value
                    Case DbType.Int32 : OleDbType = OleDbType.Integer
                    Case DbType.Int16 : OleDbType = OleDbType.SmallInt
                    Case DbType.Int64 : OleDbType = OleDbType.BigInt
                    Case DbType.Double : OleDbType = OleDbType.Double
                    Case DbType.Single : OleDbType = OleDbType.Single
                    Case DbType.Currency : OleDbType = OleDbType.Currency
                    Case DbType.Decimal : OleDbType = OleDbType.Decimal
                    Case DbType.Date, DbType.DateTime : OleDbType = OleDbType.Date
                    Case DbType.Boolean : OleDbType = OleDbType.Boolean
                    Case DbType.Binary : OleDbType = OleDbType.VarBinary
                    Case DbType.Guid : OleDbType = OleDbType.Guid
                    ' Any other DbType, such as AnsiString, Byte or UInt32, becomes VarWChar here.
                    ' System.Data.OleDb maps AnsiString to VarChar, for one.
                    Case Else : OleDbType = OleDbType.VarWChar
                End Select
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            OleDbType = OleDbType.VarWChar
        End Sub

        Public Overrides Function ToString() As String
            Return ParameterName
        End Function
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)

        Default Public Shadows Property Item(index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
            Set(value As OleDbParameter)
                _items(index) = value
            End Set
        End Property
        Default Public Shadows Property Item(name As String) As OleDbParameter
            Get
                Return _items(IndexOfName(name))
            End Get
            Set(value As OleDbParameter)
                _items(IndexOfName(name)) = value
            End Set
        End Property

        Private Function IndexOfName(name As String) As Integer
            Dim i As Integer = IndexOf(name)
            If i < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & name & "' is not contained by this OleDbParameterCollection.")
            Return i
        End Function

        Public Overloads Function Add(value As OleDbParameter) As OleDbParameter
            ' A Nothing value, or a parameter already held by another collection, is added without
            ' complaint. System.Data.OleDb throws ArgumentNullException or ArgumentException for
            ' these.
            _items.Add(value)
            Return value
        End Function
        Public Overloads Function Add(name As String, dataType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType))
        End Function
        Public Overloads Function Add(name As String, dataType As OleDbType, size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType, size))
        End Function
        Public Overloads Function Add(name As String, dataType As OleDbType, size As Integer, sourceColumn As String) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType, size, sourceColumn))
        End Function
        Public Function AddWithValue(name As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function
        Public Overloads Overrides Function Add(value As Object) As Integer
            _items.Add(DirectCast(value, OleDbParameter))
            Return _items.Count - 1
        End Function
        Public Overloads Sub AddRange(values As OleDbParameter())
            _items.AddRange(values)
        End Sub
        Public Overloads Overrides Sub AddRange(values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _items
            End Get
        End Property
        Public Overrides Sub Clear()
            _items.Clear()
        End Sub
        Public Overloads Overrides Function Contains(value As Object) As Boolean
            Return _items.Contains(TryCast(value, OleDbParameter))
        End Function
        Public Overloads Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function
        Public Overrides Sub CopyTo(array As Array, index As Integer)
            DirectCast(_items, ICollection).CopyTo(array, index)
        End Sub
        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function
        Protected Overloads Overrides Function GetParameter(index As Integer) As DbParameter
            Return _items(index)
        End Function
        Protected Overloads Overrides Function GetParameter(parameterName As String) As DbParameter
            Return _items(IndexOfName(parameterName))
        End Function
        Public Overloads Overrides Function IndexOf(value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OleDbParameter))
        End Function
        Public Overloads Overrides Function IndexOf(parameterName As String) As Integer
            Return _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Overrides Sub Insert(index As Integer, value As Object)
            _items.Insert(index, DirectCast(value, OleDbParameter))
        End Sub
        Public Overrides Sub Remove(value As Object)
            ' A parameter that is not in the list is silently ignored, where System.Data.OleDb
            ' throws ArgumentException.
            _items.Remove(DirectCast(value, OleDbParameter))
        End Sub
        Public Overloads Overrides Sub RemoveAt(index As Integer)
            _items.RemoveAt(index)
        End Sub
        Public Overloads Overrides Sub RemoveAt(parameterName As String)
            _items.RemoveAt(IndexOfName(parameterName))
        End Sub
        Protected Overloads Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _items(index) = DirectCast(value, OleDbParameter)
        End Sub
        Protected Overloads Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _items(IndexOfName(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub
    End Class
End Namespace
