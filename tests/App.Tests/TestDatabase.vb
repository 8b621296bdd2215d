Imports Mono.Data.Sqlite

' A fresh database made from src/Data/Schema.sql in a temporary folder. The program is pointed at it as its start
' does: DataDirectory is the folder, and AppState.SecondaryConnection takes My.Settings.uniquegiftConnectionString.
' (Tests cannot name the System.Data.OleDb types: System.Data and App both hold them. Reach them through
' AppState.SecondaryConnection and type inference.) Dispose closes the connection and removes the folder.
Public NotInheritable Class TestDatabase
    Implements IDisposable

    Public ReadOnly Folder As String

    Public Sub New()
        Folder = Path.Combine(Path.GetTempPath(), "apptest-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        AppDomain.CurrentDomain.SetData("DataDirectory", Folder)
        Dim settings As Object = GetType(Session.AppState).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing)
        Dim cn = Session.AppState.SecondaryConnection
        cn.Close()
        cn.ConnectionString = CStr(settings.GetType().GetProperty("uniquegiftConnectionString").GetValue(settings))
        Using db As New SqliteConnection("Data Source=" & cn.DataSource)
            db.Open()
            Using cmd As SqliteCommand = db.CreateCommand()
                cmd.CommandText = File.ReadAllText(SchemaFile())
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Shared Function SchemaFile() As String
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While dir IsNot Nothing AndAlso Not File.Exists(Path.Combine(dir.FullName, "src", "Data", "Schema.sql"))
            dir = dir.Parent
        End While
        Return Path.Combine(dir.FullName, "src", "Data", "Schema.sql")
    End Function

    ' Runs one statement on AppState.SecondaryConnection (opened if needed) and returns the first value.
    Public Function Scalar(sql As String) As Object
        Dim cn = Session.AppState.SecondaryConnection
        If cn.State <> ConnectionState.Open Then cn.Open()
        Dim cmd = cn.CreateCommand()
        cmd.CommandText = sql
        Return cmd.ExecuteScalar()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Session.AppState.SecondaryConnection.Close()
        Directory.Delete(Folder, True)
    End Sub
End Class
