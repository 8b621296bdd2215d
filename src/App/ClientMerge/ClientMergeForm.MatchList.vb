Imports DataAccess

Namespace App.ClientMerge
Partial Public Class ClientMergeForm

    ''' <summary>The program's tables that hold a client's records; a merge hands them to the client kept.</summary>
    Private Shared ReadOnly ClientTables() As String = {"Appt", "ApptEmail", "Txn", "TxnLine", "Transactions", "TknLine", "OnAccount", "ClientPix"}

    ''' <summary>Puts into _filterText, comma-separated, the tables that hold records of the client.</summary>
    Private Sub BuildMatchList(ByVal clientId As Integer)
        _filterText = ""
        For Each t As String In ClientTables
            Dim ds As DataSet = DatabaseHelper.FillPbDataSet("SELECT Count(*) AS n FROM " & t & " WHERE Client_ID = " & clientId, "dsTable")
            If ds.Tables.Contains("dsTable") AndAlso ds.Tables("dsTable").Rows.Count > 0 AndAlso CInt(ds.Tables("dsTable").Rows(0)(0)) > 0 Then _filterText &= t & ","
        Next
    End Sub

    Private Sub FormatFullName(ByVal row As Global.SolvaRex.SolvaRexDataSet.ClientRow)
        row.FullName = Trim(row("Fname").ToString & " " & row("Lname").ToString)
        row("FirstName") = row.FullName
    End Sub

    ''' <summary>Queues an e-mail to the client in the program's outgoing e-mail table.</summary>
    Private Sub QueueClientEmail(ByVal row As Global.SolvaRex.SolvaRexDataSet.ClientRow)
        If Session.AppState.SecondaryConnection.State <> ConnectionState.Open Then Session.AppState.SecondaryConnection.Open()
        Dim cmd As New OleDb.OleDbCommand("INSERT INTO email (Entity_Id, client_email, FirstName, LastName, issent, Entered_Date) VALUES (?, ?, ?, ?, False, Date())", Session.AppState.SecondaryConnection)
        cmd.Parameters.AddWithValue("Entity_Id", row.Client_ID)
        cmd.Parameters.AddWithValue("client_email", row("Email").ToString)
        cmd.Parameters.AddWithValue("FirstName", row("Fname").ToString)
        cmd.Parameters.AddWithValue("LastName", row("Lname").ToString)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>Shows how many clients already carry a loyalty code.</summary>
    Private Sub LoadCodeList()
        Dim ds As DataSet = DatabaseHelper.FillPbDataSet("SELECT Count(*) AS n FROM Client WHERE Nz(Loyalty,'') <> ''", "dsTable")
        If ds.Tables.Contains("dsTable") AndAlso ds.Tables("dsTable").Rows.Count > 0 Then lbltotalLoyals.Text = "Total Loyals Given:" & ds.Tables("dsTable").Rows(0)(0)
    End Sub
End Class
End Namespace
