Public Class FoundationTests
    <Fact>
    Public Sub TextLogWriterWritesItsFile()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".log")
        Dim log As New Logging.TextLogWriter(path)
        log.Write("first ")
        log.WriteLine("line")
        log.Close()
        Dim again As New Logging.TextLogWriter(path, True)
        again.WriteLine("second")
        again.Close()
        Assert.Equal({"first line", "second"}, File.ReadAllLines(path))
        File.Delete(path)
    End Sub
End Class
