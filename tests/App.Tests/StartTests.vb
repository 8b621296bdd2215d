Public Class StartTests
    ' The README's start command, run from a copy of the program's folder: the program makes its database from
    ' Data/Schema.sql and keeps its main window open until the user closes it.
    <Fact>
    Public Sub ProgramStartsOnAFreshDatabaseAndStaysOpen()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "start-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "Data"))
        Dim src As String = AppDomain.CurrentDomain.BaseDirectory
        For Each name In {"App.exe", "App.exe.config", "libwinapi.so", "Mono.Data.Sqlite.dll", "ExcelDataReader.dll", Path.Combine("Data", "Schema.sql")}
            File.Copy(Path.Combine(src, name), Path.Combine(dir, name))
        Next
        Dim psi As New ProcessStartInfo("mono", "App.exe") With {.WorkingDirectory = dir, .UseShellExecute = False}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("TMPDIR") = dir ' single-instance: a copy already running on the machine must not take this start
        Dim p As Process = Process.Start(psi)
        Try
            Dim db As String = Path.Combine(dir, "uniquegift.mdb")
            Dim deadline As Date = Now.AddSeconds(60)
            While Not File.Exists(db) AndAlso Now < deadline AndAlso Not p.HasExited
                Threading.Thread.Sleep(200)
            End While
            Threading.Thread.Sleep(5000)
            Assert.False(p.HasExited)
            Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & db)
                cn.Open()
                Using cmd = cn.CreateCommand()
                    cmd.CommandText = "SELECT DBVersionNumber FROM SysVals"
                    Assert.Equal(197L, Convert.ToInt64(cmd.ExecuteScalar()))
                End Using
            End Using
        Finally
            If Not p.HasExited Then p.Kill()
            p.WaitForExit()
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
