' Builds SQL text for calendar, product-class, product and inventory lookups, and syncs
' appointment and account data with the sync service through AppState.ReportEngine. It also holds
' small helpers for cash-drawer and raw printer output, switching the Windows default printer,
' closing forms, splitting file paths and removing old installer files. Most routines read their
' settings from shared AppState fields rather than from parameters. SaveCurrentPrinter must run
' before RestoreSavedPrinter, because the restore compares against the printer name the save kept
' in _lastMessage.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Xml
Imports System.Web.HttpUtility
Imports Session
Imports ServiceSync
Imports DataAccess
Imports App.Printing
Imports SolvaRex

Namespace Utilities
Partial Module AppointmentUtilities

    ''' <summary>
    ''' Filters only on the month number with day 1, so any date in March gives "cal_month = 3" and
    ''' first-of-month rows from every year match.
    ''' </summary>
    Function BuildMonthHeader(headerDate As Date) As String
        Dim currentMonth As Integer = Month(headerDate)
        Dim sql As String
        Dim nextMonth As Integer = Month(headerDate.AddMonths(1))

        sql = "select cal_id,cal_day,cal_month,cal_year from sl_cal (nolock) where cal_day = 01 "
        sql = sql & "and cal_month = " & currentMonth
        Return sql
    End Function

    Function BuildDateRangeText(rangeDate As Date) As String
        Dim sql As String
        ' The date is written as dd-MMM-yy under the current culture, so 5 March 2024 becomes
        ' '05-Mar-24'. The query returns classes with a calendar entry on that date plus classes
        ' that have no calendar entry at all.
        sql = "select class_id,class_name from PRODUCT_CLASSES (nolock) where (Class_ID in (select ENT_ID from ent_calendar where CAL_ID in (select cal_id from cal_detail (nolock) where cal_date = '" + Format(rangeDate, "dd-MMM-yy") + "')))"
        sql = sql + " or Class_ID NOT in (select ENT_ID from ENT_CALENDAR) order by class_name"
        Return sql
    End Function

    ''' <summary>
    ''' Starts with products scheduled on selectedDate. A non-empty classId adds a clause naming
    ''' that class and the weekday name of the date, such as 'Monday'. The flags are appended as
    ''' text: includeUnscheduled as "0" or "-1", includeAll as "True" or "False". productId is
    ''' appended last.
    ''' </summary>
    Function BuildFilterClause(productId As Integer, selectedDate As Date, Optional classId As String = "", Optional includeUnscheduled As Boolean = False, Optional includeAll As Boolean = False) As String
        Dim sql As String
        sql = "select product_id,Product_Name from Products (nolock) where (product_id in (select ent_id from ent_calendar where cal_id in (select cal_id from cal_detail (nolock) where cal_date = '" + Format$(selectedDate, "dd-MMM-yy") + "'))"
        Dim unscheduledFlag As Integer = 0
        If includeUnscheduled Then unscheduledFlag = -1
        If classId.Length > 0 Then
            sql = sql + " or PRODUCT_ID not in (select ENT_ID from ENT_CALENDAR)" + CStr(unscheduledFlag) + ")" + CStr(includeAll) + " and CLASS_ID=" + classId + " and Class_ID in (select class_id from Product_classes (nolock) where Class_name='" + Format$(selectedDate, "dddd") + "'))"
        End If
        sql = sql + " or Class_ID in (select Class_ID from PRODUCT_CLASSES (nolock) where class_id not in (select Ent_ID from ENT_CALENDAR))" + CStr(productId)
        Return sql
    End Function

    ''' <summary>
    ''' Returns inventory log rows for one product at one location dated on or before logDate. The
    ''' query text is identical to BuildTimeSlotTag's.
    ''' </summary>
    Function BuildTimeSlotText(productId As Integer, locationId As Integer, logDate As Date) As String
        Dim sql As String
        sql = "Select Product_ID,Inv_Qty from INV_LOGS (nolock) where Product_ID="
        sql = sql + "" + CStr(productId) + " and Location_ID=" + CStr(locationId) + " and log_date<='" + Format$(logDate, "dd-MMM-yy") + "'"
        Return sql
    End Function

    ''' <summary>
    ''' Runs two separate updates that clear brand and then Report_Brand for the user, limited to
    ''' rows with Update_Type 'X'. The return value is set to False and never changed.
    ''' </summary>
    Function WriteLogEntries(userId As Integer) As Boolean
        WriteLogEntries = False
        Dim sql As String

        sql = "Update system_users set brand=NULL where user_id=" + CStr(userId) + " and Update_Type='X'"
        DatabaseHelper.TryExecuteCommand(sql)
        sql = "Update system_users set Report_Brand=NULL where user_id=" + CStr(userId) + " and Update_Type='X'"
        DatabaseHelper.TryExecuteCommand(sql)

    End Function

    ''' <summary>
    ''' Builds the same inventory log query as BuildTimeSlotText.
    ''' </summary>
    Function BuildTimeSlotTag(productId As Integer, locationId As Integer, logDate As Date) As String
        Dim sql As String
        sql = "Select Product_ID,Inv_Qty from INV_LOGS (nolock) where Product_ID="
        sql = sql + "" + CStr(productId) + " and Location_ID=" + CStr(locationId) + " and log_date<='" + Format$(logDate, "dd-MMM-yy") + "'"
        Return sql
    End Function

    ''' <summary>
    ''' Adds single quotes around a bare value: abc becomes 'abc'. A value whose only quote is its
    ''' first character gets a closing quote, so 'abc becomes 'abc'. abc' has a quote that is not at
    ''' position 1, so it comes back unchanged.
    ''' </summary>
    Function EnsureWildcards(value As String) As String
        If InStr(value, "'") = 0 Then value = "'" + value
        If InStrRev(value, "'") = 1 Then value = value + "'"
        EnsureWildcards = value
    End Function

    ''' <summary>
    ''' Trims, pads with spaces up to width, then cuts to width. With width 4, "ab" gives "ab  " and
    ''' "abcdef" gives "abcd". Width 0 returns an empty string, and a negative width makes Substring
    ''' throw.
    ''' </summary>
    Function PadOrTruncate(value As String, width As Integer) As String
        value = Trim(value)
        Do While Len(value) < width
            value = value + Chr(32)
        Loop
        If Len(value) > width Then value = value.Substring(0, width)
        PadOrTruncate = value
    End Function

    ''' <summary>
    ''' Parses the inline XSD through an XmlDocument and an XmlNodeReader into an empty DataSet that
    ''' holds the InetAppts table definition. ImportAppointmentsFromServer merges the server's
    ''' pending_appts table into it and then reads that table by name.
    ''' </summary>
    Private Function LoadSchemaDataSet() As DataSet
        Dim result As DataSet
        Dim schemaDocument As XmlDocument
        Dim schemaText As String = ""
        schemaText += "<?xml version='1.0' encoding='utf-8' ?>"
        schemaText += "<xs:schema id='CrmSchema' targetNamespace='http://www.tempuri.org/Schema1.xsd' xmlns:mstns='http://www.tempuri.org/Schema1.xsd' xmlns:xs='http://www.w3.org/2001/XMLSchema' attributeFormDefault='qualified' elementFormDefault='qualified' xmlns:od='urn:LuminiWorks'>"
        schemaText += "  <xs:element name='InetAppts' od:jetname='inetappt'>    <xs:complexType>      <xs:sequence minOccurs='0' maxOccurs='unbounded'>"
        schemaText += "        <xs:element name='APPT_ID' od:jetname='appt_id' type='xs:int' minOccurs='0' />        <xs:element name='CONFIRMED' od:jetname='confirmed' type='xs:int' minOccurs='0' />        <xs:element name='CustomerName' od:jetname='client_name' type='xs:string' minOccurs='0' />        <xs:element name='AppointmentDate' od:jetname='APPT_DATE' type='xs:string' minOccurs='0' />        <xs:element name='AppointmentTime' od:jetname='APPT_TIME' type='xs:string' minOccurs='0' />        <xs:element name='Service_ID' od:jetname='Service_ID' type='xs:int' minOccurs='0' />        <xs:element name='Service_Desc' od:jetname='Service_Desc' type='xs:string' minOccurs='0' />        <xs:element name='RTM' od:jetname='RTM' type='xs:boolean' minOccurs='0' />        <xs:element name='Client_ID' od:jetname='Client_ID' type='xs:int' minOccurs='0'/>"
        schemaText += "      </xs:sequence>    </xs:complexType>"
        schemaText += "  </xs:element></xs:schema>"
        schemaDocument = New XmlDocument()
        result = New DataSet()
        schemaDocument.LoadXml(schemaText)
        result.ReadXmlSchema(New XmlNodeReader(schemaDocument))
        Return result
    End Function

    ''' <summary>
    ''' Pulls pending appointments from the service and inserts the ones not yet held locally into
    ''' inetappt. Returns True only when the adapter reports at least one written row.
    ''' </summary>
    Function SyncAppointments() As Boolean
        Dim lastId As Integer = GetLatestIdentity()
        Dim appointments As New SolvaRexDataSet
        Dim updatedCount As Integer = 0
        AppState.ReportEngine = New SyncClient(AppState.Suffix, AppState.Signature, AppState.Greeting, AppState.Disclaimer)
        If Not AppState.ReportEngine.HasError Then
            ' Only rows not yet marked RTS are loaded, so the duplicate check below compares
            ' against that set alone. OleDbCommandBuilder needs a key column in this SELECT to
            ' generate the update and delete commands.
            Dim adapter As New OleDbDataAdapter("SELECT * FROM inetappt WHERE RTS = FALSE", AppState.SecondaryConnection)
            Dim builder As New OleDbCommandBuilder(adapter)
            ' Passing True makes the update parameters take their names from the column names.
            adapter.UpdateCommand = builder.GetUpdateCommand(True)
            adapter.InsertCommand = builder.GetInsertCommand
            adapter.DeleteCommand = builder.GetDeleteCommand
            adapter.Fill(appointments, "inetappt")

            Dim mergedData As New DataSet
            Dim serverData As New DataSet
            ' The request text is "lastId|Summary|Details", sent with an empty second argument.
            serverData = AppState.ReportEngine.LoadDataSet(CStr(lastId) + "|" + AppState.Summary + "|" + AppState.Details, "")
            If serverData.Tables.Contains("pending_appts") Then
                mergedData = New DataSet
                ' The table is renamed, and every later reference uses Internet_Appointments.
                serverData.Tables("pending_appts").TableName = "Internet_Appointments"
                If serverData.Tables("Internet_Appointments").Rows.Count > 0 Then
                    For Each serverRow As DataRow In serverData.Tables("Internet_Appointments").Rows
                        ' A server row is added only when no loaded row has the same appt_id.
                        Dim existingRows() As SolvaRexDataSet.inetapptRow = appointments.inetappt.Select(CStr("appt_id=" & serverRow("appt_id") & ""))
                        If existingRows.Length = 0 Then
                            Dim newRow As SolvaRexDataSet.inetapptRow
                            newRow = appointments.inetappt.NewRow
                            newRow("confirmed") = serverRow("confirmed")
                            newRow.APPT_ID = serverRow("appt_id")
                            newRow("client_name") = serverRow("client_name") & ""
                            newRow("APPT_DATE") = serverRow("APPT_DATE") & ""
                            ' APPT_DATE is assigned several times here; the value that finally
                            ' stays is the CDate conversion further down.
                            newRow("APPT_DATE") = Trim(serverRow("APPT_DATE") & "") + " " + Trim(serverRow("client_name") & "")
                            ' RTM arrives as text and is true only when it equals "True".
                            If Not serverRow.IsNull("RTM") Then newRow.rtm = (serverRow("RTM") = "True")
                            newRow("client_firstname") = serverRow("client_firstname") & ""
                            newRow("client_lastname") = serverRow("client_lastname") & ""
                            newRow("Client_Email") = serverRow("Client_Email") & ""
                            newRow("Client_Address") = serverRow("Client_Address") & ""
                            newRow("Client_City") = serverRow("Client_City") & ""
                            ' If emp_id is missing or cannot be assigned, the error is swallowed
                            ' and the row is still added without EMP_ID.
                            Try
                                If Not serverRow.IsNull("emp_id") Then newRow.EMP_ID = "" & serverRow("emp_id") & ""
                            Catch ex As Exception
                            End Try
                            newRow("client_state") = serverRow("client_state") & ""
                            newRow("APPT_DATE") = CDate(serverRow("APPT_DATE"))
                            Try
                                ' Joins the hour with the zero-padded minutes, so 14 and 5 give
                                ' "01/01/1900 14:05", formatted as "02:05 PM". On any conversion
                                ' error, APPT_TIME is left unset.
                                newRow.APPT_TIME = Format(CDate("01/01/1900 " + CStr(serverRow("APPT_TIME")) + ":" + Format(CInt(serverRow("APPT_TIME_MIN")), "00")), "hh:mm tt")
                            Catch exh As Exception
                            End Try
                            newRow.Service_ID = "" & serverRow("SERVICE_ID") & ""
                            newRow.Service_Desc = serverRow("Service_Desc") & ""
                            ' New rows stay unsent, so the "RTS = FALSE" query loads them again on
                            ' the next run.
                            newRow("RTS") = False
                            newRow.Client_ID = "" & serverRow("UPS_CLIENT_ID")
                            appointments.inetappt.Rows.Add(newRow)
                        End If
                    Next
                    ' The generated insert command writes the new rows. The table is then cleared
                    ' and refilled so the DataSet matches the database.
                    updatedCount = adapter.Update(appointments, "inetappt")
                    appointments.Clear()
                    adapter.Fill(appointments, "inetappt")
                End If
            End If
        End If
        If updatedCount > 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Returns True only when the last row processed has CloseApplication "True" and an
    ''' EncryptedKey equal to AppState.Salutation, ignoring case. Any exception is discarded, and
    ''' the function returns whatever value it held at that point.
    ''' </summary>
    Function ImportAppointmentsFromServer(Optional silent As Boolean = False) As Boolean
        ImportAppointmentsFromServer = False
        Try
            Dim encryptedKey As String = ""
            AppState.ReportEngine = New SyncClient(AppState.Suffix, AppState.Signature, AppState.Greeting, AppState.Disclaimer)
            ' Returns False without contacting the service when Details is empty.
            If AppState.Details.Length = 0 Or AppState.Details.Length = 0 Then Return False
            Dim version As String = ""
            Dim clientId As String = ""
            If Not AppState.ReportEngine.HasError Then
                Dim schemaData As DataSet
                Dim messageRow As DataRow
                schemaData = New DataSet
                Dim serverData As DataSet = New DataSet
                ' Sends "Summary|Details" with mode "B".
                serverData = AppState.ReportEngine.LoadDataSet(AppState.Summary + "|" + AppState.Details, "B")
                If serverData.Tables.Contains("pending_appts") Then
                    schemaData = LoadSchemaDataSet()
                    schemaData.Merge(serverData.Tables("pending_appts"))
                    If schemaData.Tables("pending_appts").Rows.Count > 0 Then
                        For Each messageRow In schemaData.Tables("pending_appts").Rows
                            ' The result is reassigned for each row, so only the last row decides
                            ' the outcome.
                            ImportAppointmentsFromServer = messageRow("CloseApplication") = "True"
                            encryptedKey = messageRow("EncryptedKey") & ""
                            version = messageRow("Versions") & ""
                            ' Keeps only the text before the first bar, so "3.2|3.1" becomes
                            ' "3.2".
                            If InStr(version, "|") > 0 Then
                                Dim versionParts() As String = version.Split("|"c)
                                version = versionParts(0)
                            End If
                            clientId = messageRow("CLIENT_ID") & ""
                            If schemaData.Tables("pending_appts").Columns.Contains("Char1") Then
                                AppState.CompanyName = messageRow("Char1") & ""
                                If AppState.CompanyName.Trim.Length = 0 Then AppState.CompanyName = AppState.ProductName
                            End If

                            If schemaData.Tables("pending_appts").Columns.Contains("jkg") Then
                                AppState.Email = messageRow("jkg") & ""
                                ' IsSynced follows whether jkg has any text, while IsQueued only
                                ' ever turns on here and never goes back to False.
                                AppState.IsSynced = AppState.Email.Length > 0
                                AppState.IsQueued = AppState.IsQueued Or AppState.IsSynced
                            End If

                            If schemaData.Tables("pending_appts").Columns.Contains("Bit1") Then AppState.IsLoggedIn = messageRow("Bit1") & "" = "True"
                            ' A null Int2 makes CInt("") throw, which ends the loop through the
                            ' outer Catch.
                            If schemaData.Tables("pending_appts").Columns.Contains("Int2") Then AppState.Rows = CInt("" & messageRow("Int2"))
                            ' EnableAudit overrides the server value with 2000.
                            If AppState.EnableAudit Then AppState.Rows = 2000
                            If schemaData.Tables("pending_appts").Columns.Contains("Int2") Then
                                AppState.RowLimit = CInt("" & messageRow("Int2"))
                                ' Reports are allowed only for a positive limit, so zero or a
                                ' negative limit turns them off.
                                If AppState.RowLimit > 0 Then AppState.AllowReports = True Else AppState.AllowReports = False
                            End If

                            If ImportAppointmentsFromServer Then
                                If encryptedKey.Length > 0 Then
                                    ' The message appears only when the close flag is set, a key
                                    ' was sent, that key differs from Salutation, and silent is
                                    ' False.
                                    If Not AppState.Salutation.ToUpper = encryptedKey.ToUpper Then
                                        If Not silent Then
                                            MsgBox("New JKA version match key. Automatic version upgrade.")
                                        End If
                                    End If
                                End If
                            End If
                            ImportAppointmentsFromServer = ImportAppointmentsFromServer And AppState.Salutation.ToUpper = encryptedKey.ToUpper
                        Next
                        ' When EnableSync is on, nothing further happens. Otherwise a
                        ' "BU|clientId|encoded Prefix|yyyyMMddHHmm" request is sent when the
                        ' server gave no version or a version equal to Prefix.
                        If ImportAppointmentsFromServer Then
                            If AppState.EnableSync Then

                            Else
                                If version.Length = 0 Then
                                    AppState.ReportEngine.LoadDataSet("BU|" + clientId + "|" + UrlEncode(AppState.Prefix) + "|" + Format(Now, "yyyyMMddHHmm"), "")
                                Else
                                    ' A version that differs from Prefix turns the result to False
                                    ' and, unless silent, shows a message.
                                    If Not AppState.Prefix = version Then
                                        If Not silent Then MsgBox("Version Expired" + " Please Update.")
                                        ImportAppointmentsFromServer = False
                                    Else
                                        AppState.ReportEngine.LoadDataSet("BU|" + clientId + "|" + UrlEncode(AppState.Prefix) + "|" + Format(Now, "yyyyMMddHHmm"), "")
                                    End If
                                End If
                            End If

                        End If

                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Function

    Sub SendSerialData()
        ' Does nothing unless IsRegex is set. Otherwise it opens ComPort at 9600 baud, writes the
        ' Region text and closes the port. Any error is shown in a message box.
        If Not AppState.IsRegex Then Exit Sub
        Try
            Dim drawerPort As IO.Ports.SerialPort = New IO.Ports.SerialPort(AppState.ComPort, 9600)
            drawerPort.Open()
            drawerPort.Write(AppState.Region)
            drawerPort.Close()
        Catch ex As Exception
            MsgBox("Drawer Serial Port Error - " + ex.Message)
        End Try
    End Sub

    Sub SendDefaultMessage()
        Try
            ' Sends the fixed ">I" text to the printer named in AppState.Notes, and ignores any
            ' error.
            Dim command As String = ">I"
            RawPrinter.PrintString(AppState.Notes, command)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Queries WMI for printer names and calls SetDefaultPrinter on each printer whose name equals
    ''' printerName, passing methodArgs(0), which is Nothing. A name that matches no printer changes
    ''' nothing.
    ''' </summary>
    Public Sub InvokePrinterMethod(printerName As String)
        Dim printer As System.Management.ManagementObject
        Dim printers As System.Management.ManagementObjectCollection
        Dim searcher As System.Management.ManagementObjectSearcher
        Dim methodArgs As Object()
        searcher = New System.Management.ManagementObjectSearcher("Select Name From Win32_Printer")
        methodArgs = New Object(1) {}
        printers = searcher.Get()
        For Each printer In printers
            If printer.GetPropertyValue("Name") = printerName Then
                printer.InvokeMethod("SetDefaultPrinter", methodArgs(0))
            End If
        Next
    End Sub

    Public Sub SaveCurrentPrinter()
        Dim settings As New PrinterSettings
        ' A new PrinterSettings starts on the current default printer, so this records that
        ' default before Notes replaces it.
        _lastMessage = settings.PrinterName
        InvokePrinterMethod(AppState.Notes)
    End Sub

    Public Sub RestoreSavedPrinter()
        Dim settings As New PrinterSettings
        Try
            ' The printer is switched back only if the current default differs from the saved
            ' name. Any error is shown in a message box.
            If Not (_lastMessage = settings.PrinterName) Then
                InvokePrinterMethod(_lastMessage)
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "SetDefaultPrinter", System.Windows.Forms.MessageBoxButtons.OK)

        Finally
            settings = Nothing
        End Try
    End Sub

    Sub SendCharCodes()
        Dim command As String
        Dim code As String
        Dim codes() As String
        Dim lastError As Exception
        Try
            If AppState.UseFixedWidth Then
                ' Region is read as comma-separated character codes, so "65,66,x" becomes "AB"
                ' because non-numeric entries are skipped. The text is sent only when
                ' UseFixedWidth is set, and errors are kept in lastError only.
                codes = Split(AppState.Region, ",")
                command = ""
                For Each code In codes
                    If IsNumeric(code) Then command = command + Chr(CInt(code))
                Next
                RawPrinter.PrintString(AppState.Notes, command)
            End If
        Catch ex As Exception
            lastError = ex
        End Try
    End Sub

    ''' <summary>
    ''' dayOfWeek must be 0 (Sunday) to 6 (Saturday), since no other value ever matches. A start
    ''' date already on that day is returned unchanged.
    ''' </summary>
    Function NextDayOfWeek(startDate As Date, dayOfWeek As Integer) As Date
        NextDayOfWeek = startDate
        Do Until NextDayOfWeek.DayOfWeek = dayOfWeek
            NextDayOfWeek = NextDayOfWeek.AddDays(1)
        Loop
    End Function

    ''' <summary>
    ''' Puts doubled single quotes around every character of the trimmed value: "ab" gives
    ''' "''a''b''" and an empty value gives "''".
    ''' </summary>
    Function SpaceOutCharacters(value As String) As String
        Dim index As Integer
        Dim result As String = "''"
        value = value.Trim()
        For index = 0 To value.Length - 1
            result += "" + value.Substring(index, 1) + "''"
        Next
        Return result
    End Function

    Function ToDaysOfWeek(dayIndex As Integer) As ComponentGo.Calendars.DaysOfWeek
        ToDaysOfWeek = ComponentGo.Calendars.DaysOfWeek.Sunday
        ' 0 to 6 map to Sunday through Saturday; any other index keeps the Sunday default.
        Select Case dayIndex
            Case 0
                ToDaysOfWeek = ComponentGo.Calendars.DaysOfWeek.Sunday
                Exit Select
            Case 1
                ToDaysOfWeek = ComponentGo.Calendars.DaysOfWeek.Monday
                Exit Select
            Case 2
                ToDaysOfWeek = ComponentGo.Calendars.DaysOfWeek.Tuesday
                Exit Select
            Case 3
                ToDaysOfWeek = ComponentGo.Calendars.DaysOfWeek.Wednesday
                Exit Select
            Case 4
                ToDaysOfWeek = ComponentGo.Calendars.DaysOfWeek.Thursday
                Exit Select
            Case 5
                ToDaysOfWeek = ComponentGo.Calendars.DaysOfWeek.Friday
                Exit Select
            Case 6
                ToDaysOfWeek = ComponentGo.Calendars.DaysOfWeek.Saturday
                Exit Select
        End Select
        Return ToDaysOfWeek
    End Function

    Function FindOpenForm(formName As String) As Form
        Dim openForm As Form
        For Each openForm In Application.OpenForms
            ' Compares names ignoring case and returns the first match, or Nothing.
            If openForm.Name.ToUpper = formName.ToUpper Then
                Return openForm
            End If
        Next
        Return Nothing

    End Function

    Sub CloseFormByName(target As Form)
        Dim openForm As Form
        If Not (target Is Nothing) Then
            For Each openForm In Application.OpenForms
                ' Compares names with case. The loop stops after one Close because closing a form
                ' changes Application.OpenForms while it is being enumerated.
                If openForm.Name = target.Name Then
                    openForm.Close()
                    Exit For
                End If
            Next
        End If
    End Sub

    Sub CloseOtherForms(keepForm As Form)
        Dim openForm As Form
        If Not (keepForm Is Nothing) Then
            For Each openForm In Application.OpenForms
                ' Only the first form that is not keepForm is closed; Exit For stops before the
                ' changed collection is enumerated again.
                If Not (openForm Is keepForm) Then
                    openForm.Close()
                    Exit For
                End If
            Next
        End If
    End Sub

    Function GetFileNameOnly(filePath As String) As String
        Dim index As Integer
        ' Walks back from the end, putting characters in front of the result until a slash or
        ' backslash, so "C:\a\b.exe" gives "b.exe". A path with no separator comes back whole, and
        ' one ending in a separator gives Nothing.
        For index = filePath.Length - 1 To 0 Step -1
            If filePath.Substring(index, 1) = "/" Or filePath.Substring(index, 1) = "\" Then Exit For
            GetFileNameOnly = filePath.Substring(index, 1) + GetFileNameOnly
        Next

    End Function

    Function GetDirectoryPath(filePath As String) As String
        Dim index As Integer
        ' If no separator is found, the loop leaves index at -1, so the result is an empty string.
        ' "C:\a\b.exe" gives "C:\a\".
        For index = filePath.Length - 1 To 0 Step -1
            If filePath.Substring(index, 1) = "/" Or filePath.Substring(index, 1) = "\" Then Exit For
        Next
        Return filePath.Substring(0, index + 1)

    End Function

    Private Function ParseFileDate(fileName As String) As Date

        ParseFileDate = Now
        Try
            ' Expects the name to start with year, month and day digits (4, 2 and 2). It rebuilds
            ' them as month/day/year for CDate under the current culture, and returns Now when
            ' parsing fails.
            ParseFileDate = CDate(fileName.Substring(4, 2) + "/" + fileName.Substring(6, 2) + "/" + fileName.Substring(0, 4))
        Catch ex As Exception
        End Try

    End Function

    Sub DeleteOldFiles()
        Dim installerFiles() As String
        Dim filePath As String
        ' The first three characters of each file name are dropped before the date is read. Files
        ' dated more than seven days back are deleted, while unreadable names parse as Now and are
        ' kept.
        installerFiles = Directory.GetFiles(GetDirectoryPath(Application.ExecutablePath), "ups??????*.exe")
        For Each filePath In installerFiles
            If DateTime.Compare(ParseFileDate(GetFileNameOnly(filePath).Substring(3)), Now.AddDays(-7)) < 0 Then Kill(filePath)
        Next

        DeleteStaleFiles()
    End Sub

    ' Brackets and wildcards typed in a search box are matched as themselves in a LIKE filter.
    Public Function EscapeLikeText(ByVal text As String) As String
        ' Each bracket, asterisk or percent sign is wrapped in brackets, so "50%" becomes "50[%]"
        ' and "a[b" becomes "a[[]b".
        Return System.Text.RegularExpressions.Regex.Replace(text, "[\[\]*%]", "[$0]")
    End Function

End Module
End Namespace
