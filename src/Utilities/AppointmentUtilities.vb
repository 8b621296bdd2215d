' Gives the rest of the program access to prepay sales, prepay transactions, retail stock, client
' names, appointments and log records over AppState.SecondaryConnection. Each function builds its
' SQL from numbered ResourceStrings entries and fills a typed data set through an
' OleDbDataAdapter. Where it writes back, it also creates an OleDbCommandBuilder so the adapter
' can generate the insert, update and delete commands that Update needs. ProcessPrePaySales drives
' the prepay chain: SaveTransactions records renewals, UpdatePrePaySale re-averages the price, and
' GetPrePayId resolves the id for each new transaction row. Readers start from a default (0, empty
' string or False) and keep it when no row comes back, and many of them swallow exceptions. The
' Log subs only assemble command text and hand it to DatabaseHelper.TryExecuteCommand, and
' numbered ResourceStrings.GetFlag values decide whether several steps run at all.
Imports System.Data.OleDb
Imports SolvaRex
Imports Session
Imports DataAccess
Imports at
Namespace Utilities
Partial Module AppointmentUtilities


    Dim _lastMessage As String = ""
    Dim _cachedData As New SolvaRexDataSet
    Public CurrentCount As Integer = 0, LastTxnId As Integer = 0

    '10-23-09 created to get back a prepay
    '12-03-10 changed to pass back by Prepay
    Function GetPrePayId(agstr As String) As Object
        ' Returned unchanged when no row matches or when any step throws, so a caller cannot tell
        ' "not found" from "failed".
        Dim etsal As Integer = 0
        Try
            ' Every occurrence of resource string 26240 is removed from the argument, and that
            ' same string is then appended after it. The caller's text therefore sits inside one
            ' delimited value, and the quoted value cannot be closed early from inside the
            ' argument.
            Dim sqlsp As String = ResourceStrings.GetString(403186) + Replace(agstr, ResourceStrings.GetString(26240), "") + ResourceStrings.GetString(26240)
            Dim drca As New OleDbDataAdapter(sqlsp, AppState.SecondaryConnection)
            Dim patientds As New SolvaRexDataSet
            ' Filling under the name from resource 115046 is what puts the rows into
            ' patientds.PrePaySales, which the next line reads. GetPrePayDescription,
            ' UpdateExpiry, UpdatePrePaySale and ProcessPrePaySales rely on the same mapping.
            drca.Fill(patientds, ResourceStrings.GetString(115046))
            If patientds.PrePaySales.Rows.Count > 0 Then
                ' Only the first row counts; any further matches are ignored. The column value is
                ' converted to Integer by late binding before it is returned as Object.
                etsal = patientds.PrePaySales.Rows(0).Item(ResourceStrings.GetString(115330))
            End If
        Catch ex As Exception

        End Try
        Return etsal
    End Function

    '01-11-10 added expire date
    Function GetPrePayDescription(AgPrepay_ServiceID As Integer) As String
        Dim dda5pp As String = ""


        ' The id is appended through CStr, so it needs no delimiting. UpdateExpiry and
        ' UpdatePrePaySale build the identical query.
        Dim sqlfetch As String = ResourceStrings.GetString(403284) + CStr(AgPrepay_ServiceID)

        Dim daidacd1 As New OleDbDataAdapter(sqlfetch, AppState.SecondaryConnection)
        Dim daaiicd1 As New OleDbCommandBuilder(daidacd1)
        Dim patientds As New SolvaRexDataSet
        daidacd1.Fill(patientds, ResourceStrings.GetString(115046))
        If patientds.PrePaySales.Rows.Count > 0 Then
            Dim ddatr As SolvaRexDataSet.PrePaySalesRow = patientds.PrePaySales.Rows(0)
            ' Description is read through the typed row accessor. No Try block surrounds it, so
            ' any exception from the fill or from this read reaches the caller.
            dda5pp = ddatr.Description

        End If
        Return dda5pp

    End Function


    ''' <summary>
    ''' Sets ExpDate on the single prepay sale row found by id and writes it back. The result is
    ''' True only when the adapter reports at least one affected row.
    ''' </summary>
    Function UpdateExpiry(agPrepay_ServiceID As Integer, agExpDate As Date) As Boolean
        Dim drca As OleDbDataAdapter
        Dim patientds As SolvaRexDataSet
        ' The load below runs only when flag 2424 is off.
        If ResourceStrings.GetFlag(2424) Then
        Else
            UpdateExpiry = False
            Dim sqlsp As String = ResourceStrings.GetString(403284) + CStr(agPrepay_ServiceID)
            drca = New OleDbDataAdapter(sqlsp, AppState.SecondaryConnection)
            ' The builder must exist before Update, because the adapter has no UpdateCommand of
            ' its own. Without it, writing the modified row raises an InvalidOperationException.
            Dim daaiicd1 As New OleDbCommandBuilder(drca)
            patientds = New SolvaRexDataSet
            drca.Fill(patientds, ResourceStrings.GetString(115046))
        End If
        If patientds.PrePaySales.Rows.Count > 0 Then
            Dim ddatr As SolvaRexDataSet.PrePaySalesRow = patientds.PrePaySales.Rows(0)
            ddatr.ExpDate = agExpDate
            ' Update returns the number of rows written, so 0 maps to False. When no row matched,
            ' the False set above stands.
            UpdateExpiry = IIf(drca.Update(patientds, ResourceStrings.GetString(115046)) = 0, False, True)
        End If

    End Function

    '01-09-10 added to be able to add a pre pay when the same one is bought
    Function UpdatePrePaySale(ByVal agPrepay_ServiceID As Integer, ByVal ChangeExisting As Integer, ByVal agqty As Integer, ByVal agprice As Decimal, ByVal agexpired As Date) As Boolean
        Dim drca As OleDbDataAdapter
        Dim patientds As SolvaRexDataSet
        If ResourceStrings.GetFlag(2428) Then
        ElseIf ChangeExisting + agqty = 0 Then
            Exit Function
        Else
            UpdatePrePaySale = False


            Dim sqlsp As String = ResourceStrings.GetString(403284) + CStr(agPrepay_ServiceID)

            drca = New OleDbDataAdapter(sqlsp, AppState.SecondaryConnection)
            Dim daaiicd1 As New OleDbCommandBuilder(drca)
            patientds = New SolvaRexDataSet
            drca.Fill(patientds, ResourceStrings.GetString(115046))
        End If


        If patientds.PrePaySales.Rows.Count > 0 Then

            Dim ddatr As SolvaRexDataSet.PrePaySalesRow = patientds.PrePaySales.Rows(0)
            ' Replaces the unit price with a quantity-weighted average of the old and new prices.
            ' For example, an existing balance of 4 at 10.00 plus 6 bought at 15.00 gives (40 +
            ' 90) / 10 = 13.00.
            ddatr.UnitPrice = ((ChangeExisting * ddatr.UnitPrice) + (agqty * agprice)) / (ChangeExisting + agqty)
            ' The new expiry date overwrites the old one outright; it is not compared with the
            ' stored date.
            ddatr.ExpDate = agexpired
            UpdatePrePaySale = IIf(drca.Update(patientds, ResourceStrings.GetString(115046)) = 0, False, True)
        End If

    End Function


    '12-23-10 added to manage PrePayTransactions that have no linking Gift
    'also used to add a prepay without a sale to the patient
    '8-6-11 added field to detect existing updates
    Function SaveTransactions(htia() As SolvaRexDataSet.PrePayTransactionsRow, existing As Boolean) As Boolean
        ' Stays False if the load, merge or update throws, or if Update writes nothing.
        SaveTransactions = False
        Try
            Dim sqlfetch As String = ResourceStrings.GetString(403382)

            Dim DrAGC1 As New OleDbDataAdapter(sqlfetch, AppState.SecondaryConnection)
            Dim daaiicd1 As New OleDbCommandBuilder(DrAGC1)

            Dim Ds5 As New SolvaRexDataSet
            ' The table name from resource 80972 must map to PrePayTransactions, because Update
            ' below writes Ds5.PrePayTransactions through this adapter.
            DrAGC1.Fill(Ds5, ResourceStrings.GetString(80972))

            For Each htib As SolvaRexDataSet.PrePayTransactionsRow In htia
                ' The caller's rows are changed in place, so the new time, description and
                ' quantity are also visible in the array after the call.
                htib.TxnDate = Now
                If existing Then
                    htib.Description = ResourceStrings.GetString(168288)
                    ' Existing rows are saved with their quantity negated, so a ServiceQty of 3 is
                    ' stored as -3. Because the caller's row is changed, calling twice with
                    ' existing = True flips the sign back.
                    htib.ServiceQty = -htib.ServiceQty
                Else
                    htib.Description = ResourceStrings.GetString(403470)
                End If


            Next
            ' Merge keeps each incoming row's RowState, so Update issues an INSERT for added rows
            ' and an UPDATE for modified ones.
            Ds5.Merge(htia)
            SaveTransactions = IIf(DrAGC1.Update(Ds5.PrePayTransactions) > 0, True, False)
            Exit Function

        Catch ex As Exception

        End Try

    End Function

    '03-14-15 added to manage user assorts
    Function ProcessPrePaySales(htia() As SolvaRexDataSet.PrePaySalesRow) As Boolean
        ' The result is overwritten twice below and ends as the outcome of the transaction update.
        ' It stays False only if an exception is thrown before the first assignment.
        ProcessPrePaySales = False
        Dim dducd1 As SolvaRexDataSet.PrePaySalesRow
        Dim dducd3 As SolvaRexDataSet.PrePayTransactionsRow, dducd4 As SolvaRexDataSet.PrePayTransactionsRow

        Try
            Dim sqlfetch As String = ResourceStrings.GetString(403488)

            Dim Ds5 As New SolvaRexDataSet
            Dim DrAGC1 As New OleDbDataAdapter(sqlfetch, AppState.SecondaryConnection)
            Dim daaiicd1 As New OleDbCommandBuilder(DrAGC1)

            ' The builder on this adapter matches query 403488, and its generated commands serve
            ' the PrePaySales update further down.
            DrAGC1.Fill(Ds5, ResourceStrings.GetString(115046))

            For Each htib As SolvaRexDataSet.PrePaySalesRow In htia
                ' A renewal adds no new sale row. It records a transaction for the existing sale
                ' and re-prices that sale instead.
                If htib.Renewal Then
                    ' Holds one element because SaveTransactions takes an array.
                    Dim clid(0) As SolvaRexDataSet.PrePayTransactionsRow
                    dducd3 = Ds5.PrePayTransactions.NewPrePayTransactionsRow
                    dducd3.Client_ID = htib.Client_ID
                    dducd3.TxnID = htib.TxnID
                    dducd3.PrePaySales_ID = htib.PrePaySales_ID
                    dducd3.TxnDate = Now
                    dducd3.ServiceQty = htib.ServiceQty
                    dducd3.Description = ResourceStrings.GetString(403562)
                    ' The row must be attached to a table before SaveTransactions merges it into
                    ' its own data set.
                    Ds5.PrePayTransactions.AddPrePayTransactionsRow(dducd3)
                    clid(0) = dducd3
                    ' Passing False makes SaveTransactions restamp TxnDate and replace the
                    ' Description set above with resource 403470.
                    SaveTransactions(clid, False)
                    ' Clearing stops the transaction update at the end of this function from
                    ' inserting the renewal row a second time.
                    Ds5.PrePayTransactions.Clear()
                    ' The sale's current Balance is the weight for the existing price, so the
                    ' stored price is averaged with the renewal price by quantity.
                    UpdatePrePaySale(htib.PrePaySales_ID, htib.Balance, htib.ServiceQty, htib.Price, htib.ExpDate)
                Else


                    dducd1 = Ds5.PrePaySales.NewPrePaySalesRow

                    ' Copies every column of the PrePaySales table by name and skips null values,
                    ' so those columns keep the new row's defaults.
                    For Each ccol As DataColumn In Ds5.PrePaySales.Columns

                        If Not htib.IsNull(ccol.ColumnName) Then dducd1.Item(ccol.ColumnName) = htib.Item(ccol.ColumnName)

                    Next

                    Ds5.PrePaySales.AddPrePaySalesRow(dducd1)
                End If

            Next
            ' Only non-renewal rows were added to Ds5.PrePaySales, so only they are inserted here.
            ' After Update they are marked Unchanged and remain in the table.
            ProcessPrePaySales = IIf(DrAGC1.Update(Ds5.PrePaySales) > 0, True, False)
            sqlfetch = ResourceStrings.GetString(403596)
            ' A second adapter and builder are needed because query 403596 targets a different
            ' table than query 403488.
            DrAGC1 = New OleDbDataAdapter(sqlfetch, AppState.SecondaryConnection)
            daaiicd1 = New OleDbCommandBuilder(DrAGC1)
            DrAGC1.Fill(Ds5, ResourceStrings.GetString(403684))

            ' Walks the rows left in Ds5.PrePaySales after the insert and adds one transaction row
            ' for each of them.
            For Each htib As SolvaRexDataSet.PrePaySalesRow In Ds5.PrePaySales.Rows
                dducd4 = Ds5.PrePayTransactions.NewPrePayTransactionsRow
                dducd4.Client_ID = htib.Client_ID
                dducd4.TxnID = htib.TxnID
                ' The id is looked up again by PrePay_Number through GetPrePayId instead of being
                ' taken from the in-memory row. It is 0 when no sale matches.
                dducd4.PrePaySales_ID = GetPrePayId(htib.PrePay_Number)
                dducd4.TxnDate = Now
                dducd4.ServiceQty = htib.ServiceQty
                dducd4.Description = ResourceStrings.GetString(158706)
                Ds5.PrePayTransactions.AddPrePayTransactionsRow(dducd4)
            Next
            ' Written through the second adapter, whose builder was generated from query 403596.
            ProcessPrePaySales = IIf(DrAGC1.Update(Ds5.PrePayTransactions) <> 0, True, False)

        Catch ex As Exception
            ' The error is only shown, so the function returns whatever was assigned last. A
            ' failure after the first update, for example, returns that update's result.
            MsgBox(ex.Message)
        End Try
    End Function

    '03-18-15 added for deleting tx
    Function MergeTransactions(htia() As SolvaRexDataSet.PrePayTransactionsRow) As Boolean
        ' Unlike SaveTransactions, this leaves TxnDate, Description and ServiceQty exactly as the
        ' caller set them. Each row is written according to its own RowState.
        MergeTransactions = False
        Try
            Dim sqlfetch As String = ResourceStrings.GetString(403382)

            Dim DrBayt As New OleDbDataAdapter(sqlfetch, AppState.SecondaryConnection)
            Dim daaiicd1 As New OleDbCommandBuilder(DrBayt)

            Dim Ds5 As New SolvaRexDataSet
            DrBayt.Fill(Ds5, ResourceStrings.GetString(80972))
            Ds5.Merge(htia)


            MergeTransactions = IIf(DrBayt.Update(Ds5.PrePayTransactions) > 0, True, False)
        Catch ex As Exception

        End Try

    End Function

    '05-30-16 added to update retail inventory
    Function AdjustRetailBalance(tuid As Integer, qty As Integer) As Boolean
        ' Adds qty to the balance column (resource 38680) of the first Retail row for tuid, so a
        ' negative qty reduces stock. For example, a stored 10 with qty -3 is saved as 7. Any
        ' exception leaves the result False.
        AdjustRetailBalance = False
        Try
            Dim sqlfetch As String = ResourceStrings.GetString(403724) + CStr(tuid)

            Dim DraGC1 As New OleDbDataAdapter(sqlfetch, AppState.SecondaryConnection)
            Dim daaiicd1 As New OleDbCommandBuilder(DraGC1)

            Dim Ds5 As New SolvaRexDataSet
            DraGC1.Fill(Ds5, ResourceStrings.GetString(38604))
            If Ds5.Retail.Rows.Count > 0 Then
                Ds5.Retail.Rows(0).Item(ResourceStrings.GetString(38680)) += qty
                AdjustRetailBalance = IIf(DraGC1.Update(Ds5.Retail) > 0, True, False)

            End If

        Catch ex As Exception

        End Try

    End Function


    Sub SyncClientName(epti As SolvaRexDataSet.ClientRow)

        ' Runs only when flag 2432 is set, which is the opposite polarity to RefreshClientNames.
        If Not ResourceStrings.GetFlag(2432) Then Return
        ' Null names become empty strings, so Trim and the concatenation below cannot fail on
        ' DBNull. The caller's row keeps these replacements.
        If epti.IsLnameNull() Then epti.Lname = ""
        If epti.IsFnameNull() Then epti.Fname = ""
        ' Built first-name-first with separator 23544. For example, Fname " Ann " and Lname "Lee"
        ' are trimmed to "Ann" and "Lee" before they are joined.
        epti.FullName = epti.Fname.Trim + ResourceStrings.GetString(23544) + epti.Lname.Trim
        ' A separate copy holding only the id and name columns is added to
        ' AppState.LocalCache.Client; epti itself is not added.
        Dim SaveCId As SolvaRexDataSet.ClientRow = AppState.LocalCache.Client.NewClientRow
        SaveCId.Client_ID = epti.Client_ID
        SaveCId.FullName = epti.FullName
        SaveCId.Fname = epti.Fname
        SaveCId.Lname = epti.Lname
        AppState.LocalCache.Client.AddClientRow(SaveCId)
    End Sub


    'added 3-24-11 when fname and lname column are removed
    Public Sub RefreshClientNames(Optional lfnf As Boolean = False)
        ' Returns at once when flag 2436 is set.
        If ResourceStrings.GetFlag(2436) Then Return

        Dim DravZ As OleDbDataAdapter


        Dim sqlfetch As String


        Try
            sqlfetch = ResourceStrings.GetString(403840)
            DravZ = New OleDbDataAdapter(sqlfetch, AppState.SecondaryConnection)
            ' Clearing first means the cache holds exactly the rows from this query. Without it, a
            ' refill would add to whatever was cached before.
            AppState.LocalCache.Client.Clear()
            DravZ.Fill(AppState.LocalCache, ResourceStrings.GetString(782))
            For Each fctisey As SolvaRexDataSet.ClientRow In AppState.LocalCache.Client.Rows
                If fctisey.IsLnameNull() Then fctisey.Lname = ""
                If fctisey.IsFnameNull() Then fctisey.Fname = ""
                ' lfnf picks last-name-first with separator 24690; otherwise the order is
                ' first-name-first with separator 23544, as in SyncClientName.
                If lfnf Then
                    fctisey.FullName = fctisey.Lname.Trim + ResourceStrings.GetString(24690) + fctisey.Fname.Trim
                Else
                    fctisey.FullName = fctisey.Fname.Trim + ResourceStrings.GetString(23544) + fctisey.Lname.Trim
                End If

            Next

        Catch ex As Exception

        End Try

    End Sub

    'this retrieves the last appointment time
    '6-19-10 changed to return an array that includes the date
    Public Function GetRecentSaleCode(strClient_ID As Integer) As String
        ' Exit Function before any assignment returns Nothing, not the default from resource
        ' 26042.
        If ResourceStrings.GetFlag(2440) Then Exit Function
        Dim sday1 As String = ResourceStrings.GetString(26042)
        ' The window runs from one day before now to one day after now, with both bounds formatted
        ' by resource 131056.
        Dim ccID2 As String = Format(Now.AddDays(-1), ResourceStrings.GetString(131056))
        Dim sday2 As String = Format(Now.AddDays(1), ResourceStrings.GetString(131056))


        Dim btrafstr As String = ResourceStrings.GetString(404068)
        btrafstr = btrafstr & ResourceStrings.GetString(404258) & CStr(strClient_ID)
        btrafstr = btrafstr & ResourceStrings.GetString(404316)
        btrafstr = btrafstr & ResourceStrings.GetString(404382) & ccID2
        btrafstr = btrafstr & ResourceStrings.GetString(404466) & sday2 & ResourceStrings.GetString(404540)
        btrafstr = btrafstr & ResourceStrings.GetString(404550)

        ' Opened here, the connection stays open after Fill, because Fill leaves an open
        ' connection as it found it.
        If AppState.SecondaryConnection.State <> ConnectionState.Open Then


            AppState.SecondaryConnection.Open()

        End If
        Dim k11ds5 As New DataSet
        Dim daive51 As New OleDbDataAdapter(btrafstr, AppState.SecondaryConnection)
        daive51.Fill(k11ds5)
        If k11ds5.Tables.Count > 0 Then
            ' Only the first row's column 334486 is used; the default above stands when the result
            ' is empty.
            If k11ds5.Tables(0).Rows.Count > 0 Then sday1 = k11ds5.Tables(0).Rows(0).Item(ResourceStrings.GetString(334486))
        End If
        Return sday1

    End Function

    'this retrieves the last appointment time
    '06-06-15
    Public Function GetDescriptionWithDate(strClient_ID As Integer) As String
        ' Uses the same query pieces as GetRecentSaleCode without the date window, so it takes the
        ' first matching row regardless of its date.
        If ResourceStrings.GetFlag(2444) Then Exit Function
        Dim sday1 As String = ""

        Dim btrafstr As String = ResourceStrings.GetString(404068)
        btrafstr = btrafstr & ResourceStrings.GetString(404258) & CStr(strClient_ID)
        btrafstr = btrafstr & ResourceStrings.GetString(404316)
        btrafstr = btrafstr & ResourceStrings.GetString(404550)

        If AppState.SecondaryConnection.State <> ConnectionState.Open Then
            AppState.SecondaryConnection.Open()
        End If

        Dim k11ds5 As New DataSet
        Dim daive51 As New OleDbDataAdapter(btrafstr, AppState.SecondaryConnection)
        daive51.Fill(k11ds5)
        If k11ds5.Tables.Count > 0 Then
            ' Joins column 334486, separator 23544 and the date column 404638 formatted by
            ' resource 1816. It stays empty when no row comes back.
            If k11ds5.Tables(0).Rows.Count > 0 Then sday1 = k11ds5.Tables(0).Rows(0).Item(ResourceStrings.GetString(334486)) & ResourceStrings.GetString(23544) & Format(k11ds5.Tables(0).Rows(0).Item(ResourceStrings.GetString(404638)), ResourceStrings.GetString(1816))
        End If
        Return sday1

    End Function

    ''' <summary>
    ''' Runs any SQL text and returns the first column of the first row when IsNumeric accepts it.
    ''' An empty result, a non-numeric value or an error gives 0.
    ''' </summary>
    Public Function QueryFirstInteger(akua As String) As Integer
        Dim anint As Integer = 0
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then


                AppState.SecondaryConnection.Open()


            End If
            Dim k11ds5 As New DataSet

            Dim daive51 As New OleDbDataAdapter(akua, AppState.SecondaryConnection)
            daive51.Fill(k11ds5)
            If k11ds5.Tables.Count > 0 Then
                If k11ds5.Tables(0).Rows.Count > 0 Then
                    If k11ds5.Tables(0).Columns.Count > 0 Then
                        If IsNumeric(k11ds5.Tables(0).Rows(0).Item(0)) Then
                            ' The implicit conversion rounds, so a fractional value such as 3.7 is
                            ' returned as 4.
                            anint = k11ds5.Tables(0).Rows(0).Item(0)
                        End If


                    End If
                End If
            End If


        Catch ex As Exception

        End Try
        Return anint

    End Function

    Function GetFirstClientId() As Integer

        GetFirstClientId = 0
        Dim Drftr As OleDbDataAdapter

        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then


                AppState.SecondaryConnection.Open()

            End If


            Dim secds As New SolvaRexDataSet

            ' Uses query 404670 to find a client row.
            Drftr = New OleDbDataAdapter(ResourceStrings.GetString(404670), AppState.SecondaryConnection)
            Drftr.Fill(secds, ResourceStrings.GetString(782))

            If secds.Client.Rows.Count > 0 Then
                GetFirstClientId = secds.Client.Rows(0).Item(ResourceStrings.GetString(3024))
                Exit Function
            Else
                ' When no client exists, command 404868 runs once and the same adapter refills the
                ' same data set. The table was empty, so any row found is the new one.
                DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(404868))
                Drftr.Fill(secds, ResourceStrings.GetString(782))
                If secds.Client.Rows.Count > 0 Then
                    GetFirstClientId = secds.Client.Rows(0).Item(ResourceStrings.GetString(3024))
                    Exit Function
                End If
                ' When the second fill also finds nothing, the function returns its default 0.
                Exit Function

            End If


        Catch ex As Exception

        End Try
    End Function

    '08-27-13
    Function GetFirstBooleanFlag() As Boolean

        GetFirstBooleanFlag = False
        Dim divuDr As OleDbDataAdapter

        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then


                AppState.SecondaryConnection.Open()


            End If


            Dim btrtpayds As New DataSet
            divuDr = New OleDbDataAdapter(ResourceStrings.GetString(404996), AppState.SecondaryConnection)
            divuDr.Fill(btrtpayds, ResourceStrings.GetString(405076))


            ' Guards every step down to the value, so a missing table, no rows or a null in column
            ' 6644 all leave the result False.
            If btrtpayds.Tables.Contains(ResourceStrings.GetString(405076)) Then
                If btrtpayds.Tables(ResourceStrings.GetString(405076)).Rows.Count > 0 Then
                    If Not btrtpayds.Tables(ResourceStrings.GetString(405076)).Rows(0).IsNull(ResourceStrings.GetString(6644)) Then
                        GetFirstBooleanFlag = btrtpayds.Tables(ResourceStrings.GetString(405076)).Rows(0).Item(ResourceStrings.GetString(6644))

                    End If

                End If

            End If

        Catch ex As Exception

        End Try
    End Function

    '9-25-19
    Function GetStatusText() As String

        GetStatusText = ""
        Dim divuDr As OleDbDataAdapter

        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then

                AppState.SecondaryConnection.Open()
            End If


            Dim btrtpayds As New DataSet
            divuDr = New OleDbDataAdapter(ResourceStrings.GetString(404996), AppState.SecondaryConnection)
            divuDr.Fill(btrtpayds, ResourceStrings.GetString(405076))


            If btrtpayds.Tables.Contains(ResourceStrings.GetString(405076)) Then
                If btrtpayds.Tables(ResourceStrings.GetString(405076)).Rows.Count > 0 Then
                    If Not btrtpayds.Tables(ResourceStrings.GetString(405076)).Rows(0).IsNull(ResourceStrings.GetString(405104)) Then
                        ' Reads the member named by resource 178948 from column 405104 through
                        ' late binding and compares it with 0. The query is the same one
                        ' GetFirstBooleanFlag uses.
                        If CallByName(btrtpayds.Tables(ResourceStrings.GetString(405076)).Rows(0).Item(ResourceStrings.GetString(405104)), ResourceStrings.GetString(178948), CallType.Get) > 0 Then
                            ' Any other outcome, including an exception, returns the empty string.
                            GetStatusText = ResourceStrings.GetString(405114)

                        End If

                    End If

                End If

            End If

        Catch ex As Exception

        End Try
    End Function

    '04-21-13
    Sub LogSession(clisetid As Integer)
        ' The pending count and the id are both integers, so they are appended without delimiting.
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(405186) & CStr(AppState.PendingCount) & ResourceStrings.GetString(208856) & CStr(clisetid))
    End Sub

    Sub LogTransaction(chcl_id As Integer, chModelID As Integer, chNote As String, chTextMmssage As Date, eml As String)


        ' Logs only when flag 2448 is set; all errors inside are discarded.
        If ResourceStrings.GetFlag(2448) Then

            Try

                ' An empty note is replaced with resource string 444 before it is written.
                If chNote.Length = 0 Then chNote = ResourceStrings.GetString(444)
                Dim qdelim As String = ResourceStrings.GetString(26240)
                ' Doubles each delimiter instead of stripping it, so a note with one delimiter is
                ' stored with two, and the text stays inside the delimited value. LogMessage and
                ' LogUserAction remove the delimiter instead.
                chNote = Replace(chNote, qdelim, qdelim & qdelim)
                eml = Replace(eml, qdelim, qdelim & qdelim)
                ' chTextMmssage.ToString formats the date with the current culture.
                Dim smss As String = ResourceStrings.GetString(26326) + chTextMmssage.ToString + ResourceStrings.GetString(405248) + chcl_id.ToString + ResourceStrings.GetString(24690)
                ' The IsSecure branch appends AppState.PendingCount after resource 28338. The
                ' other branch closes the value list with resource 405268 instead.
                If AppState.IsSecure Then
                    smss &= chModelID.ToString + ResourceStrings.GetString(24690) + chNote + ResourceStrings.GetString(405258) + eml + ResourceStrings.GetString(28338) + AppState.PendingCount.ToString
                Else
                    smss &= chModelID.ToString + ResourceStrings.GetString(24690) + chNote + ResourceStrings.GetString(405258) + eml + ResourceStrings.GetString(405268)
                End If
                DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(405278) & smss & ResourceStrings.GetString(28346))



            Catch ex As Exception

            End Try

        End If

    End Sub

    '1-0-04 used to get the on call employee
    Function GetEmployeeId() As Integer

        ' Follows the same pattern as GetFirstClientId, using the Employee table, query 405452 and
        ' fallback command 405612.
        GetEmployeeId = 0
        Dim Drftr As OleDbDataAdapter

        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then


                AppState.SecondaryConnection.Open()

            End If


            Dim secds As New SolvaRexDataSet

            Drftr = New OleDbDataAdapter(ResourceStrings.GetString(405452), AppState.SecondaryConnection)
            Drftr.Fill(secds, ResourceStrings.GetString(17884))

            If secds.Employee.Rows.Count > 0 Then
                GetEmployeeId = secds.Employee.Rows(0).Item(ResourceStrings.GetString(17922))
                Exit Function
            Else
                ' Runs fallback command 405612 once when the first fill finds no employee, then
                ' refills and retries.
                DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(405612))
                Drftr.Fill(secds, ResourceStrings.GetString(17884))
                If secds.Employee.Rows.Count > 0 Then
                    GetEmployeeId = secds.Employee.Rows(0).Item(ResourceStrings.GetString(17922))
                    Exit Function
                End If
                Exit Function

            End If


        Catch ex As Exception

        End Try
    End Function

    Sub LogPriceChange(itemId As Integer, oldPrice As Decimal, newPrice As Decimal, oldCost As Decimal, newCost As Decimal)
        If ResourceStrings.GetFlag(2452) Then
            ' CStr formats the decimals with the current culture, so under a comma-decimal culture
            ' 12.5 is written as "12,5".
            Dim frdatstr As String = ResourceStrings.GetString(405750) & CStr(oldPrice) & ResourceStrings.GetString(405814) & CStr(newPrice) _
             & ResourceStrings.GetString(405848) & CStr(oldCost) & ResourceStrings.GetString(405866) & CStr(newCost)
            frdatstr = frdatstr + ResourceStrings.GetString(208856) + CStr(itemId)
            DatabaseHelper.TryExecuteCommand(frdatstr)
        End If
    End Sub

    Sub LogCounter()
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(405890) + CStr(AppState.Timeout) + ResourceStrings.GetString(405946))
    End Sub

    Sub LogDate(sDate As DateTime)
        ' The date goes into the command formatted by resource 1816, the same format the
        ' appointment logs use for Now.
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(405974) + Format(sDate, ResourceStrings.GetString(1816)) + ResourceStrings.GetString(378094))
    End Sub

    Sub LogSaleNumber(saleNumber As Integer)
        ' Two commands run in order for the same sale number; a failure in the first does not stop
        ' the second from being attempted.
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(406046) + CStr(saleNumber))
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(406124) + CStr(saleNumber))
    End Sub

    Sub LogIndex(index As Integer)
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(406208) + CStr(index))
    End Sub

    Sub LogRecordId(recordId As Integer)
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(406292) + CStr(recordId))
    End Sub

    Sub LogMessage(message As String)
        ' Every delimiter in the message is removed rather than escaped, so the stored text
        ' differs from the input wherever the delimiter appeared.
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(406374) + Replace(message, ResourceStrings.GetString(26240), "") + ResourceStrings.GetString(26240))
    End Sub

    Sub LogCode(code As Integer)
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(406472) + CStr(code))
    End Sub

    '11-19-13
    Sub NotifyAppointments(clid As Integer, cldate As Date)
        ' Runs only when flag 2456 is set.
        If ResourceStrings.GetFlag(2456) Then
            Dim eapstalf As SolvaRexDataSet.ApptRow()


            ' The date is appended through CStr, which uses the current culture's format. Select()
            ' with no filter returns every Appt row.
            eapstalf = DatabaseHelper.FillPbDataSet(ResourceStrings.GetString(406566) + CStr(clid) + ResourceStrings.GetString(174840) + CStr(cldate) + ResourceStrings.GetString(26326), ResourceStrings.GetString(177178)).Appt.Select()

            For Each ea1 As SolvaRexDataSet.ApptRow In eapstalf
                ' Each appointment is logged before command 406640 runs for the same uid.
                LogAppointmentNotice(ea1.uid)


                DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(406640) + CStr(ea1.uid))
            Next


            ' Blocks the calling thread for one second after the loop, and only when the flag is
            ' set.
            Threading.Thread.Sleep(1000)
        End If

    End Sub

    '10-25-19 added appt id
    Sub LogAppointmentNotice(AppointmentId As Integer)
        ' Skips logging entirely when flag 2460 is set.
        If ResourceStrings.GetFlag(2460) Then Exit Sub
        ' The appointment id is appended twice, once after resource 406792 and once after 406832,
        ' together with the current time and AppState.PendingCount.
        Dim frdatstr As String = ResourceStrings.GetString(406702) + Format(Now, ResourceStrings.GetString(1816)) + ResourceStrings.GetString(406762) + CStr(AppState.PendingCount) + ResourceStrings.GetString(406792) + CStr(AppointmentId) + ResourceStrings.GetString(406832) _
         + CStr(AppointmentId)
        DatabaseHelper.TryExecuteCommand(frdatstr)
        ' Runs after the notice command above, for the same appointment id.
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(406978) + CStr(AppointmentId))
    End Sub

    Sub NotifyAppointmentsById(clid As Integer)
        If ResourceStrings.GetFlag(2464) Then
            Dim apstalf As SolvaRexDataSet.ApptRow()

            ' The client id is placed into the query twice, after resource 407046 and after
            ' 407108.
            apstalf = DatabaseHelper.FillPbDataSet(ResourceStrings.GetString(407046) + CStr(clid) + ResourceStrings.GetString(407108) + CStr(clid), ResourceStrings.GetString(177178)).Appt.Select()

            For Each ea1 As SolvaRexDataSet.ApptRow In apstalf
                LogAppointmentNotice(ea1.uid)


                DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(406640) + CStr(ea1.uid))
            Next


            Threading.Thread.Sleep(1000)
        End If

    End Sub

    Sub LogUserAction(uid As Integer, CancelReason As String)
        If ResourceStrings.GetFlag(2468) Then Exit Sub
        ' The cancel reason has its delimiter removed with String.Replace. A Nothing reason
        ' therefore throws NullReferenceException, and nothing here catches it.
        Dim frdatstr As String = ResourceStrings.GetString(407144) & Format(Now, ResourceStrings.GetString(1816)) + ResourceStrings.GetString(406762) + CStr(AppState.PendingCount) + ResourceStrings.GetString(407202) & CancelReason.Replace(ResourceStrings.GetString(26240), "") + ResourceStrings.GetString(407244) _
         + CStr(uid)
        DatabaseHelper.TryExecuteCommand(frdatstr)

    End Sub

    Sub LogError(errorCode As Integer)
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(407660) + CStr(errorCode))
    End Sub

End Module
End Namespace
