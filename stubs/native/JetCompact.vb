' Stands in for the COM libraries DAO (DBEngine) and JRO (JetEngine), which the program uses only to compact its
' Access database. Here the database is an SQLite file: CompactDatabase writes a compacted copy of the source file to
' the destination (VACUUM INTO). Either argument may be a path or a connection string with "Data Source=".
Imports Mono.Data.Sqlite

Namespace JRO
    Public Class JetEngine
        Public Sub CompactDatabase(ByVal sourceConnection As String, ByVal destConnection As String)
            JetCompact.Compact(sourceConnection, destConnection)
        End Sub
    End Class
End Namespace

Namespace DAO
    Public Class DBEngine
        Public Sub CompactDatabase(ByVal srcName As String, ByVal dstName As String, Optional ByVal dstLocale As Object = Nothing,
                                   Optional ByVal options As Object = Nothing, Optional ByVal srcLocale As Object = Nothing)
            JetCompact.Compact(srcName, dstName)
        End Sub
    End Class
End Namespace

Friend Module JetCompact
    Friend Sub Compact(ByVal source As String, ByVal dest As String)
        Dim src As String = FileOf(source), dst As String = FileOf(dest)
        If Not IO.File.Exists(src) Then Throw New IO.FileNotFoundException("Database not found.", src)
        If IO.File.Exists(dst) Then Throw New IO.IOException("Database already exists: " & dst)
        Using cn As New SqliteConnection("Data Source=" & src)
            cn.Open()
            Using cmd As New SqliteCommand("VACUUM INTO @dest", cn)
                cmd.Parameters.AddWithValue("@dest", dst)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Function FileOf(ByVal nameOrConnection As String) As String
        For Each part As String In nameOrConnection.Split(";"c)
            Dim kv As String() = part.Split(New Char() {"="c}, 2)
            If kv.Length = 2 AndAlso kv(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then Return kv(1).Trim()
        Next
        Return nameOrConnection.Trim()
    End Function
End Module
