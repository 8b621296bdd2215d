''' <summary>
''' Exercises small standalone services: an INI file round trip, a text log that can be reopened to
''' append, commission figures worked out from an employee's tier columns, and user settings saved
''' and read back by a new settings instance.
''' </summary>
Public Class FoundationTests
    <Fact>
    Public Sub IniFileWritesAndReadsBackValues()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".ini")
        Dim ini As New Ini.IniFile(path)
        ini.WriteString("Backup", "Drive", "E:\")
        ini.WriteInt("Backup", "Copies", 3)
        ini.WriteBool("Backup", "Auto", True)
        Assert.Equal("E:\", ini.ReadString("Backup", "Drive", ""))
        Assert.Equal(3, ini.ReadInt("Backup", "Copies", 0))
        Assert.True(ini.ReadBool("Backup", "Auto", False))
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub TextLogWriterWritesItsFile()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".log")
        Dim log As New Logging.TextLogWriter(path)
        log.Write("first ")
        log.WriteLine("line")
        log.Close()
        ' Opened with True, the writer adds to the existing file instead of starting over, so the
        ' lines from both writers are read back.
        Dim again As New Logging.TextLogWriter(path, True)
        again.WriteLine("second")
        again.Close()
        Assert.Equal({"first line", "second"}, File.ReadAllLines(path))
        File.Delete(path)
    End Sub

    ' Service pays flat, retail tiered, over the same tiers: 10% from 0 and 20% from 1000.
    <Fact>
    Public Sub CommissionCalculatorPaysFlatAndTieredCommissionAndMiscDeduction()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Employee (Name, RecId, srvCommType, retCommType, srvCommScale1, srvCommPct1, srvCommScale2, srvCommPct2, " &
                      "rtlCommScale1, rtlCommPct1, rtlCommScale2, rtlCommPct2, MiscDeduct) VALUES ('Ann', 7, 0, 1, 0, 10, 1000, 20, 0, 10, 1000, 20, 12.5)")
            ' Flat service pay applies the highest tier reached to the whole amount: 1500 is past
            ' 1000, so 1500 x 20% = 300, while 500 stays in tier one, 500 x 10% = 50.
            Assert.Equal(300.0, Commissions.CommissionCalculator.CalculateCommission(0, 1500, 7), 6)
            Assert.Equal(50.0, Commissions.CommissionCalculator.CalculateCommission(0, 500, 7), 6)
            ' Tiered retail pay splits the amount: 1000 x 10% = 100, plus the 500 above 1000 at
            ' 20% = 100, giving 200.
            Assert.Equal(200.0, Commissions.CommissionCalculator.CalculateCommission(1, 1500, 7), 6)
            Assert.Equal(12.5, Commissions.CommissionCalculator.GetMiscDeduction(7), 6)
            ' No employee has RecId 8, so the commission comes back as zero.
            Assert.Equal(0.0, Commissions.CommissionCalculator.CalculateCommission(0, 1500, 8))
        End Using
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAndReadBackByTheNextInstance()
        Dim settings As My.MySettings = My.MySettings.Default
        Dim before As String = settings.PrinterName
        Dim connection As String = settings.uniquegiftConnectionString
        settings.PrinterName = "Receipt " & Guid.NewGuid().ToString("N")
        settings.Save()
        Dim nextRun As New My.MySettings()
        Assert.Equal(settings.PrinterName, nextRun.PrinterName)
        Assert.Equal(connection, nextRun.uniquegiftConnectionString)
        ' Saving the old printer name again leaves the user's stored settings as they were.
        settings.PrinterName = before
        settings.Save()
    End Sub
End Class
