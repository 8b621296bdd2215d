Namespace App.ClientMerge
''' <summary>
''' Start of the duplicate-client queries of the merge screen: the client columns of Client, which the caller joins to
''' its copy d and groups by client, so each client sharing the matched columns with another comes as one row.
''' </summary>
Module AUnique
    Public Function ReturnClientSqlStart() As String
        Return "SELECT Client.Client_ID AS Client_ID, Client.Fname AS Fname, Client.Lname AS Lname, Client.Email AS Email, Client.PointBalance AS PointBalance, Client.Loyalty AS Loyalty"
    End Function
End Module
End Namespace
