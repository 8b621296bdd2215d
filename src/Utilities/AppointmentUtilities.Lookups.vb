' Read-only lookups against the database on the shared secondary connection in Session.AppState,
' plus one routine that shows client notes and birthday popups. Each method checks the connection
' state, opens it if needed, and leaves it open for the next caller. Most methods build SQL by
' string concatenation, fill a DataSet, and return a scalar, a row or a typed dataset. The
' gift-certificate balance lookups also write the certificate's Notes and SaleItemComp_ID into
' Session.AppState.Code and Session.AppState.Quantity, so callers read those after the call.
' Several methods call each other: BuildClientIdList uses GetParentClientId, and
' HasPositiveBalance uses GetBalanceForClient.
Namespace Utilities
Partial Module AppointmentUtilities
    Public Function GetParentClientId(ByVal clientId As Object) As Integer
        ' State 1 is ConnectionState.Open, so the connection is opened only when it is not already
        ' open; the same check starts most methods below.
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        ' The input is the fallback result, so a client with no row, a null ParentID or a ParentID
        ' of 0 returns its own id unchanged.
        Dim parentId As Integer = CInt(clientId)
        Dim clientRow As SolvaRex.SolvaRexDataSet.ClientRow
        Dim certData As New SolvaRex.SolvaRexDataSet
        Dim clientAdapter As New OleDb.OleDbDataAdapter("Select * From dbo.account_Client Where Client_ID = " & parentId, Session.AppState.SecondaryConnection)
        clientAdapter.Fill(certData, "Client")
        ' Only one level is resolved: if client 57 has ParentID 12, the result is 12 even when
        ' client 12 has a parent of its own.
        For Each clientRow In certData.Client.Rows
            ' A null ParentID is written into the in-memory row as 0, which lets the next
            ' comparison avoid reading a null value.
            If clientRow.IsParentIDNull() Then clientRow.ParentID = 0
            If clientRow.ParentID <> 0 Then parentId = clientRow.ParentID
        Next
        Return parentId
    End Function


    ''' <summary>
    ''' Returns the current highest ClientLogon_ID with no increment, or 0 when the table is empty
    ''' and Max yields null.
    ''' </summary>
    Public Function GetFirstRowInteger() As Integer
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        Dim result As Integer = 0
        Dim resultData As New DataSet
        Dim resultAdapter As New OleDb.OleDbDataAdapter("Select Max(ClientLogon_ID) as NewID from dbo.account_ClientLogon", Session.AppState.SecondaryConnection)
        resultAdapter.Fill(resultData)
        If resultData.Tables.Count > 0 Then
            If resultData.Tables(0).Rows.Count > 0 Then
                If Not resultData.Tables(0).Rows(0).IsNull("NewID") Then
                    result = resultData.Tables(0).Rows(0)("NewID")
                End If
            End If
        End If
        Return result
    End Function


    ''' <summary>
    ''' Unlike GetFirstRowInteger, this adds one to the maximum. For example, a highest
    ''' LaborContract_ID of 41 gives 42, and an empty table gives the initial value of 1.
    ''' </summary>
    Public Function GetNextCounterValue() As Integer
        Dim result As Integer = 1
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        Dim resultData As New DataSet
        Dim resultAdapter As New OleDb.OleDbDataAdapter("Select Max(LaborContract_ID) as NewID from dbo.staff_LaborContract", Session.AppState.SecondaryConnection)
        resultAdapter.Fill(resultData)
        If resultData.Tables.Count > 0 Then
            If resultData.Tables(0).Rows.Count > 0 Then
                If Not resultData.Tables(0).Rows(0).IsNull("NewID") Then
                    result = resultData.Tables(0).Rows(0)("NewID") + 1
                End If
            End If
        End If
        Return result
    End Function


    ''' <summary>
    ''' Also returns the maximum plus one, but starts from 0, so an empty lu_ServiceComponent gives
    ''' 0 rather than 1.
    ''' </summary>
    Public Function GetNextRecordNumber() As Integer
        Dim result As Integer = 0
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        Dim resultData As New DataSet
        Dim resultAdapter As New OleDb.OleDbDataAdapter("Select Max(ServiceComponent_ID) as NewID from dbo.lu_ServiceComponent", Session.AppState.SecondaryConnection)
        resultAdapter.Fill(resultData)
        If resultData.Tables.Count > 0 Then
            If resultData.Tables(0).Rows.Count > 0 Then
                If Not resultData.Tables(0).Rows(0).IsNull("NewID") Then
                    result = resultData.Tables(0).Rows(0)("NewID") + 1
                End If
            End If
        End If
        Return result
    End Function


    ''' <summary>
    ''' Returns the highest Staff_ID without incrementing it, and 0 when there are no rows or Max is
    ''' null.
    ''' </summary>
    Public Function GetLatestIdentity() As Integer
        Dim staffData As DataSet
        Dim staffAdapter As OleDb.OleDbDataAdapter
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        staffAdapter = New OleDb.OleDbDataAdapter
        staffAdapter.SelectCommand = New OleDb.OleDbCommand
        staffAdapter.SelectCommand.CommandText = "Select Max(Staff_ID) as NewStaff from dbo.staff_Staff"
        staffAdapter.SelectCommand.Connection = Session.AppState.SecondaryConnection
        staffData = New DataSet
        staffAdapter.Fill(staffData)
        ' Tables(0) is read without the Tables.Count check the other methods use, because Fill on
        ' a Select always creates a result table here.
        If staffData.Tables(0).Rows.Count > 0 Then
            If Not staffData.Tables(0).Rows(0).IsNull("NewStaff") Then
                Return staffData.Tables(0).Rows(0)("NewStaff")

            Else
                Return 0
            End If
        Else
            Return 0
        End If
    End Function


    ''' <summary>
    ''' Returns the highest Reference_ID as it stands, with no increment, and 0 when none exists.
    ''' </summary>
    Public Function GetCurrentCounterValue() As Integer
        Dim result As Integer = 0
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        Dim resultData As New DataSet
        Dim resultAdapter As New OleDb.OleDbDataAdapter("Select Max(Reference_ID) as NewID from dbo.acct_Reference", Session.AppState.SecondaryConnection)
        resultAdapter.Fill(resultData)
        If resultData.Tables.Count > 0 Then
            If resultData.Tables(0).Rows.Count > 0 Then
                If Not resultData.Tables(0).Rows(0).IsNull("NewID") Then
                    result = resultData.Tables(0).Rows(0)("NewID")
                End If
            End If
        End If
        Return result
    End Function


    ''' <summary>
    ''' Builds SQL text for the caller to run rather than running it. It resolves the client to its
    ''' parent first, then adds one OR term for each client that refers to that parent.
    ''' </summary>
    Public Function BuildClientIdList(ByVal clientId As Integer) As String
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        ' After this line clientId holds the parent's id, so both the filter and the query below
        ' refer to the parent.
        clientId = GetParentClientId(clientId)


        Dim clientFilter As String = "Reference_Id = " & clientId & " and ParentID = 0"
        Dim clientRow As SolvaRex.SolvaRexDataSet.ClientRow
        Dim certData As New SolvaRex.SolvaRexDataSet
        ' Finds clients whose Reference_ID is the parent id and whose own ParentID is 0.
        Dim clientAdapter As New OleDb.OleDbDataAdapter("Select * From dbo.account_Client Where ParentID = 0 AND Reference_ID = " & clientId, Session.AppState.SecondaryConnection)
        clientAdapter.Fill(certData, "Client")
        For Each clientRow In certData.Client.Rows

            ' With parent 12 and matching clients 30 and 31, the filter becomes "Reference_Id = 12
            ' and ParentID = 0 OR (Reference_ID = 30) OR (Reference_ID = 31)" before the final
            ' clause is added.
            clientFilter += " OR (Reference_ID = " & clientRow.Client_ID & ")"
        Next

        Return "Select * from account_Client where " & clientFilter & " and ParentID = 0"
    End Function


    Public Sub ShowClientInfo(ByVal clientId As Integer)
        Dim clientAdapter As OleDb.OleDbDataAdapter
        Dim clientName As String
        Dim notes As String = ""
        Dim birthdayText As String = ""
        clientName = ""
        ' When the id matches the value from GetFirstClientId, the method returns before any query
        ' runs and no popup appears.
        If clientId = GetFirstClientId() Then Exit Sub
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        Dim certData As New SolvaRex.SolvaRexDataSet
        clientAdapter = New OleDb.OleDbDataAdapter("Select * from dbo.account_Client where Client_ID = " & clientId, Session.AppState.SecondaryConnection)
        clientAdapter.Fill(certData, "Client")
        If certData.Client.Rows.Count > 0 Then

            ' Null names are replaced with "" in the in-memory row so that Trim and concatenation
            ' on the next line do not act on DBNull.
            If certData.Client.Rows(0).IsNull("LastName") Then certData.Client.Rows(0)("LastName") = ""
            If certData.Client.Rows(0).IsNull("FirstName") Then certData.Client.Rows(0)("FirstName") = ""
            ' The heading is "Last,First" followed by a line break, and it prefixes whichever
            ' message boxes are shown below.
            clientName = certData.Client.Rows(0)("LastName").Trim() & "," & certData.Client.Rows(0)("FirstName").Trim() & vbCrLf
            If Not certData.Client.Rows(0).IsNull("Notes") Then notes = certData.Client.Rows(0)("Notes")
            ' The birthday is considered only when ShowWarnings is on. Otherwise birthdayText
            ' stays empty and no birthday box appears.
            If Session.AppState.ShowWarnings Then
                If Not certData.Client.Rows(0).IsNull("Birthdate") Then
                    If Not certData.Client.Rows(0).IsNull("Birthdate") Then

                        ' The month and day of the birth date are placed in the current year.
                        ' DateSerial carries a 29 February birth date over to 1 March in a
                        ' non-leap year.
                        Dim birthday As Date = DateSerial(Year(Today), Month(certData.Client.Rows(0)("Birthdate")), DateAndTime.Day(certData.Client.Rows(0)("Birthdate")))
                        ' Both bounds are strict, giving a window of 30 days either side of today.
                        ' With today 10 March, a 25 March birthday falls inside the window and is
                        ' shown.
                        If DateAdd(DateInterval.Day, -30, Today) < birthday And DateAdd(DateInterval.Day, 30, Today) > birthday Then
                            birthdayText = "Birthday: " & Format(birthday, "M/d/yyyy") & vbCrLf

                        End If
                    End If
                End If
            Else
                birthdayText = ""
            End If
        End If
        ' The notes box comes first, then the birthday box, and each appears only when its text is
        ' not blank after trimming.
        If notes.Trim.Length > 0 Then MsgBox(clientName & notes, MsgBoxStyle.Information, "Notes")
        If birthdayText.Trim.Length > 0 Then MsgBox(clientName & birthdayText, MsgBoxStyle.Information, "Client Birthday")
    End Sub


    ''' <summary>
    ''' Sums Amount over sale_Transaction rows of one SIType_ID. When no rows match, Sum returns
    ''' null and the result is 0.
    ''' </summary>
    Public Function GetDecimalTotal(ByVal itemTypeId As Integer, Optional ByVal filter As String = "", Optional ByVal category As String = "") As Decimal
        Dim total As Decimal
        Dim totalData As DataSet
        Dim totalAdapter As OleDb.OleDbDataAdapter
        total = 0
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        Dim sql As String = ("Select Sum(Amount) as TOTAL from dbo.sale_Transaction where " & " SIType_ID = " & itemTypeId)
        ' The filter is a raw SQL condition pasted in brackets, so the caller must supply valid
        ' SQL for this table.
        If filter.Length > 0 Then sql += " and (" & filter & ") "
        If category.Length > 0 Then
            ' The category is matched without regard to case. "COMMISSION" restricts SIType_ID to
            ' the listed ids, and any other non-empty value excludes them. Combined with the
            ' equality above, an itemTypeId of 7 with "commission" matches no rows and gives 0.
            If UCase(category) = "COMMISSION" Then
                sql += " AND SIType_ID in (1,2,3,4,5) "
            Else
                sql += " and SIType_ID not in (1,2,3,4,5)"
            End If
        End If
        totalAdapter = New OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
        totalData = New DataSet
        totalAdapter.Fill(totalData)
        If totalData.Tables.Count > 0 Then
            If totalData.Tables(0).Rows.Count > 0 Then
                If totalData.Tables(0).Rows(0).IsNull("TOTAL") Then
                    total = 0
                Else
                    total = totalData.Tables(0).Rows(0)("TOTAL")
                End If
            End If
        End If
        Return total
    End Function


    ''' <summary>
    ''' Same summing as GetDecimalTotal, but the rows are selected by a calendar day instead of an
    ''' item type.
    ''' </summary>
    Public Function GetDecimalTotalForDate(ByVal saleDate As Date, Optional ByVal filter As String = "", Optional ByVal category As String = "") As Decimal
        Dim total As Decimal
        Dim totalData As DataSet
        Dim totalAdapter As OleDb.OleDbDataAdapter
        total = 0
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        ' The range is half-open, from midnight of saleDate up to midnight of the next day. A
        ' saleDate of 5 March covers all of 5 March whatever the time part of the argument. The
        ' invariant culture keeps the MM/dd/yyyy order independent of machine settings.
        Dim sql As String = "Select Sum(Amount) as TOTAL from dbo.sale_Transaction where " & _
                            " AddDate >=#" & saleDate.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# and AddDate < #" & saleDate.AddDays(1).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# "
        If filter.Length > 0 Then sql += " and (" & filter & ") "
        If category.Length > 0 Then
            If UCase(category) = "COMMISSION" Then
                sql += " AND SIType_ID in (1,2,3,4,5) "
            Else
                sql += " and SIType_ID not in (1,2,3,4,5)"
            End If
        End If
        totalAdapter = New OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
        totalData = New DataSet
        totalAdapter.Fill(totalData)
        If totalData.Tables.Count > 0 Then
            If totalData.Tables(0).Rows.Count > 0 Then
                If totalData.Tables(0).Rows(0).IsNull("TOTAL") Then
                    total = 0
                Else
                    total = totalData.Tables(0).Rows(0)("TOTAL")
                End If
            End If
        End If
        Return total
    End Function


    ''' <summary>
    ''' Returns one typed dataset holding two tables: the day's transactions of types 1 to 5 in
    ''' "Txn", and the CashDrawerMgt rows for that date.
    ''' </summary>
    Public Function LoadDailyTransactions(ByVal saleDate As Date) As SolvaRex.SolvaRexDataSet
        Dim txnAdapter As OleDb.OleDbDataAdapter
        Dim txnData As SolvaRex.SolvaRexDataSet
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        txnData = New SolvaRex.SolvaRexDataSet
        ' TotalAmount is also exposed as Amount so the filled Txn table has an Amount column. Rows
        ' are in AddDate order.
        Dim sql As String = "Select *,TotalAmount as Amount from dbo.sale_Transaction where txntype_id in (1,2,3,4,5) and AddDate >=#" & saleDate.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# and AddDate < #" & saleDate.AddDays(1).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# order by AddDate "
        txnAdapter = New OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
        txnAdapter.Fill(txnData, "Txn")
        ' The day's drawer row (written by the starting-cash form) comes with the day: the drawer close reads it here.
        txnAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM CashDrawerMgt WHERE EodDate = ?", Session.AppState.SecondaryConnection)
        ' OleDb binds the "?" placeholder by position, not by name. Date drops the time part so
        ' the value compares against a date-only EodDate.
        txnAdapter.SelectCommand.Parameters.AddWithValue("EodDate", saleDate.Date)
        txnAdapter.Fill(txnData, "CashDrawerMgt")
        Return txnData
    End Function


    ''' <summary>
    ''' Both ends of the range are inclusive whole days: from 1 March to 3 March queries AddDate
    ''' below 4 March. Unlike LoadDailyTransactions, no CashDrawerMgt rows are loaded.
    ''' </summary>
    Public Function LoadTransactionsBetween(ByVal fromDate As Date, ByVal toDate As Date) As SolvaRex.SolvaRexDataSet
        Dim txnAdapter As OleDb.OleDbDataAdapter
        Dim txnData As SolvaRex.SolvaRexDataSet
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        txnData = New SolvaRex.SolvaRexDataSet
        Dim sql As String = "Select *,TotalAmount as Amount from dbo.sale_Transaction where txntype_id in (1,2,3,4,5) and AddDate >=#" & fromDate.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# and AddDate < #" & toDate.AddDays(1).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# order by AddDate "
        txnAdapter = New OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
        txnAdapter.Fill(txnData, "Txn")
        Return txnData
    End Function


    ''' <summary>
    ''' Returns False as soon as any lu_SalesItemType row has this code and a FromDate on or before
    ''' today, and returns True otherwise.
    ''' </summary>
    Public Function HasNoTransactionsToday(ByVal itemCode As String) As Boolean
        Dim result As Boolean = True

        Dim certData As New SolvaRex.SolvaRexDataSet
        ' Single quotes in the code are doubled so the value stays inside its SQL string literal.
        ' The result is loaded into the typed Txn table.
        certData = DataAccess.DatabaseHelper.FillPbDataSet("Select * from lu_SalesItemType where SIType_Code = '" & itemCode.Trim.Replace("'", "''") & "' and FromDate <= '" & Today.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "' ", "Txn")
        If certData.Txn.Rows.Count > 0 Then result = False
        Return result
    End Function


    ''' <summary>
    ''' Returns the first cash_Drawer row with this id, or Nothing when none exists, so callers must
    ''' check before using it.
    ''' </summary>
    Public Function GetCashDrawerRow(ByVal drawerId As Integer) As SolvaRex.SolvaRexDataSet.CashDrawerRow
        Dim certData As New SolvaRex.SolvaRexDataSet
        certData = DataAccess.DatabaseHelper.FillPbDataSet("Select * from cash_Drawer where CashDrawer_ID = " & drawerId, "CashDrawer")
        If certData.CashDrawer.Rows.Count > 0 Then
            Return certData.CashDrawer.Rows(0)
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Always returns text starting with "Alert for : ". The alert message is appended only when a
    ''' row is found and the AlertMessage column exists.
    ''' </summary>
    Public Function GetNoteText(ByVal clientId As Integer) As String
        Dim alertData As DataSet
        Dim alertAdapter As OleDb.OleDbDataAdapter
        Dim noteText As String
        noteText = "Alert for : "
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        Dim sql As String = "Select * from dbo.lu_Alert"
        sql += " where TxnDate >= 42217 and Client_ID <> 10 and Type_ID = 2"
        ' The clientId argument is matched against Txn_ID, not Client_ID.
        sql = sql & " and Txn_ID = " & clientId
        alertAdapter = New OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
        alertData = New DataSet
        alertAdapter.Fill(alertData)
        If alertData.Tables.Count > 0 Then
            If alertData.Tables(0).Rows.Count > 0 Then
                If alertData.Tables(0).Columns.Contains("AlertMessage") Then noteText = noteText & "# order by AddDate " & vbCrLf & alertData.Tables(0).Rows(0)("AlertMessage")
            End If
        End If
        Return noteText
    End Function


    ''' <summary>
    ''' True only when the client has at least one alert matching the same conditions as GetNoteText
    ''' and also a gift-certificate balance above zero.
    ''' </summary>
    Public Function HasPositiveBalance(ByVal clientId As Integer) As Boolean
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        Dim result As Boolean = False

        result = DataAccess.DatabaseHelper.CountRecords("lu_Alert", "Select count(*) as Total from lu_Alert where TxnDate >= 42217 and Client_ID <> 10 and Type_ID = 2" &
                          " and Txn_ID = " & clientId) > 0
        ' GetBalanceForClient runs only when an alert exists. When it runs, it also overwrites
        ' Session.AppState.Code and Session.AppState.Quantity.
        If result Then
            result = result And GetBalanceForClient(clientId) > 0
        End If
        Return result
    End Function


    ''' <summary>
    ''' Runs the customer SQL from bk.CertSqlBuilder and returns the rows in the typed CertQuery
    ''' table.
    ''' </summary>
    Public Function LoadCustomerData(ByVal clientId As Integer) As SolvaRex.SolvaRexDataSet
        Dim customerData As SolvaRex.SolvaRexDataSet = DataAccess.DatabaseHelper.FillPbDataSet(bk.CertSqlBuilder.BuildCustomerSql(clientId), "CertQuery")
        Return customerData
    End Function


    Public Function GetCustomerValue(ByVal clientId As Integer) As Object
        Dim result As Object
        Dim customerData As SolvaRex.SolvaRexDataSet = DataAccess.DatabaseHelper.FillPbDataSet(bk.CertSqlBuilder.BuildCustomerSql(clientId), "CertQuery")
        Return result
    End Function


    ''' <summary>
    ''' checkExpired selects one of two modes. When True, expired certificates are fetched and
    ''' rejected with a message. When False, the SQL silently excludes them and the result is 0.
    ''' </summary>
    Public Function GetAccountBalance(ByVal certificateNumber As String, Optional ByVal checkExpired As Boolean = False, Optional ByVal usedAmount As Double = 0) As Decimal
        Dim certData As DataSet

        Dim certAdapter As OleDb.OleDbDataAdapter
        Dim balance As Decimal
        ' Code is cleared first so a failed lookup never leaves the previous certificate's notes
        ' in Session.AppState.
        Session.AppState.Code = ""
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        balance = 0
        Dim sql As String = "Select * from dbo.sale_GiftCertificate where "
        If checkExpired = True Then

            sql += "Certificate_Number = '" & Replace(certificateNumber, "'", "''") & "'"
        Else
            ' ExpireDate is compared with today's date written as an invariant MM/dd/yyyy string.
            ' A null ExpireDate means the certificate never expires.
            sql += "Certificate_Number = '" & Replace(certificateNumber, "'", "''") & "' and (ExpireDate is null or ExpireDate >='" & Today.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "')"
        End If
        certAdapter = New OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
        certData = New DataSet
        certAdapter.Fill(certData)
        If certData.Tables.Count > 0 Then certData.Tables(0).TableName = "GiftCert"
        If certData.Tables(0).Rows.Count > 0 Then

            If checkExpired = True Then
                ' IsDBNull is checked first, and AndAlso short-circuits, so the date comparison
                ' never runs on a null.
                If Not IsDBNull(certData.Tables(0).Rows(0)("ExpireDate")) AndAlso certData.Tables(0).Rows(0)("ExpireDate") < Today Then
                    MsgBox("Gift certificate " & certificateNumber & " expired on " & Format(certData.Tables(0).Rows(0)("ExpireDate"), "MM/dd/yyyy"), MsgBoxStyle.OkOnly)
                    Return 0
                End If
            End If
            ' usedAmount is subtracted from the stored total. A total of 50 with usedAmount 50
            ' gives 0, which triggers the "used" message in checkExpired mode.
            balance = certData.Tables(0).Rows(0)("TotalAmount") - usedAmount
            ' Appending "" turns a null Notes value into an empty string.
            Session.AppState.Code = certData.Tables(0).Rows(0)("Notes") & ""
            Session.AppState.Quantity = certData.Tables(0).Rows(0)("SaleItemComp_ID")
            If checkExpired = True Then
                If balance = 0 Then
                    MsgBox("Gift certificate " & certificateNumber & " used.", MsgBoxStyle.OkOnly)
                End If
            End If
        Else
            If checkExpired = True Then
                MsgBox("There are no gift certificate " & certificateNumber & ", or it used.", MsgBoxStyle.OkOnly)
            End If
        End If
        Return balance
    End Function


    ''' <summary>
    ''' Returns the GiftCert_ID of a certificate with Status 0 and this number, or 0 when there is
    ''' none.
    ''' </summary>
    Public Function GetGiftCertValue(ByVal certificateNumber As String) As Integer
        Dim certData As SolvaRex.SolvaRexDataSet
        Dim result As Integer

        result = 0
        certData = DataAccess.DatabaseHelper.FillPbDataSet("Select * from dbo.sale_GiftCertificate where Status = 0 AND Certificate_Number = '" & Replace(certificateNumber, "'", "''") & "'", "GiftCerts")
        If certData.GiftCerts.Rows.Count > 0 Then
            result = certData.GiftCerts.Rows(0)("GiftCert_ID")
        End If
        Return result
    End Function


    ''' <summary>
    ''' Same as LoadCustomerData except that the SQL comes from BuildCustomerCodeSql.
    ''' </summary>
    Public Function LoadCustomerByCode(ByVal clientId As Integer) As SolvaRex.SolvaRexDataSet
        Dim customerData As SolvaRex.SolvaRexDataSet
        Dim sql As String
        sql = bk.CertSqlBuilder.BuildCustomerCodeSql(clientId)
        customerData = DataAccess.DatabaseHelper.FillPbDataSet(sql, "CertQuery")
        Return customerData
    End Function


    ''' <summary>
    ''' Returns the TotalAmount of the first Status 0, unexpired certificate for the client, not a
    ''' sum. The query has no ORDER BY, so the database decides which row comes first.
    ''' </summary>
    Public Function GetBalanceForClient(ByVal clientId As Integer) As Decimal
        Dim certData As DataSet
        Dim certAdapter As OleDb.OleDbDataAdapter
        Dim balance As Decimal
        Dim sql As String
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        balance = 0
        Session.AppState.Code = ""
        sql = "Select * from dbo.sale_GiftCertificate where "
        sql = sql & "Status = 0 AND Client_ID = " & clientId & " and (ExpireDate is null or ExpireDate >='" & Today.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "')"
        certAdapter = New OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
        certData = New DataSet
        certAdapter.Fill(certData)
        If certData.Tables.Count > 0 Then certData.Tables(0).TableName = "GiftCert"
        If certData.Tables(0).Rows.Count > 0 Then
            balance = certData.Tables(0).Rows(0)("TotalAmount")
            Session.AppState.Code = certData.Tables(0).Rows(0)("Notes") & ""
            Session.AppState.Quantity = certData.Tables(0).Rows(0)("SaleItemComp_ID")
        End If
        Return balance
    End Function


    ''' <summary>
    ''' Loads every unexpired certificate for the client, whatever its Status.
    ''' </summary>
    Public Function LoadTodaysRecords(ByVal clientId As Integer) As SolvaRex.SolvaRexDataSet
        Dim certData As DataSet
        Dim certAdapter As OleDb.OleDbDataAdapter
        Dim result As SolvaRex.SolvaRexDataSet
        Dim sql As String
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        result = New SolvaRex.SolvaRexDataSet
        sql = "Select * from dbo.sale_GiftCertificate where "
        sql = sql & "Client_ID = " & clientId & " and (ExpireDate is null or ExpireDate >='" & Today.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "')"
        certAdapter = New OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
        certData = New DataSet
        certAdapter.Fill(certData)
        ' The table is renamed because Merge matches tables by name, which places the rows into
        ' the typed CertQuery table.
        If certData.Tables.Count > 0 Then certData.Tables(0).TableName = "CertQuery"

        ' With MissingSchemaAction.Ignore, columns that are not in the typed CertQuery schema are
        ' dropped rather than added.
        result.Merge(certData.Tables(0), True, MissingSchemaAction.Ignore)
        Return result
    End Function


    Public Function LoadRecordsForClient(ByVal clientId As Integer) As SolvaRex.SolvaRexDataSet
        Dim certData As DataSet
        Dim certAdapter As OleDb.OleDbDataAdapter
        Dim result As SolvaRex.SolvaRexDataSet
        If Session.AppState.SecondaryConnection.State <> 1 Then Session.AppState.SecondaryConnection.Open()
        result = New SolvaRex.SolvaRexDataSet
        Dim sql As String = "Select * from dbo.sale_GiftCertificate"
        ' A clientId of 0 leaves out the WHERE clause, so all gift certificates are returned.
        If clientId <> 0 Then
            sql = sql & " where Client_ID = " & clientId
        End If
        certAdapter = New OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
        certData = New DataSet
        certAdapter.Fill(certData)
        If certData.Tables.Count > 0 Then certData.Tables(0).TableName = "CertQuery"

        result.Merge(certData.Tables(0), True, MissingSchemaAction.Ignore)
        Return result
    End Function

End Module
End Namespace
