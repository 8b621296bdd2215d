' Imports appointments from the first sheet of a spreadsheet into a scheduling import table, then
' turns them into client transactions. ImportWorkbook drives the flow: it loads the workbook, has
' do_excel_import turn each data row into an ImportAppt row, resolves client, employee and service
' IDs, and calls PostImportedAppointments to save the rows as transactions grouped by client. The
' Get*Id lookups read the shared SolvaRex tables, so LoadLookups or an employee reload must run
' first; when a name is missing they insert a database record and merge it back into that cache.
' The lastAreaCode and lastPhone fields carry the phone number normalized by FindClientByPhone
' into the client insert in GetClientId.
Imports DataAccess
Imports dj
Imports Session
Imports SolvaRex
Imports Utilities

Namespace ApptImport
Public Class AppointmentImportForm
    ''' <summary>
    ''' Set by GetClientId whenever it inserts a client; ImportWorkbook reads it to decide whether
    ''' client names need refreshing after posting.
    ''' </summary>
    Dim newClientAdded As Boolean = False
    ''' <summary>
    ''' Filled by FindClientByPhone and cleared at the start of each GetClientId call, so it only
    ''' holds the number from the current lookup.
    ''' </summary>
    Dim lastAreaCode As String = ""
    Dim lastPhone As String = ""
    Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Parses data rows (from row 3 on) into myImp.ImportAppt using fixed column positions; only
    ''' the price column is located by header text. Each row is wrapped in its own Try, so a bad row
    ''' shows a message and the loop moves on to the next.
    ''' </summary>
    Private Sub do_excel_import(ByVal myexcelSheet As C1.C1Excel.XLSheet)
        Dim rowcount As Integer
        Dim datatorowno As Integer
        Dim NewRow As SchedulingDataSet.ApptRow
        Dim ResultView As String
        Dim ResultStop As String
        Dim Duration As Integer
        Dim iTime As Integer
        Dim eventIdx As Integer
        Dim iEmp As Integer
        Dim iClient As Integer
        Dim iEmail As Integer
        Dim iPhone As Integer
        Dim EDIT_ROW As Integer
        Dim iType As Integer
        Dim iNotes As Integer
        Dim iRebook As Integer
        Dim iWebStat As Integer
        Dim ServPriceIdx As Integer
        Dim colIdx As Integer
        Dim wasproject As Boolean
        Dim wasservice As Boolean
        Dim cellText As String
        Dim myerror As System.Exception
        Dim res As System.Exception
        Try
            rowcount = 0
            Duration = 0
            ' Clears the import tables and reloads today's saved imports; GetApptStat later checks
            ' new rows against these.
            myImp.ImportAppt.Clear()
            myImp.SavedImports.Clear()
            myImp.Clear()
            myImp.Merge(AppointmentUtilities.GetImportsForDate(Now))
            ResultView = ""
            ResultStop = ""
            datatorowno = 0
            ' Fixed column layout: 0 date, 1 time range, 2 event, 3 employee, 4 code, 5 client, 6
            ' email, 7 phone, 9 type, 10 notes, 11 rebook date, 13 web status, 14 price by
            ' default.
            iTime = 1
            eventIdx = 2
            iEmp = 3
            iClient = 5
            iEmail = 6
            iPhone = 7
            EDIT_ROW = 8
            iType = 9
            iNotes = 10
            iRebook = 11
            iWebStat = 13
            ServPriceIdx = 14
            ' Row 2 is the header row; if any header cell reads PRICE (case-insensitive), that
            ' column replaces the default price column 14.
            If myexcelSheet.Rows.Count > 3 Then
                For colIdx = 0 To myexcelSheet.Columns.Count - 1
                    If myexcelSheet.GetCell(2, colIdx).Value.ToString.ToUpper = "PRICE" Then
                        ServPriceIdx = colIdx
                    End If

                Next
            End If

            ' Rows 0 to 2 are treated as title and header rows; data starts at row 3.
            For rowcount = 3 To myexcelSheet.Rows.Count - 1
                Try
                    ResultView = myexcelSheet.GetCell(rowcount, datatorowno).Value.ToString
                    ' CDate throws on a cell that is not a date, which sends the row to the Catch
                    ' and skips it.
                    ResultView = Format(CDate(ResultView), "yyyy-MM-dd")

                    If AppState.EnableAudit Then
                        ResultView = Format(Now, "yyyy-MM-dd")

                    End If
                    wasservice = False
                    cellText = myexcelSheet.GetCell(rowcount, eventIdx).Value.ToString.ToUpper.Trim
                    wasproject = False
                    ' InStr returns a position, so any nonzero match makes the Or expression true;
                    ' these are substring tests, so "OUT" also matches words such as "WORKOUT".
                    wasproject = cellText = "PROJECT" Or cellText = "BREAK" Or InStr(cellText, "RESERVED") Or InStr(cellText, "NEED") Or InStr(cellText, "OUT") Or InStr(cellText, "CLASS") Or InStr(cellText, "WAITING")

                    cellText = myexcelSheet.GetCell(rowcount, iType).Value.ToString.ToUpper.Trim
                    wasservice = cellText = "CLIENT"

                    ' Rows typed CLIENT, or whose event text marks a project or break, are not
                    ' imported as appointments; only CLIENT rows with a rebook cell run the two
                    ' commands below.
                    If wasservice = True Or wasproject = True Then

                        If wasservice = True Then


                            If Not myexcelSheet.GetCell(rowcount, iRebook) Is Nothing Then
                                Dim dtm1 As Date = CDate(myexcelSheet.GetCell(rowcount, iRebook).Value)
                                Dim sqlText As String = "<webadmin>" & dtm1 & "'"
                                DatabaseHelper.TryExecuteCommand(sqlText)
                                sqlText = "<mainservertask action=""cleanproject"">" & dtm1 & "'"
                                DatabaseHelper.TryExecuteCommand(sqlText)
                            End If

                        End If
                    Else
                        ' Every other row becomes a candidate appointment row; it is added to the
                        ' table only at the end, after the employee check.
                        NewRow = myImp.ImportAppt.NewImportApptRow

                        ' The time cell holds a start and end time: characters 0 to 7 give the
                        ' start and 11 to 18 the end. For "09:00:00 - 10:30:00" on a date, the
                        ' start is 09:00, the end is 10:30 and the duration is 90 minutes.
                        ResultView = Format(CDate(myexcelSheet.GetCell(rowcount, datatorowno).Value.ToString), "d") & " " & myexcelSheet.GetCell(rowcount, iTime).Value.ToString.Substring(0, 8)
                        ResultStop = Format(CDate(myexcelSheet.GetCell(rowcount, datatorowno).Value.ToString), "d") & " " & myexcelSheet.GetCell(rowcount, iTime).Value.ToString.Substring(11, 8)
                        NewRow.ApptDate = CDate(ResultView)

                        NewRow.duration = CInt(CDate(ResultStop).Subtract(CDate(ResultView)).TotalMinutes)

                        NewRow.EventText = CStr(myexcelSheet.GetCell(rowcount, eventIdx).Value)
                        NewRow.EventText = NewRow.EventText.Trim

                        NewRow.EmpName = CStr(myexcelSheet.GetCell(rowcount, iEmp).Value)

                        ' Booth renters are renamed ANYONE, and the check before AddImportApptRow
                        ' drops ANYONE rows, so their appointments are never imported.
                        If IsBoothRenter(NewRow.EmpName) Then
                            NewRow.EmpName = "ANYONE"
                        End If

                        If myexcelSheet.GetCell(rowcount, iClient) Is Nothing Then
                            NewRow.ClientName = ""
                        Else
                            NewRow.ClientName = CStr(myexcelSheet.GetCell(rowcount, iClient).Value)
                        End If


                        If myexcelSheet.GetCell(rowcount, iEmail) Is Nothing Then
                        Else
                            NewRow.Email = CStr(myexcelSheet.GetCell(rowcount, iEmail).Value)


                        End If
                        If myexcelSheet.GetCell(rowcount, iPhone) Is Nothing Then
                        Else
                            NewRow.Phone = CStr(myexcelSheet.GetCell(rowcount, iPhone).Value)
                            ' Dashes are removed so the phone becomes plain digits, which is the
                            ' form FindClientByPhone and UpdateClientPhone expect.
                            NewRow.Phone = NewRow.Phone.Replace("-", "")



                        End If

                        If myexcelSheet.GetCell(rowcount, ServPriceIdx) Is Nothing Then
                            NewRow.Price = CStr(0)
                        Else

                            NewRow.Price = CStr(myexcelSheet.GetCell(rowcount, ServPriceIdx).Value)

                        End If

                        If myexcelSheet.GetCell(rowcount, iWebStat) Is Nothing Then
                            NewRow.WebStat = ""

                        Else
                            NewRow.WebStat = CStr(myexcelSheet.GetCell(rowcount, iWebStat).Value)

                        End If
                        ' A blank web status defaults to MANUAL; this value is copied to the
                        ' transaction's WebStat when posting.
                        If NewRow.WebStat.Trim.Length = 0 Then
                            NewRow.WebStat = "MANUAL"

                        End If

                        ' RDate acts as the row's key against SavedImports in GetApptStat; without
                        ' a rebook date it is built from the column-4 code by DateFromCode.
                        If Not myexcelSheet.GetCell(rowcount, iRebook) Is Nothing Then
                            NewRow.RDate = CDate(myexcelSheet.GetCell(rowcount, iRebook).Value)
                        Else
                            NewRow.RDate = DateFromCode(CStr(myexcelSheet.GetCell(rowcount, 4).Value))
                        End If

                        If myexcelSheet.GetCell(rowcount, iNotes) Is Nothing Then
                            NewRow.notes = ""
                        Else
                            NewRow.notes = CStr(myexcelSheet.GetCell(rowcount, iNotes).Value)
                            ' Apostrophes are removed from notes.
                            NewRow.notes = NewRow.notes.Replace("'", "")


                        End If

                        ' Rows whose employee is "0" or ANYONE are discarded; all others are added
                        ' to ImportAppt.
                        If NewRow.EmpName.ToUpper = "0" Or NewRow.EmpName.ToUpper = "ANYONE" Then
                        Else
                            myImp.ImportAppt.AddImportApptRow(NewRow)


                        End If

                    End If

                Catch myerror
                    MsgBox("Invalid data in excel" & myerror.Message)

                End Try

            Next

        Catch res
            MsgBox("Row index in Appointment date properties should be 0,'column index in importedword' ,TimeValue(0, 8, 0) :" & res.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Builds a date from the character codes of the last four characters of s, weighted 1, 3, 5
    ''' and 7 and summed cumulatively. For "ABCD": D(68) plus C(67)*3 gives 269 days after the base
    ''' date; adding B(66)*5 gives 599 minutes; adding A(65)*7 gives 1054 seconds. Strings shorter
    ''' than four characters throw, which the caller's per-row Catch handles.
    ''' </summary>
    Private Function DateFromCode(ByVal s As String) As Date
        Dim tot As Integer
        Dim nTime As Date
        tot = 0
        tot = Asc(s.Substring(s.Length - 1, 1)) + (Asc(s.Substring(s.Length - 2, 1)) * 3)
        nTime = CDate("mar 3 1946").AddDays(tot)
        tot = tot + (Asc(s.Substring(s.Length - 3, 1)) * 5)

        nTime = nTime.AddMinutes(tot)

        tot = tot + (Asc(s.Substring(s.Length - 4, 1)) * 7)

        nTime = nTime.AddSeconds(tot)

        Return nTime

    End Function
    ''' <summary>
    ''' Loads the visible clients and all services into the SolvaRex cache, then the active
    ''' employees (excluding Emp_ID 0), giving the name lookups their data.
    ''' </summary>
    Private Sub LoadLookups()
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet("Select Client_ID, Client.Fname + ' ' + Client.Lname as FullName, Lname,Fname,HPhoneCountryCode,HPhone,Phone,Phone5,Email from Client where client.hide = 0 order by 3,4", "Client"))
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet("Select * from Service order by Service_Name", "Service"))

        Dim aRow As SolvaRexDataSet.ClientRow
        Dim aItmRow As SolvaRexDataSet.ServiceRow
        For Each aItmRow In SolvaRex.Service.Rows
            ' Defaults a missing service number to "0", so the Service_Number filter in
            ' NextServiceNumber skips "0" instead of hitting a null.
            If aItmRow.IsService_NumberNull Then aItmRow.Service_Number = "0"
            If AppState.IsFirstLaunch Then
                ' On first launch, taxable service costs are turned from tax-inclusive into net
                ' amounts; for example a cost of 110 at a 10% rate becomes 100.
                If aItmRow.Taxable Then aItmRow.cost = aItmRow.cost / (1 + (aItmRow.TaxRate / 100))
            End If
        Next

        For Each aRow In SolvaRex.Client.Rows
            If aRow.IsFnameNull Then aRow.Fname = ""
            If aRow.IsLnameNull Then aRow.Lname = ""
            ' FullName is rebuilt from the null-safe parts so that name matches in GetClientId
            ' compare against "Fname Lname".
            aRow.FullName = aRow.Fname & " " & aRow.Lname
        Next
        SolvaRex.Employee.Clear()
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet("Select Emp_ID, Name as FullName, LastName,FirstNAme from Employee  where emp_active <> 0 and EMP_ID <> 0 order by 3,4", "Employee"))
    End Sub
    ''' <summary>
    ''' Returns the saved ApptStat of the import whose LastExcelDate matches b, or 0 when there is
    ''' no match or the value is null; PostImportedAppointments posts only rows that get 0.
    ''' </summary>
    Private Function GetApptStat(ByVal b As Date) As Integer
        Dim ImpDate As SchedulingDataSet.SavedImportsRow()

        Dim ResultApptStat As Integer = 0
        ImpDate = myImp.SavedImports.Select("LastExcelDate='" & b & "'")
        If ImpDate.Length > 0 Then
            If Not ImpDate(0).IsNull("ApptStat") Then ResultApptStat = CInt(ImpDate(0).ApptStat)

        End If
        Return ResultApptStat
    End Function
    ''' <summary>
    ''' Reports whether a saved import exists with LastExcelDate equal to a.
    ''' </summary>
    Private Function IsImported(ByVal a As String) As Boolean
        Dim ImpDate As SchedulingDataSet.SavedImportsRow()

        Dim ResultApptStat As Boolean = False
        ImpDate = myImp.SavedImports.Select("LastExcelDate='" & a & "'")
        ResultApptStat = (ImpDate.Length > 0)


        Return ResultApptStat

    End Function
    ''' <summary>
    ''' Runs the whole import for a workbook path: parse, resolve IDs, post, send emails, then
    ''' refresh client names if a client was added.
    ''' </summary>
    Public Sub ImportWorkbook(ByVal ASheet As String)
        Dim rUniquePrg As SchedulingDataSet.ApptRow
        ' The employee reload includes BoothRenter, which IsBoothRenter reads while parsing; the
        ' employee query in LoadLookups does not select that column.
        SolvaRex.Employee.Clear()
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet("Select Emp_ID, Name as FullName, LastName,FirstNAme,BoothRenter from Employee  where emp_active <> 0 and EMP_ID <> 0 order by 3,4", "Employee"))
        Try
            myexcel.Load(ASheet)
        Catch ex As Exception
            MsgBox("No Spreadsheet to Load" & ex.Message)
        Finally
            ' Runs in Finally, so if myexcel still has sheets after a failed Load, the parse goes
            ' ahead with whatever sheet it holds.
            If myexcel.Sheets.Count > 0 Then
                do_excel_import(myexcel.Sheets(0))
            End If

        End Try

        If myImp.ImportAppt.Rows.Count > 0 Then
            ' Reloads clients and services after parsing so the ID lookups below see current data.
            LoadLookups()

        End If

        Try
            ' A single Try wraps the loop, so one failure (for example a Price that CDec cannot
            ' convert) stops ID resolution for all remaining rows, and they go on to posting
            ' unresolved.
            For Each rUniquePrg In myImp.ImportAppt.Rows
                rUniquePrg.Client_ID = GetClientId(rUniquePrg.ClientName, rUniquePrg.Phone, rUniquePrg.Email)
                ' A row with no client name gets 0 from GetClientId and is given the first
                ' client's ID instead.
                If rUniquePrg.ClientName = "" Then rUniquePrg.Client_ID = AppointmentUtilities.GetFirstClientId()

                rUniquePrg.Emp_ID = GetEmployeeId(rUniquePrg.EmpName)
                ' Event text is cut to 50 characters here, matching the limit GetServiceId applies
                ' to service names.
                If rUniquePrg.EventText.Length > 50 Then rUniquePrg.EventText = rUniquePrg.EventText.Substring(0, 50)

                rUniquePrg.Service_ID = GetServiceId(rUniquePrg.EventText)
                UpdateServicePrice(rUniquePrg.Service_ID, CDec(rUniquePrg.Price))

            Next

        Catch ex As Exception
            MsgBox("Invalid data in excel" & ex.Message)
        End Try


        Try
            PostImportedAppointments()
        Catch ex As Exception
            MsgBox("Imported appointments were not posted: " & ex.Message)
        End Try


        Try
            ' Emails for today and tomorrow are sent after posting; any error is ignored.
            AppointmentUtilities.SendAppointmentEmails(Today, Today.AddDays(1))

        Catch ex As Exception

        End Try


        Try
            If newClientAdded Then
                AppointmentUtilities.RefreshClientNames(False)

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick a workbook, starting from the default name excel.Xls, and imports it;
    ''' cancelling does nothing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim myDlg As System.Windows.Forms.OpenFileDialog
        myDlg = New System.Windows.Forms.OpenFileDialog

        myDlg.DefaultExt = "xls"


        myDlg.FileName = "excel.Xls"

        If myDlg.ShowDialog <> DialogResult.OK Then
            Exit Sub

        End If
        ImportWorkbook(myDlg.FileName)

    End Sub

    Private Sub AppointmentImportForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadLookups()
    End Sub
    ''' <summary>
    ''' Returns the lowest number from 1 to 999 that no cached service uses, as text; returns an
    ''' empty string if all are taken.
    ''' </summary>
    Private Function NextServiceNumber() As String
        Dim cnt As Integer
        Dim oValue As String
        oValue = ""
        For cnt = 1 To 999
            Dim aRow1 As SolvaRexDataSet.ServiceRow() = SolvaRex.Service.Select("Service_Number='" & Format(cnt, "0") & "'")
            If aRow1.Length = 0 Then
                oValue = Format(cnt, "0")
                Exit For
            End If
        Next
        Return oValue
    End Function
    ''' <summary>
    ''' Among employees whose EmpCode is null or '0', it takes the one with the highest Emp_ID. It
    ''' returns that code plus one when the code is numeric (so '0' gives "1"), an empty string when
    ''' it is not (including null), and "0" when no such employee exists.
    ''' </summary>
    Private Function NextEmpCode() As String
        Dim oValue As String
        oValue = "0"


        Dim aemps As SolvaRexDataSet.EmployeeRow() = SolvaRex.Employee.Select("EmpCode is NULL or EMpCode = '0'", "Emp_ID desc")

        If aemps.Length > 0 Then
            If IsNumeric(aemps(0)("EmpCode")) Then

                oValue = Format(CInt(aemps(0).EmpCode) + 1, "0")
            Else
                oValue = ""
            End If
        End If
        Return oValue

    End Function


    ''' <summary>
    ''' Sets a service's price only when the import has a nonzero price and the cached cost is null
    ''' or 0, so existing prices are never overwritten. It updates both the cache and the database
    ''' price0 column.
    ''' </summary>
    Private Sub UpdateServicePrice(ByVal NewServiceID As Integer, ByVal price As Decimal)
        If price = 0 Then Exit Sub


        Dim aRows As SolvaRexDataSet.ServiceRow() = SolvaRex.Service.Select("Service_ID=" & NewServiceID)

        If aRows.Length > 0 Then
            If aRows(0).IsCostNull Then aRows(0).cost = 0
            If aRows(0).cost = 0 Then
                aRows(0).cost = price
                DatabaseHelper.TryExecuteCommand("update service set price0 = " & price & " where Service_ID = " & NewServiceID)

            End If

        End If
    End Sub
    ''' <summary>
    ''' Finds a service by its uppercased name, first cut to 50 characters. If none exists, it
    ''' inserts one with price 0 and the next free service number, reloads it into the cache and
    ''' returns its ID, or 0 if the reload does not find it.
    ''' </summary>
    Private Function GetServiceId(ByVal NewServ As String) As Integer
        Dim oValue As Integer

        Dim digits As String()

        If Me.Name.Length = 0 Then Return 0
        If NewServ.Length > 50 Then NewServ = NewServ.Substring(0, 50)
        oValue = 0
        ' Quotes are doubled because the value is placed in a DataTable filter expression.
        Dim aRows As SolvaRexDataSet.ServiceRow() = SolvaRex.Service.Select("Service_Name='" & NewServ.Replace("'", "''").ToUpper & "'")

        If aRows.Length > 0 Then
            oValue = aRows(0).Service_ID
            Return oValue
        End If
        digits = New String(4) {}
        digits(0) = "insert into service (Service_Name,Service_Nickname,Price0,Service_Number,Voidtxn) values('"
        digits(1) = NewServ.Replace("'", "''").ToUpper
        digits(2) = "','',0,'"
        digits(3) = NextServiceNumber()
        digits(4) = "',0)"
        DatabaseHelper.TryExecuteCommand(String.Concat(digits))
        Dim olSession As New SolvaRexDataSet
        ' The reloaded row is merged into the shared cache so that later rows with the same event
        ' text find it without another insert.
        olSession.Merge(DatabaseHelper.FillPbDataSet("Select * from service where Service_Name='" & NewServ.Replace("'", "''") & "'", "Service"))
        SolvaRex.Merge(olSession.Service)
        aRows = SolvaRex.Service.Select("Service_Name='" & NewServ.Replace("'", "''").ToUpper & "'")

        If aRows.Length > 0 Then
            oValue = aRows(0).Service_ID
        End If

        Return oValue
    End Function
    ''' <summary>
    ''' Returns the BoothRenter flag of the cached employee whose FullName matches exactly; an empty
    ''' or unknown name gives False.
    ''' </summary>
    Private Function IsBoothRenter(ByVal aEmpName As String) As Boolean
        If aEmpName.Length = 0 Then Return False
        Dim oValue As Boolean = False
        Dim aRows2 As SolvaRexDataSet.EmployeeRow() = SolvaRex.Employee.Select("FullName='" & aEmpName.Replace("'", "''") & "'")

        If aRows2.Length > 0 Then
            oValue = aRows2(0).BoothRenter

        Else

            oValue = False
        End If
        Return oValue

    End Function
    ''' <summary>
    ''' Returns the Emp_ID for an exact FullName match. If there is none, it inserts an employee
    ''' using NextEmpCode, reloads active employees and calls itself again, so it relies on the
    ''' reload returning the new row under the same name. An empty name returns 0.
    ''' </summary>
    Private Function GetEmployeeId(ByVal aEmpName As String) As Integer
        Dim digits As String(),
            oValue As Integer
        If aEmpName.Length = 0 Then Return 0
        oValue = 0
        Dim aRows As SolvaRexDataSet.EmployeeRow() = SolvaRex.Employee.Select("FullName='" & aEmpName.Replace("'", "''") & "'")

        If aRows.Length > 0 Then
            oValue = aRows(0).Emp_ID
            Return oValue
        End If
        digits = New String(4) {}
        digits(0) = "insert into Employee (Name,LastName,EmpCode,Voidtxn) values('"
        digits(1) = aEmpName.Replace("'", "''")

        digits(2) = "','','"

        digits(3) = NextEmpCode()
        digits(4) = "',0)"
        DatabaseHelper.TryExecuteCommand(String.Concat(digits))
        ' The reload replaces the cached employee table with a query that lacks BoothRenter.
        SolvaRex.Employee.Clear()
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet("Select Emp_ID, Name as FullName, LastName,FirstNAme from Employee  where emp_active <> 0 and EMP_ID <> 0 order by 3,4", "Employee"))
        oValue = GetEmployeeId(aEmpName)

        Return oValue


    End Function
    ''' <summary>
    ''' Stores a phone number as area code plus "ddd-dddd" on an existing client. Numbers shorter
    ''' than 10 digits are ignored; longer ones drop the first character and keep 10, so
    ''' "15551234567" is stored as area code "555" with "123-4567". Database errors are ignored.
    ''' </summary>
    Private Sub UpdateClientPhone(ByVal clientId As Integer, ByVal phone As String)

        If clientId = 0 Then Exit Sub
        If phone.Length < 10 Then Exit Sub
        If phone.Length > 10 Then phone = phone.Substring(1, 10)
        Dim country As String = phone.Substring(0, 3)
        phone = phone.Substring(3, 3) & "-" & phone.Substring(6, 4)
        If country = "0" And phone = "000-0000" Then Exit Sub
        Try
            Dim digits As String()

            digits = New String(5) {}
            digits(0) = "update Client SET HPhoneCountryCode='"
            digits(1) = country.Replace("'", "''")
            digits(2) = "',HPhone='"
            digits(3) = phone.Replace("'", "''")
            digits(4) = "' where Client_ID="
            digits(5) = CStr(clientId)
            DatabaseHelper.TryExecuteCommand(String.Concat(digits))

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Normalizes the phone the same way as UpdateClientPhone and looks for a client by home phone
    ''' fields, then by Phone, then by Phone5, where the last two hold "555 123-4567" style text.
    ''' The first match wins.
    ''' </summary>
    Private Function FindClientByPhone(ByVal aPhoneJunk As String) As Integer

        Dim CountryCode As String
        Dim aRows As SolvaRexDataSet.ClientRow()


        Dim oValue As Integer = 0

        If aPhoneJunk.Length < 10 Then Return 0
        If aPhoneJunk.Length > 10 Then aPhoneJunk = aPhoneJunk.Substring(1, 10)
        CountryCode = aPhoneJunk.Substring(0, 3)
        aPhoneJunk = aPhoneJunk.Substring(3, 3) & "-" & aPhoneJunk.Substring(6, 4)
        If CountryCode = "0" And aPhoneJunk = "000-0000" Then Return 0
        aRows = SolvaRex.Client.Select("HPhoneCountryCode='" & CountryCode & "' and HPhone='" & aPhoneJunk & "'")
        If aRows.Length > 0 Then
            oValue = aRows(0).Client_ID
            GoTo myexit

        End If
        aRows = SolvaRex.Client.Select("Phone ='" & CountryCode & " " & aPhoneJunk & "'")
        If aRows.Length > 0 Then
            oValue = aRows(0).Client_ID
            GoTo myexit

        End If
        aRows = SolvaRex.Client.Select("Phone5 ='" & CountryCode & " " & aPhoneJunk & "'")
        If aRows.Length > 0 Then
            oValue = aRows(0).Client_ID
            GoTo myexit

        End If
' Only lookups that reach here, meaning 10 or more digits and not all zeros, record the normalized
' number for GetClientId's insert.
myexit:
        lastAreaCode = CountryCode
        lastPhone = aPhoneJunk
        Return oValue

    End Function
    ''' <summary>
    ''' Resolves a client by exact full name, then by phone, then by email. If none matches, it
    ''' inserts a client built from the name and the number found by the phone lookup; otherwise it
    ''' updates the matched client's phone. An empty name returns 0 without any lookup.
    ''' </summary>
    Private Function GetClientId(ByVal aClientName As String, ByVal aPhoneJunk As String, ByVal aclientemail As String) As Integer

        lastAreaCode = ""
        lastPhone = ""
        If aClientName.Length = 0 Then Return 0

        aClientName = aClientName.Replace("'", "''")
        Dim oValue As Integer = 0

        Dim aRows As SolvaRexDataSet.ClientRow() = SolvaRex.Client.Select("FullName='" & aClientName & "'")

        If aRows.Length > 0 And aClientName.Length <> 0 Then
            oValue = aRows(0).Client_ID
        Else

            oValue = FindClientByPhone(aPhoneJunk)

            If oValue = 0 Then
                If aclientemail.Length > 0 Then

                    aRows = SolvaRex.Client.Select("Email='" & aclientemail.Replace("'", "") & "'")

                    If aRows.Length > 0 Then
                        oValue = aRows(0).Client_ID

                    End If
                End If

            End If
        End If

        If oValue = 0 Then
            Dim LName As String = ""
            Dim Fname As String = ""
            ' The name is split at its first space: InStr is 1-based, so for "Ann Lee" the space
            ' is at 4, giving Fname "Ann" and LName "Lee". A name with no space becomes Fname
            ' only.
            If InStr(aClientName, " ") = 0 Then
                Fname = aClientName
            Else

                Fname = aClientName.Substring(0, InStr(aClientName, " ") - 1)
                LName = aClientName.Substring(InStr(aClientName, " "), aClientName.Length - InStr(aClientName, " "))

            End If

            Dim areacode As String = "1-"
            If lastPhone.Length > 0 Then areacode = "111"

            Dim mstr() As String = New String(12) {}
            mstr(0) = "Insert into Client (Fname,LName,HPhoneCountryCode,HPhone,Phone,Email,PReference) values ('"
            mstr(1) = Fname
            mstr(2) = "','"
            mstr(3) = LName
            mstr(4) = "','"
            mstr(5) = lastAreaCode.Replace("'", "''")
            mstr(6) = "','"
            mstr(7) = lastPhone.Replace("'", "''")
            mstr(8) = "','"
            mstr(9) = areacode
            mstr(10) = "','"
            mstr(11) = aclientemail.Replace("'", "''")
            mstr(12) = "','PICKUP LANE-dev.example')"

            DatabaseHelper.TryExecuteCommand(String.Concat(mstr))

            Dim olSession As New SolvaRexDataSet
            newClientAdded = True


            ' Reloads only clients with the new first and last name, then trims FullName so a name
            ' with no last name still matches the single-word name.
            olSession.Merge(DatabaseHelper.FillPbDataSet("Select Client_ID, Fname + ' ' + Lname as FullName, Lname,Fname from Client where client.hide = 0 and Fname='" & Fname & "' and Lname='" & LName & "'", "Client"))

            Dim aItmRow As SolvaRexDataSet.ClientRow
            For Each aItmRow In olSession.Client.Rows
                If aItmRow.IsFnameNull Then aItmRow.Fname = ""
                If aItmRow.IsLnameNull Then aItmRow.Lname = ""
                aItmRow.FullName = (aItmRow.Fname & " " & aItmRow.Lname).Trim
            Next


            SolvaRex.Merge(olSession.Client)

            aRows = SolvaRex.Client.Select("FullName='" & aClientName & "'")

            ' If the reload finds no match, 0 is returned even though the insert was attempted.
            If aRows.Length > 0 And aClientName.Length <> 0 Then
                oValue = aRows(0).Client_ID
            End If
        Else
            UpdateClientPhone(oValue, aPhoneJunk)
        End If

        Return oValue

    End Function
    Private Sub EmptyHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' When a service matches the line's description, fills tax and item fields and takes the rate
    ''' from GetServicePrice for the line's employee and item, replacing the rate set from the
    ''' spreadsheet. On first launch the rate becomes net: 110 at a 10% rate becomes 100, with tax
    ''' 10 if the service is taxable.
    ''' </summary>
    Private Sub FillLineFromService(ByRef anImportLine As SolvaRexDataSet.TransactionLineRow)
        Dim Salelist As SolvaRexDataSet.ServiceRow() = SolvaRex.Service.Select("Service_Name='" & anImportLine.Description.Replace("'", "''") & "'")
        If Salelist.Length > 0 Then

            Dim SalelistRow As SolvaRexDataSet.ServiceRow = Salelist(0)
            anImportLine.Taxable = SalelistRow.Taxable

            anImportLine.Item = SalelistRow.Service_Number
            anImportLine.DiscountRate = 0
            anImportLine.CertID = 0
            anImportLine.TranID = 0

            If SalelistRow.IsTaxRateNull Then SalelistRow.TaxRate = 0
            anImportLine.Rate = AppointmentUtilities.GetServicePrice(anImportLine.EmployeeId, anImportLine.Item_ID)

            If AppState.IsFirstLaunch Then
                anImportLine.Rate = anImportLine.Rate / (1 + (SalelistRow.TaxRate / 100))
            End If

            anImportLine.TaxRate = SalelistRow.TaxRate

            If anImportLine.Taxable Then
                anImportLine.Tax = anImportLine.Rate * SalelistRow.TaxRate / 100
            Else
                anImportLine.Tax = 0
            End If

        End If

    End Sub
    ''' <summary>
    ''' Walks the import rows sorted by client and date, grouping consecutive rows of the same
    ''' client into one transaction. It saves the previous basket each time the client changes, and
    ''' saves again after the loop.
    ''' </summary>
    Private Sub PostImportedAppointments()
        Dim ana As SchedulingDataSet.ApptRow
        Dim AnotherRow() As SchedulingDataSet.ApptRow
        Dim old_client_id As Integer = 0
        Dim bskt As New SolvaRexDataSet
        Dim rcItem As SolvaRexDataSet.TransactionLineRow
        Dim itx As SolvaRexDataSet.TxnRow
        Dim dtrc As Date
        Dim I_BILLINGS As App.MainMenu.MainForm
        ' Sorting by Client_ID puts each client's appointments next to each other, which the
        ' change check below relies on for grouping.
        AnotherRow = myImp.ImportAppt.Select("", "Client_ID, ApptDate")
        itx = bskt.Txn.NewTxnRow
        dtrc = Now
        For Each ana In AnotherRow

            ana.ApptStat = GetApptStat(ana.RDate)
            ' Only appointments before tomorrow whose RDate has no posted status are posted; every
            ' row is still logged below.
            If ana.ApptDate < Today.AddDays(1) And ana.ApptStat = 0 Then
                ana.ApptStat = 1
                ' A new transaction starts when the client changes or the previous client is the
                ' first client's ID, so appointments with no named client are not merged into one
                ' basket.
                If Not old_client_id = ana.Client_ID Or old_client_id = AppointmentUtilities.GetFirstClientId() Then
                    If old_client_id = 0 Then
                        old_client_id = ana.Client_ID
                    Else
                        AppointmentUtilities.SaveTransactionWithWebStatus(bskt, 0)
                        old_client_id = ana.Client_ID
                    End If

                    bskt.Txn.Clear()
                    bskt.TxnLine.Clear()
                    itx = bskt.Txn.NewTxnRow

                    itx.Client_ID = ana.Client_ID
                    itx.Department = ana.EventText
                    itx.TxnDate = ana.ApptDate
                    itx.WebStat = ana.WebStat
                    If AppState.IsFirstLaunch Then
                        ' The transaction amount comes from the first appointment in the group
                        ' only; on first launch it is divided by one plus the service's decimal
                        ' rate.
                        itx.Amount = ana.Price / (1 + AppointmentUtilities.GetDecimalForId(ana.Service_ID))
                    Else
                        itx.Amount = ana.Price
                    End If
                    itx.Points = 0
                    If itx.Department.Length > 50 Then
                        itx.Department = itx.Department.Substring(0, 50)
                    End If
                    bskt.Txn.AddTxnRow(itx)


                End If

                rcItem = bskt.TxnLine.NewTxnLineRow
                rcItem.Client_ID = ana.Client_ID
                rcItem.EmployeeId = ana.Emp_ID
                rcItem.ItemType = 0
                rcItem.Description = ana.EventText
                rcItem.Item_ID = ana.Service_ID
                If AppState.IsFirstLaunch Then
                    rcItem.Rate = ana.Price / (1 + AppointmentUtilities.GetDecimalForId(rcItem.Item_ID))
                    rcItem.Amount = rcItem.Rate
                Else
                    rcItem.Rate = ana.Price
                End If
                rcItem.ItemNumber = ana.RDate.ToString

                rcItem.Qty = 1

                FillLineFromService(rcItem)
                rcItem.Amount = rcItem.Rate
                AppointmentUtilities.ApplyServiceTax(rcItem)
                bskt.TxnLine.AddTxnLineRow(rcItem)
                ' Linking the line to the current transaction header keeps it attached to the
                ' basket that the next save writes.
                rcItem.SetParentRow(itx)

            End If
            AppointmentUtilities.LogAppointment(ana, dtrc)

        Next
        If old_client_id <> 0 Then
            AppointmentUtilities.SaveTransactionWithWebStatus(bskt, 0)

        End If
        ' The main form is found by name and told to run its periodic check so it picks up the new
        ' transactions.
        I_BILLINGS = CType(AppointmentUtilities.FindOpenForm("MainForm"), App.MainMenu.MainForm)
        I_BILLINGS.OnPeriodicCheck(I_BILLINGS, New System.EventArgs)

    End Sub

    ''' <summary>
    ''' Posts the already parsed import rows again and closes the form.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        PostImportedAppointments()
        Me.Close()
    End Sub
End Class
End Namespace
