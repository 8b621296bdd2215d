' Stands in for the reader of System.Data.OleDb (Mono's OleDb throws on every call). Jet types every result column,
' also when a result has no rows; SQLite types an expression (Max(...), Count(*), a sub-select) only from the value of
' the first row, so a fill with no rows (or a Null first value) would make an Object column where a fill with rows
' makes Int64, and merging the two throws. Such a column is typed here from its expression: Count -> Int64,
' Max/Min/Sum/Avg of a column (also inside a sub-select) -> what that column's declared type reads back as (so
' Max of a date column is a Date and Sum of a money column Decimal, whatever the first row's value is).
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Friend NotInheritable Class JetDataReader
        Inherits DbDataReader

        Private ReadOnly _r As SqliteDataReader
        Private ReadOnly _types() As Type

        Friend Sub New(r As SqliteDataReader, sql As String, cn As SqliteConnection)
            _r = r
            ReDim _types(r.FieldCount - 1)
            Dim items As List(Of String) = Nothing
            For i As Integer = 0 To r.FieldCount - 1
                _types(i) = r.GetFieldType(i)
                If String.IsNullOrEmpty(r.GetDataTypeName(i)) Then
                    If items Is Nothing Then items = SelectItems(sql)
                    ' Items past those that SelectItems found, and any expression that is not
                    ' Count, Max, Min, Sum or Avg of one column, keep the type SQLite read from
                    ' the first row.
                    Dim t As Type = If(i < items.Count, ExpressionType(items(i), sql, cn), Nothing)
                    ' An inferred type replaces SQLite's only if SQLite gave Object or the
                    ' inferred type is not Int64. For example, if Max of an integer column has a
                    ' first value of 2.5, SQLite's Double stands, so that column still follows its
                    ' first value.
                    If t IsNot Nothing AndAlso (_types(i) Is GetType(Object) OrElse t IsNot GetType(Long)) Then _types(i) = t
                End If
            Next
        End Sub

        ' The top-level select list of the (first) SELECT, split at top-level commas.
        Private Shared Function SelectItems(sql As String) As List(Of String)
            Dim items As New List(Of String)
            Dim m As Match = Regex.Match(sql, "^\s*SELECT\s+(DISTINCT\s+)?", RegexOptions.IgnoreCase)
            If Not m.Success Then Return items
            Dim depth As Integer, start As Integer = m.Length, quote As Char = Nothing
            For i As Integer = start To sql.Length - 1
                Dim c As Char = sql(i)
                If quote <> Nothing Then
                    If c = quote Then quote = Nothing
                ElseIf c = "'"c OrElse c = """"c Then
                    quote = c
                ElseIf c = "("c Then
                    depth += 1
                ElseIf c = ")"c Then
                    depth -= 1
                ElseIf depth = 0 AndAlso c = ","c Then
                    items.Add(sql.Substring(start, i - start)) : start = i + 1
                ElseIf depth = 0 AndAlso Regex.IsMatch(sql.Substring(i), "^\sFROM\s", RegexOptions.IgnoreCase) Then
                    Exit For
                End If
                If i = sql.Length - 1 Then items.Add(sql.Substring(start)) : start = sql.Length
            Next
            If start < sql.Length Then
                Dim f As Match = Regex.Match(sql.Substring(start), "^(.*?)\sFROM\s", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                items.Add(If(f.Success, f.Groups(1).Value, sql.Substring(start)))
            End If
            Return items
        End Function

        Private Shared Function ExpressionType(item As String, sql As String, cn As SqliteConnection) As Type
            Dim e As String = item.Trim()
            If Regex.IsMatch(e, "^\(?\s*(SELECT\s+)?COUNT\s*\(", RegexOptions.IgnoreCase) Then Return GetType(Long)
            Dim m As Match = Regex.Match(e, "^\(?\s*(SELECT\s+)?(MAX|MIN|SUM|AVG)\s*\(\s*(DISTINCT\s+)?(\w+\.)?\[?(\w+)\]?\s*\)", RegexOptions.IgnoreCase)
            If Not m.Success Then Return Nothing
            If m.Groups(2).Value.ToUpperInvariant() = "AVG" Then Return GetType(Double)
            Dim decl As String = DeclaredType(m.Groups(5).Value, sql, cn)
            If decl Is Nothing Then Return Nothing
            If decl.StartsWith("INT") Then Return GetType(Long)
            If decl.StartsWith("DOUBLE") OrElse decl.StartsWith("REAL") OrElse decl.StartsWith("FLOAT") Then Return GetType(Double)
            If decl.StartsWith("CURRENCY") OrElse decl.StartsWith("NUMERIC") OrElse decl.StartsWith("DECIMAL") Then Return GetType(Decimal)
            If decl.StartsWith("DATETIME") Then Return GetType(DateTime)
            If decl.StartsWith("TEXT") Then Return GetType(String)
            Return Nothing
        End Function

        ' The declared type of a column of that name, in a table that the statement names first, else in any table.
        Private Shared Function DeclaredType(column As String, sql As String, cn As SqliteConnection) As String
            Dim named As New List(Of String)
            For Each t As Match In Regex.Matches(sql, "\b(?:FROM|JOIN)\s+\[?(\w+)\]?", RegexOptions.IgnoreCase)
                named.Add(t.Groups(1).Value.ToUpperInvariant())
            Next
            Using cmd As SqliteCommand = cn.CreateCommand()
                cmd.CommandText = "SELECT upper(p.type) FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type = 'table' AND p.name = @c COLLATE NOCASE" &
                    " ORDER BY instr(@t, ',' || upper(m.name) || ',') = 0 LIMIT 1"
                cmd.Parameters.Add(New SqliteParameter("@c", column))
                cmd.Parameters.Add(New SqliteParameter("@t", "," & String.Join(",", named) & ","))
                Try
                    Return TryCast(cmd.ExecuteScalar(), String)
                Catch ex As SqliteException
                    Return Nothing
                End Try
            End Using
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return _types(ordinal)
        End Function
        Public Overrides Function GetSchemaTable() As DataTable
            Dim t As DataTable = _r.GetSchemaTable()
            If t IsNot Nothing AndAlso t.Columns.Contains("DataType") Then
                ' Only DataType is replaced. ProviderType and the other schema columns stay as
                ' SQLite reports them, whereas System.Data.OleDb puts OleDbType values in
                ' ProviderType.
                For i As Integer = 0 To Math.Min(t.Rows.Count, _types.Length) - 1
                    t.Rows(i)("DataType") = _types(i)
                Next
            End If
            Return t
        End Function

        Public Overrides Function GetName(ordinal As Integer) As String
            Return _r.GetName(ordinal)
        End Function
        Public Overrides Function GetOrdinal(name As String) As Integer
            Return _r.GetOrdinal(name)
        End Function
        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return _r.GetDataTypeName(ordinal)
        End Function
        ''' <summary>
        ''' The value comes from SQLite unchanged, so for a retyped column it can be of another type
        ''' than GetFieldType reports, which System.Data.OleDb's reader does not do.
        ''' </summary>
        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return _r.GetValue(ordinal)
        End Function
        Public Overrides Function GetValues(values() As Object) As Integer
            Return _r.GetValues(values)
        End Function
        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return _r.IsDBNull(ordinal)
        End Function
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return _r.GetBoolean(ordinal)
        End Function
        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return _r.GetByte(ordinal)
        End Function
        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return _r.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return _r.GetChar(ordinal)
        End Function
        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return _r.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetDateTime(ordinal As Integer) As DateTime
            Return _r.GetDateTime(ordinal)
        End Function
        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return _r.GetDecimal(ordinal)
        End Function
        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return _r.GetDouble(ordinal)
        End Function
        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return _r.GetFloat(ordinal)
        End Function
        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return _r.GetGuid(ordinal)
        End Function
        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return _r.GetInt16(ordinal)
        End Function
        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return _r.GetInt32(ordinal)
        End Function
        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return _r.GetInt64(ordinal)
        End Function
        Public Overrides Function GetString(ordinal As Integer) As String
            Return _r.GetString(ordinal)
        End Function
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _r.FieldCount
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return _r(ordinal)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return _r(name)
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _r.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _r.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _r.RecordsAffected
            End Get
        End Property
        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return _r.Depth
            End Get
        End Property
        Public Overrides Function NextResult() As Boolean
            Return _r.NextResult()
        End Function
        Public Overrides Function Read() As Boolean
            Return _r.Read()
        End Function
        Public Overrides Sub Close()
            _r.Close()
        End Sub
        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function
    End Class
End Namespace
