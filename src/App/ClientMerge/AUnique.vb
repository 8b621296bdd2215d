Namespace App.ClientMerge
''' <summary>
''' Start of the duplicate-client queries of the merge screen: one row per group of clients that share the columns the
''' caller adds and groups by, keyed by the group's first client.
''' </summary>
Module AUnique
    Public Function ReturnClientSqlStart() As String
        Return "SELECT Min(Client_ID) AS Client_ID, Min(Fname) AS Fname, Min(Lname) AS Lname, Min(Email) AS Email, Min(PointBalance) AS PointBalance, Min(Loyalty) AS Loyalty"
    End Function
End Module
End Namespace
