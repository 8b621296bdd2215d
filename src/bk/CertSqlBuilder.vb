Namespace bk
    ''' <summary>
    ''' The SQL of the certificate search and lookup forms: each certificate (GiftCerts) with its client's name, its
    ''' service, its first and last transaction date, and its purchases, redemptions and balance summed over its
    ''' transactions (Transactions.IDAddress is the certificate), in the columns of the CertQuery table.
    ''' </summary>
    Public Module CertSqlBuilder
        Private Const CertSelect As String = "SELECT GiftCerts.Cert_ID AS CertID, GiftCerts.Client_ID, Client.Lname & ', ' & Client.Fname AS ClientName, Client.Fname AS FirstName, Client.Lname AS LastName, GiftCerts.CardNumber, GiftCerts.Notes, GiftCerts.CreateDate, GiftCerts.ExpirationDate, GiftCerts.OrigAmount, GiftCerts.Service_ID, Service.Description, GiftCerts.Qty AS OrigQty, GiftCerts.Qty AS PrePaidQty, GiftCerts.Rate AS Amount, MIN(Transactions.TxnDate) AS Expr1, MAX(Transactions.TxnDate) AS Expr2, SUM(Transactions.Purchase) AS Purchase, SUM(Transactions.Redeemed) AS Redeemed, SUM(Transactions.Purchase - Transactions.Redeemed) AS Balance " &
            "FROM ((GiftCerts LEFT JOIN Client ON GiftCerts.Client_ID = Client.Client_ID) LEFT JOIN Service ON GiftCerts.Service_ID = Service.Service_ID) LEFT JOIN Transactions ON GiftCerts.Cert_ID = Transactions.IDAddress "
        Private Const CertGroup As String = " GROUP BY GiftCerts.Cert_ID, GiftCerts.Client_ID, Client.Lname, Client.Fname, GiftCerts.CardNumber, GiftCerts.Notes, GiftCerts.CreateDate, GiftCerts.ExpirationDate, GiftCerts.OrigAmount, GiftCerts.Service_ID, Service.Description, GiftCerts.Qty, GiftCerts.Rate"

        ''' <summary>Every certificate.</summary>
        Public Function BuildAllSql() As String
            Return CertSelect & CertGroup
        End Function

        ''' <summary>The certificate with this card number.</summary>
        Public Function BuildCardNumberSql(ByVal cardNumber As String) As String
            Return CertSelect & "WHERE GiftCerts.CardNumber = '" & cardNumber.Replace("'", "''") & "'" & CertGroup
        End Function

        ''' <summary>The certificate with this id.</summary>
        Public Function BuildCertIdSql(ByVal certId As Integer) As String
            Return CertSelect & "WHERE GiftCerts.Cert_ID = " & certId & CertGroup
        End Function

        ''' <summary>The transactions of a certificate.</summary>
        Public Function BuildTransactionsSql(ByVal certId As Integer) As String
            Return "SELECT IDX, IDAddress, IDMember, TxnDate, Description, Purchase, Redeemed, PrePaidQty FROM Transactions WHERE IDAddress = " & certId & " ORDER BY TxnDate, IDX"
        End Function

        ''' <summary>The certificates of a client.</summary>
        Public Function BuildCustomerSql(ByVal clientId As Integer) As String
            Return CertSelect & "WHERE GiftCerts.Client_ID = " & clientId & CertGroup
        End Function

        ''' <summary>The certificate whose card number is the scanned code.</summary>
        Public Function BuildCustomerCodeSql(ByVal code As Integer) As String
            Return BuildCardNumberSql(CStr(code))
        End Function
    End Module
End Namespace
