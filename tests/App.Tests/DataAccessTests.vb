Public Class DataAccessTests

    <Fact>
    Public Sub DatabaseHelperFillsRunsCommandsAndUpdatesThroughGeneratedCommands()
        Using db As New TestDatabase()
            Assert.True(DataAccess.DatabaseHelper.TryExecuteCommand("INSERT INTO Client (Fname, Lname) VALUES ('Ann', 'Lee')"))
            Assert.Equal(1, DataAccess.DatabaseHelper.ExecuteCommand("INSERT INTO Client (Fname, Lname) VALUES ('Bo', 'Ray')"))

            Dim ds As SolvaRex.SolvaRexDataSet = DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM Client ORDER BY Client_ID", "Client")
            Assert.Equal({"Lee", "Ray"}, ds.Tables("Client").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Lname"))))

            Dim adapter = DataAccess.DatabaseHelper.CreateAdapterWithAllCommands("SELECT Client_ID, Fname, Lname FROM Client")
            Dim t As New DataTable
            adapter.Fill(t)
            t.Rows(0)("Fname") = "Anna"
            t.Rows(1).Delete()
            t.Rows.Add(Nothing, "Cy", "Moe")
            Assert.Equal(3, adapter.Update(t))

            ' The new row's key is read back on the same connection, as the RowUpdated handlers do.
            Assert.Equal(3L, db.Scalar("SELECT @@IDENTITY"))
            Assert.Equal("Anna Lee", db.Scalar("SELECT Fname & ' ' & Lname FROM Client WHERE Client_ID = 1"))
            Assert.Equal("Cy Moe", db.Scalar("SELECT Fname & ' ' & Lname FROM Client WHERE Client_ID = 3"))
            Assert.Equal(2L, db.Scalar("SELECT Count(*) FROM Client"))
        End Using
    End Sub

    ' The Jet SQL that the program sends, as the SQLite database answers it.
    <Theory>
    <InlineData("SELECT TOP 1 Fname FROM Client ORDER BY Fname DESC", "Cy")>
    <InlineData("SELECT Fname FROM Client WHERE Client_ID = (SELECT TOP 1 Client_ID FROM Client ORDER BY BirthDate)", "Bo")>
    <InlineData("SELECT Count(*) FROM Client WHERE BirthDate < #6/15/1990#", "2")>
    <InlineData("SELECT Count(*) FROM Client WHERE BirthDate = #3/4/1990 10:30:00#", "1")>
    <InlineData("SELECT Fname & ' ' & Lname FROM Client WHERE Lname = 'o''neil'", "Cy O'Neil")>
    <InlineData("SELECT Count(*) FROM Client WHERE Lname LIKE 'l*' OR Fname LIKE '?y'", "2")>
    <InlineData("SELECT Lname FROM Client WHERE Fname = 'ANN' AND Active = True", "Lee")>
    <InlineData("SELECT Count(*) FROM Client WHERE Active = False", "2")>
    <InlineData("SELECT Year(BirthDate) & '-' & Format(BirthDate, 'mm/dd hh:nn') FROM Client WHERE Fname = 'Bo'", "1975-01/02 08:05")>
    <InlineData("DELETE * FROM Client WHERE Lname LIKE 'R*'", "1")>
    Public Sub JetSqlRunsOnTheDatabase(sql As String, expected As String)
        Using db As New TestDatabase()
            Dim cn = Session.AppState.SecondaryConnection
            cn.Open()
            Dim insert = cn.CreateCommand()
            insert.CommandText = "INSERT INTO Client (Fname, Lname, BirthDate, Active) VALUES (?, ?, ?, ?)"
            For Each row As Object() In {New Object() {"Ann", "Lee", #3/4/1990 10:30:00 AM#, True},
                                         New Object() {"Bo", "Ray", #1/2/1975 8:05:00 AM#, False},
                                         New Object() {"Cy", "O'Neil", #12/31/1999#, False}}
                insert.Parameters.Clear()
                For Each v As Object In row
                    insert.Parameters.AddWithValue("?", v)
                Next
                insert.ExecuteNonQuery()
            Next
            Assert.Equal(3L, db.Scalar("SELECT @@IDENTITY"))
            Dim cmd = cn.CreateCommand()
            cmd.CommandText = sql
            Dim result As String = If(sql.StartsWith("DELETE"), CStr(cmd.ExecuteNonQuery()), Convert.ToString(cmd.ExecuteScalar()))
            Assert.Equal(expected, result)
        End Using
    End Sub
End Class
