' Read-only lookups for reminders, email rules, staff schedules, clients, services, vendors and
' payments, all run against the database behind AppState.SecondaryConnection. Most functions share
' one pattern: open that connection if it is not open, fill a new data set through an OleDb
' adapter, and read the first row. A preset default is returned when no row matches, and also,
' where a Try block is present, when anything throws. The connection is never closed here, so
' later calls reuse it. HasEmpSendDue reads the EmailRules row and asks IsSendTimeDue about each
' enabled slot, which in turn calls ComposeTodaySendTime. IsTxnAbsent searches a module-level
' cache that only a call with 0 reloads.
Imports Session
Imports SolvaRex
Imports DataAccess
Imports Localization

Namespace Utilities
Partial Friend Module AppointmentUtilities

#Region "Email"
    ''' <summary>
    ''' Returns the Email of the first ApptEmail row whose TimeID, passed through the SQL Val
    ''' function, equals the given id, so a numeric id can match a TimeID stored as text. Gives an
    ''' empty string when nothing matches or the query fails.
    ''' </summary>
    Public Function GetApptEmail(ByVal iTimeId As Integer) As String
        Dim sMsg As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As SolvaRexDataSet = New SolvaRexDataSet
            da = New OleDb.OleDbDataAdapter("SELECT * FROM ApptEmail WHERE Val(TimeID) = " & iTimeId, AppState.SecondaryConnection)
            da.Fill(ds, "ApptEmail")
            If ds.ApptEmail.Rows.Count > 0 Then
                ' Only the first matching row is read. A null Email cannot be assigned to the
                ' String, so it falls into the Catch and leaves the empty string.
                sMsg = ds.ApptEmail.Rows(0).Item("Email")
            End If
        Catch ex As Exception
        End Try
        Return sMsg
    End Function
    ''' <summary>
    ''' Formats Now and someDate with two format strings from ResourceStrings, joins the results
    ''' with a space and parses that text back with CDate. The result therefore depends on those
    ''' formats and the current culture agreeing, and a text that CDate cannot parse throws to the
    ''' caller.
    ''' </summary>
    Public Function ComposeTodaySendTime(ByVal someDate As Date) As DateTime
        Dim myDate As DateTime = CDate(Format(Now, ResourceStrings.aced(24666)) & " " & Format(someDate, ResourceStrings.aced(19998)))
        Return myDate
    End Function
    ''' <summary>
    ''' True only when the composed time lies strictly between AppState.NextSync and Now. For
    ''' example, with NextSync at 09:00 and Now at 10:15 on the same day, 10:00 gives True, 08:30
    ''' gives False because it is not after NextSync, and 11:00 gives False because it has not
    ''' arrived yet.
    ''' </summary>
    Public Function IsSendTimeDue(ByVal emailsendtime As DateTime) As Boolean
        Dim returnV As Boolean = False
        If ComposeTodaySendTime(emailsendtime) < Now Then
            If ComposeTodaySendTime(emailsendtime) > AppState.NextSync Then
                returnV = True
            End If
        End If
        Return returnV
    End Function
    ''' <summary>
    ''' Reads DaysToSend from the first EmailRules row and falls back to 30 when the table is empty.
    ''' There is no Try block, so a failure to open the connection or to fill propagates to the
    ''' caller.
    ''' </summary>
    Public Function GetDaysToSend() As Integer
        Dim returnv As Integer = 30
        If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
        Dim ds As SolvaRexDataSet = New SolvaRexDataSet
        Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM EmailRules ", AppState.SecondaryConnection)
        da.Fill(ds, "EmailRules")
        If ds.EmailRules.Rows.Count > 0 Then
            Dim rule As SolvaRexDataSet.EmailRulesRow = ds.EmailRules.Rows(0)
            returnv = rule.DaysToSend
        End If
        Return returnv
    End Function
    ''' <summary>
    ''' Same query and the same fallback of 30 as GetDaysToSend, but returns the DaysToSend2 column.
    ''' </summary>
    Public Function GetDaysToSend2() As Integer
        Dim returnv As Integer = 30
        If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
        Dim ds As SolvaRexDataSet = New SolvaRexDataSet
        Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM EmailRules ", AppState.SecondaryConnection)
        da.Fill(ds, "EmailRules")
        If ds.EmailRules.Rows.Count > 0 Then
            Dim rule As SolvaRexDataSet.EmailRulesRow = ds.EmailRules.Rows(0)
            returnv = rule.DaysToSend2
        End If
        Return returnv
    End Function
    ''' <summary>
    ''' Checks up to four send times from the first EmailRules row in turn and stops at the first
    ''' one IsSendTimeDue accepts. EmpSendTime is always checked, and EmpSendTime1 to 3 only when
    ''' their AutoEmpSend flag is set. An empty EmailRules table makes Rows(0) throw, which the
    ''' Catch turns into False.
    ''' </summary>
    Public Function HasEmpSendDue() As Boolean
        Dim returnv As Boolean = False
        Try

            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As SolvaRexDataSet = New SolvaRexDataSet
            da = New OleDb.OleDbDataAdapter("SELECT * FROM EmailRules ", AppState.SecondaryConnection)
            da.Fill(ds, "EmailRules")

            Dim rule As SolvaRexDataSet.EmailRulesRow = ds.EmailRules.Rows(0)

            ' The log window is created and shown at most once and is kept in AppState.LogWindow
            ' for reuse. This runs before the time checks, so it happens whether or not a send
            ' turns out to be due.
            If AppState.IsExpanded AndAlso AppState.LogWindow Is Nothing Then
                AppState.LogWindow = New df.LogForm()
                AppState.LogWindow.Show()
            End If

            returnv = IsSendTimeDue(rule.EmpSendTime)
            ' A later slot is consulted only while every earlier slot has failed. For example, if
            ' EmpSendTime is not due, AutoEmpSend1 is off and EmpSendTime2 is enabled and due, the
            ' result is True and slot 3 is never evaluated.
            If returnv = False Then
                If rule.AutoEmpSend1 Then returnv = IsSendTimeDue(rule.EmpSendTime1)
            End If
            If returnv = False Then
                If rule.AutoEmpSend2 Then returnv = IsSendTimeDue(rule.EmpSendTime2)
            End If
            If returnv = False Then
                If rule.AutoEmpSend3 Then returnv = IsSendTimeDue(rule.EmpSendTime3)
            End If

        Catch ex As Exception

        End Try

        Return returnv
    End Function
#End Region
    ''' <summary>
    ''' Returns False when at least one PrePaySales row has the given Sextype, and True otherwise.
    ''' Because the default is True, a failed query also reports the type as not prepaid.
    ''' </summary>
    Public Function IsNotPrePaid(ByVal sextype As String) As Boolean
        Dim returnV As Boolean = True
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As SolvaRexDataSet = New SolvaRexDataSet
            da = New OleDb.OleDbDataAdapter("SELECT * FROM PrePaySales WHERE Sextype = ?", AppState.SecondaryConnection)
            ' OleDb parameters are positional: the name @Sextype is ignored and only the order of
            ' the ? marks counts. Nothing is sent as an empty string.
            da.SelectCommand.Parameters.AddWithValue("@Sextype", If(sextype, ""))
            da.Fill(ds, "PrePaySales")
            If ds.PrePaySales.Rows.Count > 0 Then returnV = False
        Catch ex As Exception
        End Try
        Return returnV
    End Function

    ''' <summary>
    ''' Returns the NickName for the Emp_ID. A missing employee, a null nickname or a failure all
    ''' return the literal "NICK", so callers cannot tell these cases apart from a stored nickname
    ''' with that text.
    ''' </summary>
    Public Function GetEmployeeName2(ByVal iEmpId As Integer) As String
        Dim returnv As String = "NICK"
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As SolvaRexDataSet = New SolvaRexDataSet
            da = New OleDb.OleDbDataAdapter("SELECT Emp_ID, NickName FROM Employee WHERE Emp_ID = " & iEmpId, AppState.SecondaryConnection)
            da.Fill(ds, "Employee")
            If ds.Employee.Rows.Count > 0 AndAlso Not ds.Employee.Rows(0).IsNull("NickName") Then
                returnv = ds.Employee.Rows(0).Item("NickName")
            End If
        Catch ex As Exception
        End Try
        Return returnv
    End Function
    ''' <summary>
    ''' Returns the EmpName of the EmpSchedule row on the given day that has the lowest iOrder, or
    ''' an empty string when there is none or on failure.
    ''' </summary>
    Public Function GetDailyValue(ByVal tdate As Date) As String

        Dim returnv As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim sqlstr As String
            sqlstr = "SELECT EmpName From EmpSchedule"
            ' The date is written as a literal between # signs, month first and without leading
            ' zeros, using the invariant culture, so the SQL text does not change with the
            ' machine's locale. Month 3 and day 5 become 3/5/ followed by the four-digit year.
            ' Only the date part of tdate is used.
            sqlstr = sqlstr & " WHERE [DateSched] = #" & tdate.ToString("M/d/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# ORDER BY iOrder"
            da = New OleDb.OleDbDataAdapter(sqlstr, AppState.SecondaryConnection)
            da.Fill(ds, "EmpSchedule")
            If ds.Tables("EmpSchedule").Rows.Count > 0 Then
                returnv = ds.Tables("EmpSchedule").Rows(0).Item("EmpName")
            End If

        Catch ex As Exception

        End Try

        Return returnv

    End Function
    ''' <summary>
    ''' Returns the Emp_ID of the first EmpSchedule row for the DayId and JobDesc, or 0 when nothing
    ''' matches or on failure. DayId is written into the SQL text, while JobDesc is passed through
    ''' the single ? parameter, with Nothing sent as an empty string.
    ''' </summary>
    Public Function GetEmpScheduleValue(ByVal iDayId As Integer, ByVal sJobDesc As String) As Integer
        Dim returnv As Integer = 0
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim ds As SolvaRexDataSet = New SolvaRexDataSet
            Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM EmpSchedule WHERE DayId = " & iDayId & " AND JobDesc = ?", AppState.SecondaryConnection)
            da.SelectCommand.Parameters.AddWithValue("@JobDesc", If(sJobDesc, ""))
            da.Fill(ds, "EmpSchedule")
            If ds.EmpSchedule.Rows.Count > 0 Then
                returnv = ds.EmpSchedule.Rows(0).Item("Emp_ID")
            End If
        Catch ex As Exception
        End Try
        Return returnv
    End Function
    ''' <summary>
    ''' Returns the Name of the first Facility row with this Fac_ID, or an empty string when none
    ''' exists or on failure.
    ''' </summary>
    Public Function GetFacilityName(ByVal iFacID As Integer) As String
        Dim returnv As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()

            Dim ds As SolvaRexDataSet = New SolvaRexDataSet
            Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM Facility WHERE Fac_ID = " & iFacID, AppState.SecondaryConnection)
            da.Fill(ds, "Facility")
            If ds.Facility.Rows.Count > 0 Then
                returnv = ds.Facility.Rows(0).Item("Name")
            End If
        Catch ex As Exception
        End Try
        Return returnv
    End Function
    ''' <summary>
    ''' Returns the first Client row for the id, taken from a data set that is local to this call.
    ''' Nothing is returned only when an exception occurs.
    ''' </summary>
    Public Function GetClient(ByVal iClientId As Integer) As SolvaRexDataSet.ClientRow
        Dim returnr As SolvaRexDataSet.ClientRow = Nothing
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim ds As SolvaRexDataSet = New SolvaRexDataSet
            Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM Client WHERE Client_ID = " & iClientId, AppState.SecondaryConnection)
            da.Fill(ds, "Client")
            If ds.Client.Rows.Count > 0 Then
                returnr = ds.Client.Rows(0)
            Else
                ' An unknown id gives a new row that was never added to the table, filled with the
                ' column defaults, so callers receive a row object instead of Nothing.
                returnr = ds.Client.NewClientRow
            End If

        Catch ex As Exception
        End Try
        Return returnr
    End Function

    ''' <summary>
    ''' Builds one text from the trimmed full name, the address, the city, state and zip, and the
    ''' area code and phone, joined by pieces of text from ResourceStrings. An unknown id or a
    ''' failure gives an empty string.
    ''' </summary>
    Public Function GetClientAddressLabel(ByVal iClientId As Integer) As String
        Dim returnv As String = ""
        Dim ds As SolvaRexDataSet
        Dim da As OleDb.OleDbDataAdapter
        Dim client As SolvaRexDataSet.ClientRow()
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            ds = New SolvaRexDataSet
            da = New OleDb.OleDbDataAdapter("SELECT * FROM Client WHERE Client_ID = " & iClientId, AppState.SecondaryConnection)
            da.Fill(ds, "Client")
            If ds.Client.Rows.Count > 0 Then
                ' Select with no filter returns every row in the table, here only the rows for
                ' this id, cast to the typed row array.
                client = CType(ds.Client.Select, SolvaRexDataSet.ClientRow())
                If client.Length = 0 Then Return returnv
                ' The nullable address and phone columns are blanked first so that the
                ' concatenation below reads them as empty text. Only this call's local row
                ' changes; no update is sent to the database.
                If client(0).IsPhone1Null Then client(0).Phone1 = ""
                If client(0).IsArea1Null Then client(0).Area1 = ""
                If client(0).IsAddressNull Then client(0).Address = ""
                If client(0).IsStateNull Then client(0).State = ""
                If client(0).IsCityNull Then client(0).City = ""
                If client(0).IsZipNull Then client(0).Zip = ""
                If client.Length > 0 Then
                    returnv = (client(0).Fname.Trim & " " & client(0).Lname.Trim).Trim & ResourceStrings.aced(16418) & client(0).Address
                    returnv = returnv & ResourceStrings.aced(16418) & client(0).City.Trim & ResourceStrings.aced(24690) & client(0).State & ResourceStrings.aced(115414) & client(0).Zip & ResourceStrings.aced(420834) & client(0).Area1 & ResourceStrings.aced(57468) & client(0).Phone1
                End If
            End If
        Catch ex As Exception
        End Try
        Return returnv
    End Function

    ''' <summary>
    ''' Returns the first and last name joined by a space, followed by the area code and phone when
    ''' includePhone is True, which is the default. Unlike GetClientAddressLabel, the names are not
    ''' trimmed and only Area1 and Phone1 are blanked when null. An unknown id or a failure gives an
    ''' empty string.
    ''' </summary>
    Public Function GetClientContact(ByVal iClientId As Integer, Optional ByVal includePhone As Boolean = True) As String
        Dim returnv As String = ""
        Dim ds As SolvaRexDataSet
        Dim da As OleDb.OleDbDataAdapter
        Dim client As SolvaRexDataSet.ClientRow()
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            ds = New SolvaRexDataSet
            da = New OleDb.OleDbDataAdapter("SELECT * FROM Client WHERE Client_ID = " & iClientId, AppState.SecondaryConnection)
            da.Fill(ds, "Client")
            If ds.Client.Rows.Count > 0 Then

                client = CType(ds.Client.Select, SolvaRexDataSet.ClientRow())
                If client.Length = 0 Then Return returnv
                If client(0).IsPhone1Null Then client(0).Phone1 = ""
                If client(0).IsArea1Null Then client(0).Area1 = ""
                If client.Length > 0 Then
                    If includePhone Then
                        returnv = client(0).Fname & " " & client(0).Lname & ResourceStrings.aced(57614) & client(0).Area1 & ResourceStrings.aced(57468) & client(0).Phone1
                    Else
                        returnv = client(0).Fname & " " & client(0).Lname
                    End If
                End If

            End If
        Catch ex As Exception
        End Try
        Return returnv
    End Function
    ''' <summary>
    ''' Fills the typed Vendor table from an inner join through VBProd to Brand, so a vendor appears
    ''' once per linked brand and vendors with no link are left out. Rows are sorted by vendor name
    ''' and then brand name. The table is returned even after a failure and may then be empty.
    ''' </summary>
    Public Function LoadVendors() As SolvaRexDataSet.VendorDataTable
        Dim ds As New SolvaRexDataSet
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim smsql As String = "SELECT Vendor.*,Brand.* from Vendor INNER JOIN VBProd ON Vendor.Vendor_ID = VBProd.BID INNER JOIN Brand ON Brand.Brand_ID = VBProd.Brand_ID ORDER BY Vendor.Name, Brand.Name"
            Dim da As New OleDb.OleDbDataAdapter(smsql, AppState.SecondaryConnection)
            da.Fill(ds, "Vendor")
        Catch ex As Exception

        End Try
        Return ds.Vendor
    End Function
    ''' <summary>
    ''' Loads every vendor once, with no join, ordered by Name, so unlike LoadVendors it includes
    ''' vendors that have no brand links.
    ''' </summary>
    Public Function LoadVendorsAlt() As SolvaRexDataSet.VendorDataTable
        Dim VendorsDs As New SolvaRexDataSet
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim smsql As String = "SELECT * FROM Vendor Order By Name"
            Dim da As New OleDb.OleDbDataAdapter(smsql, AppState.SecondaryConnection)
            da.Fill(VendorsDs, "Vendor")
        Catch ex As Exception
        End Try
        Return VendorsDs.Vendor
    End Function
    ''' <summary>
    ''' Builds its query from ResourceStrings pieces with the id and a formatted Now spliced in. It
    ''' returns True only when the named column of the first row is greater than 0; no rows or a
    ''' failure give False.
    ''' </summary>
    Public Function HasPositiveBalance2(ByVal iId As Integer) As Boolean
        Dim returnv As Boolean = False
        Dim ds As DataSet
        Dim da As OleDb.OleDbDataAdapter
        Dim sqlstr As String
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            sqlstr = ResourceStrings.aced(421264) & iId & ResourceStrings.aced(174840) & Format(Now, ResourceStrings.aced(421374)) & ResourceStrings.aced(421412)
            da = New OleDb.OleDbDataAdapter(sqlstr, AppState.SecondaryConnection)
            ds = New DataSet
            da.Fill(ds)
            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then returnv = ds.Tables(0).Rows(0).Item(ResourceStrings.aced(130760)) > 0
            End If
        Catch ex As Exception
        End Try

        Return returnv
    End Function
    ''' <summary>
    ''' Assembles the query the same way as HasPositiveBalance2, with a different leading piece, and
    ''' passes it to DatabaseHelper.FillPbDataSet. If anything throws, the new, empty
    ''' SolvaRexDataSet created at the start is returned.
    ''' </summary>
    Public Function LoadDailyData(ByVal iId As Integer) As SolvaRexDataSet
        Dim ds As New SolvaRexDataSet
        Dim sqlstr As String
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            sqlstr = ResourceStrings.aced(421422) & iId & ResourceStrings.aced(174840) & Format(Now, ResourceStrings.aced(421374)) & ResourceStrings.aced(421412)
            ds = DatabaseHelper.FillPbDataSet(sqlstr, ResourceStrings.aced(177178))
        Catch ex As Exception
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Runs a fixed query from ResourceStrings and formats one column of its first row with a
    ''' format string from ResourceStrings. If the result table has no rows, Rows(0) throws and the
    ''' function returns an empty string.
    ''' </summary>
    Public Function GetFormattedValue() As String
        Dim returnv As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim ds As DataSet
            Dim da As OleDb.OleDbDataAdapter
            Dim sqlstr As String = ResourceStrings.aced(421504)
            da = New OleDb.OleDbDataAdapter(sqlstr, AppState.SecondaryConnection)
            ds = New DataSet
            da.Fill(ds)
            If ds.Tables.Count > 0 Then
                returnv = Format(ds.Tables(0).Rows(0).Item(ResourceStrings.aced(365738)), ResourceStrings.aced(1816))
            End If
        Catch ex As Exception
        End Try
        Return returnv
    End Function
    ''' <summary>
    ''' Returns False when any row read from Txn3 for the given Retail_ID differs from index, and
    ''' True otherwise, including when no rows come back or the query fails.
    ''' </summary>
    Public Function AllRetailIdsMatch(ByVal Retail_ID As String, ByVal index As Integer) As Boolean
        Dim CanIt As Boolean = True
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim da As OleDb.OleDbDataAdapter
            Dim smsql As String
            smsql = "SELECT * FROM Txn3 WHERE Retail_ID = ?"
            Dim ds As New SolvaRexDataSet
            da = New OleDb.OleDbDataAdapter(smsql, AppState.SecondaryConnection)
            da.SelectCommand.Parameters.AddWithValue("@Retail_ID", If(Retail_ID, ""))
            da.Fill(ds, "Retail")
            If ds.Retail.Rows.Count > 0 Then
                Dim rw As SolvaRexDataSet.RetailRow
                For Each rw In ds.Retail.Rows
                    ' The query already filters on Retail_ID, so every returned row carries that
                    ' same value. In effect this tests whether the given Retail_ID equals index
                    ' whenever matching rows exist.
                    If rw.Retail_ID <> index Then CanIt = False
                Next
            End If
        Catch ex As Exception
        End Try
        Return CanIt
    End Function

    ''' <summary>
    ''' Derives a surcharge from the service row. For example, SurchargePct 5 with SurChargeAmount
    ''' 200 gives 10, while SurchargePct 0 with Surcharge 1.5 and amount 3 gives 4.5. No matching
    ''' service or a failure gives 0.
    ''' </summary>
    Public Function CalculateSurcharge(ByVal Service_ID As Integer, ByVal amount As Integer, ByVal SurChargeAmount As Double) As Double
        Dim returnv As Double = 0.0
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim da As OleDb.OleDbDataAdapter
            Dim sqlstr As String
            sqlstr = "SELECT * FROM Service WHERE Service_ID = " & Service_ID
            Dim ds As New SolvaRexDataSet
            da = New OleDb.OleDbDataAdapter(sqlstr, AppState.SecondaryConnection)
            da.Fill(ds, "Service")
            For Each Row As SolvaRexDataSet.ServiceRow In ds.Service.Rows
                ' A positive percentage takes precedence over the flat per-unit Surcharge. If
                ' several rows matched, the result from the last row would be the one returned.
                If Row.SurchargePct > 0 Then
                    returnv = (SurChargeAmount * Convert.ToDouble(Row.SurchargePct) / 100)
                Else
                    returnv = (amount * Row.Surcharge)
                End If
            Next Row
        Catch ex As Exception
        End Try
        Return returnv
    End Function
    ''' <summary>
    ''' Returns the Cost of the first row of the whole Vendor table, converted with CDec. There is
    ''' no filter or ordering, so which vendor comes first is left to the database. An empty table,
    ''' a null Cost or a failure gives 0.
    ''' </summary>
    Public Function GetDecimalValue() As Decimal
        Dim returnV As Decimal = 0D
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim da As OleDb.OleDbDataAdapter
            Dim smsql As String
            smsql = "Select * From Vendor"
            Dim ds As New DataSet()
            da = New OleDb.OleDbDataAdapter(smsql, AppState.SecondaryConnection)
            da.Fill(ds)
            If ds.Tables.Count > 0 Then
                returnV = CDec(ds.Tables(0).Rows(0).Item("Cost"))
            End If
        Catch ex As Exception
        End Try
        Return returnV
    End Function
    ''' <summary>
    ''' Returns APIF_Prep_Fee from the PIPayments row with this Id. No row or a null fee makes
    ''' Rows(0) or CDec throw, and the Catch then leaves 0.
    ''' </summary>
    Public Function GetDecimalForId(ByVal piID As Integer) As Decimal
        Dim returnV As Decimal = 0
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim da As OleDb.OleDbDataAdapter
            Dim smsql As String = "Select * From PIPayments WHERE Id = " & piID
            Dim ds As New DataSet()
            da = New OleDb.OleDbDataAdapter(smsql, AppState.SecondaryConnection)
            da.Fill(ds)
            If ds.Tables.Count > 0 Then
                returnV = CDec(ds.Tables(0).Rows(0).Item("APIF_Prep_Fee"))
            End If
        Catch ex As Exception
        End Try
        Return returnV
    End Function
    ''' <summary>
    ''' Joins PIPayments to Employee on EmpCash and returns the nickname of the employee recorded
    ''' for the payment with this PIEId. A missing row, a null nickname or a failure gives an empty
    ''' string.
    ''' </summary>
    Public Function GetStringValue(ByVal PIEId As Integer) As String
        Dim returnv As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim ds As DataSet
            Dim da As OleDb.OleDbDataAdapter
            Dim smsql As String
            smsql = "Select Employee.NickName, PIPayments.IDate From PIPayments INNER JOIN Employee ON Employee.Emp_ID = PIPayments.EmpCash WHERE PIEId = " & PIEId
            da = New OleDb.OleDbDataAdapter(smsql, AppState.SecondaryConnection)
            ds = New DataSet()
            da.Fill(ds)
            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then
                    If Not ds.Tables(0).Rows(0).IsNull("NickName") Then returnv = ds.Tables(0).Rows(0).Item("NickName")
                End If
            End If
        Catch ex As Exception
        End Try
        Return returnv
    End Function
    ''' <summary>
    ''' Sets duration on the Service rows chosen by a filter from ResourceStrings, making one
    ''' GetServiceDuration query per row. The caller sees the change through the rows themselves,
    ''' because the data set is never reassigned here.
    ''' </summary>
    Public Sub AssignServiceDurations(ByRef ds As SolvaRexDataSet)
        Dim svc As SolvaRexDataSet.ServiceRow
        Dim services As SolvaRexDataSet.ServiceRow() = CType(ds.Service.Select(ResourceStrings.aced(422234)), SolvaRexDataSet.ServiceRow())
        For Each svc In services
            svc.duration = GetServiceDuration(svc.Service_ID)
        Next
    End Sub
    ''' <summary>
    ''' Returns the named column of the first row of a query built from a ResourceStrings prefix and
    ''' the service id. A missing row or a null value gives 0, the same result as a stored zero.
    ''' </summary>
    Public Function GetServiceDuration(ByVal iServiceId As Integer) As Integer
        Dim returnv As Integer = 0
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As New DataSet()
            da = New OleDb.OleDbDataAdapter(ResourceStrings.aced(422256) & iServiceId, AppState.SecondaryConnection)
            da.Fill(ds)
            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then
                    If Not ds.Tables(0).Rows(0).IsNull(ResourceStrings.aced(422430)) Then returnv = CInt(ds.Tables(0).Rows(0).Item(ResourceStrings.aced(422430)))
                End If
            End If
        Catch ex As Exception
        End Try
        Return returnv
    End Function
    ''' <summary>
    ''' Returns the service Description and, when iPartId is not 0, appends a ResourceStrings piece
    ''' and one column of the first package part row. A part that is not found leaves only the
    ''' description, and an unknown service gives an empty string.
    ''' </summary>
    Public Function GetServiceDescription(ByVal iServiceId As Integer, ByVal iPartId As Integer) As String
        Dim returnv As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As SolvaRexDataSet = New SolvaRexDataSet
            da = New OleDb.OleDbDataAdapter(ResourceStrings.aced(422438) & iServiceId, AppState.SecondaryConnection)
            da.Fill(ds, ResourceStrings.aced(17904))
            If ds.Service.Rows.Count > 0 Then
                Dim services As SolvaRexDataSet.ServiceRow() = CType(ds.Service.Select, SolvaRexDataSet.ServiceRow())
                If services.Length = 0 Then Return returnv
                If services.Length > 0 Then returnv = services(0).Description
                ' The part query fills a second table in the same local data set, so the service
                ' description already read is kept.
                If iPartId <> 0 Then
                    da = New OleDb.OleDbDataAdapter(ResourceStrings.aced(422520) & iPartId, AppState.SecondaryConnection)
                    da.Fill(ds, ResourceStrings.aced(422618))
                    Dim parts As SolvaRexDataSet.PackagePartRow() = CType(ds.PackagePart.Select, SolvaRexDataSet.PackagePartRow())
                    If parts.Length > 0 Then returnv = returnv & ResourceStrings.aced(16418) & parts(0).Item(ResourceStrings.aced(422644))
                End If
            End If
        Catch ex As Exception
        End Try
        Return returnv
    End Function
    ''' <summary>
    ''' Color.FromArgb reads the integer as packed alpha, red, green and blue bytes, so a stored 0
    ''' gives fully transparent black rather than Blue. Blue is kept only when the lookup throws.
    ''' </summary>
    Public Function ToColor(ByVal iId As Integer) As Color
        Dim returnv As Color = Color.Blue
        Try
            returnv = Color.FromArgb(GetServiceValue(iId))
        Catch ex As Exception
        End Try
        Return returnv
    End Function
    ''' <summary>
    ''' Only a call with 0 reloads _cachedData through DatabaseHelper.FillPbDataSet. Any other id is
    ''' looked up in the rows cached by the last such call, and it counts as absent when the filter
    ''' built from a ResourceStrings prefix plus the id selects no rows.
    ''' </summary>
    Public Function IsTxnAbsent(ByVal iTxnId As Integer) As Boolean
        If iTxnId = 0 Then _cachedData = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(422670), ResourceStrings.aced(190528))
        Dim returnv As Boolean = False
        Dim txns As SolvaRexDataSet.TransactionsRow() = CType(_cachedData.Transactions.Select(ResourceStrings.aced(141000) & iTxnId), SolvaRexDataSet.TransactionsRow())
        returnv = txns.Length = 0
        Return returnv
    End Function
    ''' <summary>
    ''' Maps 1 to 6 to their labels. 0 and any number outside 0 to 6 give an empty string.
    ''' </summary>
    Public Function GetStatusLabel(ByVal iGroup As Integer) As String
        Dim sLabel As String = ""
        Select Case iGroup
            Case Is = 0
                sLabel = ""
            Case Is = 1
                sLabel = "GOLD"
            Case Is = 2
                sLabel = "AQUA"
            Case Is = 3
                sLabel = "RED"
            Case Is = 4
                sLabel = "Flea"
            Case Is = 5
                sLabel = "Red Fleas"
            Case Is = 6
                ' The label for 6 is produced only while AppState.ShowHeaders is set; otherwise 6
                ' also gives an empty string.
                If AppState.ShowHeaders Then sLabel = "Fleas Gone"
        End Select
        Return sLabel
    End Function
    ''' <summary>
    ''' Checks run in order and a later match overrides an earlier one, so "Red Fleas" ends as 5
    ''' even if it also matched "Flea". Only 1 to 6 are recognised, and any other text gives 0.
    ''' A Nothing label throws at Length.
    ''' </summary>
    Public Function GetStatusCode(ByVal sLabel As String) As Integer
        Dim iGroup As Integer = 0
        If sLabel.Length > 0 Then
            ' InStr is called without a compare argument, so it follows the Option Compare setting
            ' in force, and that setting decides whether a lower-case label matches these
            ' upper-case tokens.
            If InStr(sLabel, "GOLD") > 0 Then iGroup = 1
            If InStr(sLabel, "AQUA") > 0 Then iGroup = 2
            If InStr(sLabel, "RED") > 0 Then iGroup = 3
            If InStr(sLabel, "Flea") > 0 Then iGroup = 4
            If InStr(sLabel, "Red Fleas") > 0 Then iGroup = 5
            If InStr(sLabel, "Fleas Gone") > 0 Then iGroup = 6
        End If
        Return iGroup
    End Function
End Module
End Namespace
