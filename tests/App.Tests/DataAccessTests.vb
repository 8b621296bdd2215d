''' <summary>
''' Checks the shared database helper against a fresh test database. Rows go in through both command
''' methods and are read back into the typed data set. They are then changed through an adapter
''' whose insert, update and delete commands are generated from its select.
''' </summary>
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
            ' One Update sends three changes: the edited row, the deleted one and the added one.
            ' The added row's empty key is numbered by the database as 3, after ids 1 and 2.
            Assert.Equal(3, adapter.Update(t))
            Assert.Equal("Anna Lee", db.Scalar("SELECT Fname & ' ' & Lname FROM Client WHERE Client_ID = 1"))
            Assert.Equal("Cy Moe", db.Scalar("SELECT Fname & ' ' & Lname FROM Client WHERE Client_ID = 3"))
            Assert.Equal(2L, db.Scalar("SELECT Count(*) FROM Client"))
        End Using
    End Sub
End Class
