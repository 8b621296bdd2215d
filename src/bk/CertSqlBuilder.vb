Namespace bk
    ''' <summary>
    ''' The SQL of the certificate search and lookup forms: each certificate with its first and last sale date, its
    ''' purchases, redemptions and balance summed over its transactions (the same text that GiftCertificates4's
    ''' lookups build in line).
    ''' </summary>
    Public Module CertSqlBuilder
        Private Const CertSelect As String = "SELECT certs.certid, certs.cardnumber, certs.clientname, certs.datetime, MIN(transactions.SaleDate), MAX(transactions.SaleDate), SUM(transactions.purchase) AS purchase, sum(redeemed) redeemed, sum(purchase - redeemed) AS Balance, certs.PrePaidPeriod, certs.PrePaidAmount, certs.PrePaidQty " &
            "FROM certs INNER JOIN transactions ON certs.certid = transactions.certid "
        Private Const CertGroup As String = " GROUP BY certs.certid, certs.cardnumber"

        ''' <summary>Every certificate.</summary>
        Public Function ogx() As String
            Return CertSelect & CertGroup
        End Function

        ''' <summary>The certificate with this card number.</summary>
        Public Function ogy(ByVal cardNumber As String) As String
            Return CertSelect & "where cardnumber = '" & cardNumber.Replace("'", "''") & "'" & CertGroup
        End Function

        ''' <summary>The certificate with this id.</summary>
        Public Function ogz(ByVal certId As Integer) As String
            Return CertSelect & "where certs.certid=" & certId & CertGroup
        End Function

        ''' <summary>The transactions of a certificate.</summary>
        Public Function oha(ByVal certId As Integer) As String
            Return "SELECT transactions.Account, transactions.line2, transactions.SaleDate, transactions.Purchase, transactions.Redeemed,transactions.id, transactions.certid, transactions.balance FROM Transactions WHERE certid = " & certId & " "
        End Function

        ''' <summary>The certificates of a client.</summary>
        Public Function BuildCustomerSql(ByVal clientId As Integer) As String
            Return CertSelect & "where certs.Client_ID = " & clientId & CertGroup
        End Function

        ''' <summary>The certificate whose card number is the scanned code.</summary>
        Public Function BuildCustomerCodeSql(ByVal code As Integer) As String
            Return ogy(CStr(code))
        End Function
    End Module
End Namespace
