' Records payments, certificates, tickets and reminder emails in the database, works out tax on
' sale lines, reads totals and counts for appointments, and shows a few prompts. Most writes build
' SQL text and pass it to DatabaseHelper, which returns a new id, a row count or nothing.
' SaveTransaction must write the ticket header before its lines, because every line takes the
' header's TxnID. That header id is kept in the shared LastTxnId. The direct OleDb calls all use
' AppState.SecondaryConnection.
Imports System.Data.OleDb
Imports Localization
Imports DataAccess
Imports Session
Imports InputPrompts
Imports App.Dialogs2
Imports SolvaRex
Imports AppointmentMail

Namespace Utilities
Partial Friend Module AppointmentUtilities

    ''' <summary>
    ''' Holds counts of quantity, visits and sessions together with a subtotal and a balance in one
    ''' value.
    ''' </summary>
    Structure Tally
        Dim Quantity As Integer
        Dim Visits As Integer
        Dim Sessions As Integer
        Dim Subtotal As Decimal
        Dim Balance As Decimal
    End Structure

#Region "DB CODE"

    ''' <summary>
    ''' Inserts one payment row stamped with the current time and returns the new row's id from
    ''' ExecuteAndGetId. The stored total is Price + Tax + Tip, and the three parts are also stored
    ''' separately: Price 10, Tax 0.80 and Tip 2 give a total of 12.80 followed by 10, 0.80 and 2.
    ''' </summary>
    Public Function LogPaymentEntry(ByVal Service_ID As Integer, ByVal ServiceNum As Integer, ByVal Price As Decimal, ByVal Tax As Decimal, ByVal Tip As Decimal, ByVal Description As String, ByVal Service As String, ByVal Instructions As String) As Integer
        Dim ID As Integer = 0
        Dim SQLStr As String = ""
        SQLStr = ResourceStrings.aced(429894)
        SQLStr += "" & Service_ID & ", " & ServiceNum & ", '" & Format(Now, ResourceStrings.aced(349124)) & ResourceStrings.aced(1858)
        ' Single quotes in each text value are doubled so the value stays inside its SQL string
        ' literal.
        SQLStr += Format(Price + Tax + Tip, ResourceStrings.aced(4934)) & ResourceStrings.aced(429882) & Replace(Instructions, "'", "''") & ResourceStrings.aced(26240)
        SQLStr += ", " & Format(Price, ResourceStrings.aced(4934)) & ", " & Format(Tax, ResourceStrings.aced(4934)) & ", " & Format(Tip, ResourceStrings.aced(4934))
        SQLStr += ResourceStrings.aced(1866) & Replace(Description, "'", "''") & ResourceStrings.aced(27816) & Replace(Service, "'", "''") & ResourceStrings.aced(1874)

        ID = DatabaseHelper.ExecuteAndGetId(SQLStr)

        Return ID
    End Function

    ''' <summary>
    ''' Inserts a Certificate row for the client, with the creation time set to now, and returns its
    ''' new id. Amount is a whole number and Price is written with the shared decimal format.
    ''' </summary>
    Public Function LogTransactionEntry(ByVal Client_ID As Integer, ByVal CertificateNum As Integer, ByVal Amount As Integer, ByVal Price As Decimal, ByVal Description As String, ByVal Dept As Integer) As Integer
        Dim ID As Integer = 0
        Dim SQLStr As String = ""
        SQLStr = "Insert into Certificate(Client_ID,CreationDate,ConsumedDate,CertificateNum,Amount,Price,Description,DeptID) values("
        SQLStr += "" & Client_ID & "" & ", '"
        SQLStr += Format(Now, ResourceStrings.aced(349124)) & ResourceStrings.aced(1858) & CertificateNum & ", " & Amount
        SQLStr += ", " & Format(Price, ResourceStrings.aced(4934)) & ResourceStrings.aced(1866) & Replace(Description, "'", "''") & ResourceStrings.aced(28338)
        SQLStr += "" & Dept & "" & ") "

        ID = DatabaseHelper.ExecuteAndGetId(SQLStr)

        Return ID
    End Function

    ''' <summary>
    ''' Sets xfr_txnid to null on the ticket with this txnid, going through TryExecuteCommand.
    ''' SaveTransaction runs the same update after it rewrites an existing ticket.
    ''' </summary>
    Public Sub SendLogMessage(ByVal TxnID As Integer)

        Dim SQLstring As String = "update [tickets]  set xfr_txnid = null WHERE txnid=" & TxnID
        DatabaseHelper.TryExecuteCommand(SQLstring)
    End Sub

    ''' <summary>
    ''' Opens the shared secondary connection if it is not already open and leaves it open for later
    ''' callers.
    ''' </summary>
    Public Function FetchAmountById(ByVal apptId As Integer) As Double
        If AppState.SecondaryConnection.State <> ConnectionState.Open Then
            AppState.SecondaryConnection.Open()
        End If


        ' Casting to float lets the total column be summed whatever its stored type.
        Dim sqlstring As String = "select sum(cast(total as float)) from appttickets where appt_id = " & apptId
        Dim total As Double = 0
        Using daApptTickets As New OleDbDataAdapter(sqlstring, AppState.SecondaryConnection)
            Dim dsApptTickets As New DataSet()

            daApptTickets.Fill(dsApptTickets)
            If dsApptTickets.Tables.Count > 0 Then
                If dsApptTickets.Tables(0).Rows.Count > 0 Then
                    ' With no matching tickets, SUM gives one NULL row, so the result stays 0. For
                    ' example, totals of 20 and 15.5 return 35.5.
                    If dsApptTickets.Tables(0).Rows(0).IsNull(0) = False Then
                        total = dsApptTickets.Tables(0).Rows(0)(0)

                    End If
                End If
            End If
        End Using
        Return total
    End Function


    ''' <summary>
    ''' Writes the header of the first Txn row in Cash to Tickets, then appends each TxnLine row to
    ''' TicketsLine under the header's TxnID. A positive TicketNumber updates that ticket. Zero, or
    ''' a number that finds no ticket, inserts a new one.
    ''' </summary>
    Public Sub SaveTransaction(ByVal Cash As SolvaRexDataSet, Optional ByVal TicketNumber As Integer = 0)

        Dim Sqlstring As String = "Select * from Tickets"
        If TicketNumber > 0 Then
            Sqlstring = "select * from tickets where txnid=" & TicketNumber
        End If

        Dim DAETickets As New OleDbDataAdapter(Sqlstring, AppState.SecondaryConnection)
        Dim bldeitickets As New OleDbCommandBuilder(DAETickets)
        Dim dstickets As New SolvaRexDataSet

        DAETickets.Fill(dstickets, "Tokens")
        ' A ticket number that matches nothing falls back to inserting a new ticket, not failing.
        If dstickets.Tokens.Rows.Count = 0 Then
            TicketNumber = 0
        End If
        Dim DR As SolvaRexDataSet.TokensRow
        If TicketNumber > 0 Then
            DR = dstickets.Tokens.Rows(0)
        Else
            DR = dstickets.Tokens.NewTokensRow()
        End If

        Dim rh As SolvaRexDataSet.TxnRow


        rh = Cash.Txn.Rows(0)
        DR.Client_ID = rh.Client_ID
        ' The ticket is stamped with the time of saving, not with the date held on the source row.
        Dim TxnDate As Date = Now

        DR.TxnDate = TxnDate
        DR.Department = rh.Department


        DR.Amount = rh.Amount
        DR.Points = rh.Points
        DR.TicketNumber = rh.TicketNumber

        If TicketNumber = 0 Then
            dstickets.Tokens.AddTokensRow(DR)
        End If

        ' A new ticket's key is read on the adapter's connection right after its insert, so its lines go to it
        ' and not to another terminal's ticket saved in the same second.
        AddHandler DAETickets.RowUpdated, Sub(s, e) If e.StatementType = StatementType.Insert Then e.Row("TxnID") = CInt(New OleDbCommand("SELECT @@IDENTITY", e.Command.Connection).ExecuteScalar())
        ' The command builder turns the added row into an INSERT and the loaded row into an
        ' UPDATE; c is the number of rows written.
        Dim c As Integer = DAETickets.Update(dstickets.Tokens)
        If c > 0 Then
            If TicketNumber = 0 Then
                ' Re-reads the new ticket by the id found after the insert, so DR holds the
                ' database's values and LastTxnId points at this ticket.
                Dim Sql = "select * from Tickets where TxnID = ?"
                dstickets = New SolvaRexDataSet
                DAETickets = New OleDbDataAdapter(Sql, AppState.SecondaryConnection)
                DAETickets.SelectCommand.Parameters.AddWithValue("TxnID", DR.TxnID)
                DAETickets.Fill(dstickets, "Tokens")
                If dstickets.Tokens.Rows.Count > 0 Then
                    DR = dstickets.Tokens.Rows(dstickets.Tokens.Rows.Count - 1)
                    LastTxnId = DR.TxnID
                Else
                    Exit Sub
                End If
            Else
                LastTxnId = TicketNumber
                DatabaseHelper.TryExecuteCommand("update [tickets] set xfr_txnid = null WHERE txnid=" & LastTxnId)
            End If

        End If

        ' Lines are only ever added here; none of an existing ticket's lines are changed or
        ' removed.
        Sqlstring = "select * from TicketsLine"

        DAETickets = New OleDbDataAdapter(Sqlstring, AppState.SecondaryConnection)
        bldeitickets = New OleDbCommandBuilder(DAETickets)
        dstickets = New SolvaRexDataSet

        DAETickets.Fill(dstickets, "TknLine")
        For Each rows As SolvaRexDataSet.TransactionLineRow In Cash.TxnLine.Rows
            Dim RL As SolvaRexDataSet.TknLineRow

            ' Writes the employee's name back into the caller's own line row; lines without an
            ' employee id are left as they are.
            If rows.IsEmployeeIdNull() = True Then
            Else
                rows.EmpCode = GetEmployeeName2(rows.EmployeeId)
            End If
            RL = dstickets.TknLine.NewTknLineRow()

            RL.EmpID = rows.EmployeeId
            ' Every line is tied to the header saved above, whether that header was new or
            ' updated.
            RL.TxnID = DR.TxnID
            RL.Item = rows.Item
            RL.ItemType = rows.ItemType
            RL.Description = rows.Description
            RL.Qty = rows.Qty

            RL.Rate = rows.Rate
            RL.Amount = rows.Amount
            RL.Tax = rows.Tax
            RL.Taxable = rows.Taxable
            RL.DiscountRate = rows.DiscountRate
            RL.CertID = rows.CertID ''certificate sold
            RL.TranID = rows.TranID ''certificateredeemed/giftcert
            ' A null Item_ID is set to 0 on the caller's row before it is copied.
            If rows.IsItem_IDNull() Then
                rows.Item_ID = 0
            End If

            RL.Item_ID = rows.Item_ID
            RL.Client_ID = rows.Client_ID
            dstickets.TknLine.AddTknLineRow(RL)
        Next
        DAETickets.Update(dstickets.TknLine)

    End Sub




    Public Sub SaveTransactionWithWebStatus(ByVal Cash As SolvaRexDataSet, Optional ByVal TicketNumber As Integer = 0)
        Exit Sub

        Dim Sqlstring As String = "Select * from Tickets"
        If TicketNumber > 0 Then
            Sqlstring = "select * from tickets where txnid=" & TicketNumber
        End If

        Dim DAETickets As New OleDbDataAdapter(Sqlstring, AppState.SecondaryConnection)
        Dim bldeitickets As New OleDbCommandBuilder(DAETickets)
        Dim dstickets As New SolvaRexDataSet

        DAETickets.Fill(dstickets, "tickets")
        If dstickets.Tokens.Rows.Count = 0 Then
            TicketNumber = 0
        End If
        Dim DR As SolvaRexDataSet.TokensRow
        If TicketNumber > 0 Then
            DR = dstickets.Tokens.Rows(0)
        Else
            DR = dstickets.Tokens.NewTokensRow()
        End If

        Dim rh As SolvaRexDataSet.TxnRow


        rh = Cash.Txn.Rows(0)
        DR.Client_ID = rh.Client_ID

        Dim TxnDate As Date = rh.TxnDate
        DR.TxnDate = rh.TxnDate


        DR.WebStat = rh.WebStat


        DR.Department = rh.Department


        DR.Amount = rh.Amount
        DR.Points = rh.Points
        DR.TicketNumber = rh.TicketNumber


        If TicketNumber = 0 Then
            dstickets.Tokens.AddTokensRow(DR)
        End If

        Dim c As Integer = DAETickets.Update(dstickets.Tokens)
        If c > 0 Then
            If TicketNumber = 0 Then
                Dim Sql = "select * from Tickets where Txndate > #" & Format(TxnDate.AddSeconds(-1), "MM/dd/yyyy HH:mm:ss") & "#"
                Sql = Sql & rh.TicketNumber & " and Txndate < #" & Format(TxnDate.AddSeconds(1), "MM/dd/yyyy HH:mm:ss") & "# "
                dstickets = New SolvaRexDataSet
                DAETickets = New OleDbDataAdapter(Sql, AppState.SecondaryConnection)
                DAETickets.Fill(dstickets, "tickets")
                If dstickets.Tokens.Rows.Count > 0 Then
                    DR = dstickets.Tokens.Rows(dstickets.Tokens.Rows.Count - 1)
                    LastTxnId = DR.TxnID
                Else
                    Exit Sub
                End If
            Else
                LastTxnId = TicketNumber
                DatabaseHelper.TryExecuteCommand("update [tickets] set xfr_txnid = null WHERE txnid=" & LastTxnId)
            End If

        End If

        Sqlstring = "select * from TicketsLine"

        DAETickets = New OleDbDataAdapter(Sqlstring, AppState.SecondaryConnection)
        bldeitickets = New OleDbCommandBuilder(DAETickets)
        dstickets = New SolvaRexDataSet

        DAETickets.Fill(dstickets, "ticketsline")
        For Each rows As SolvaRexDataSet.TransactionLineRow In Cash.TxnLine.Rows
            Dim RL As SolvaRexDataSet.TknLineRow

            If rows.IsEmployeeIdNull() = True Then
            Else
                rows.EmpCode = GetEmployeeName2(rows.EmployeeId)
            End If
            RL = dstickets.TknLine.NewTknLineRow()

            RL.EmpID = rows.EmployeeId
            RL.TxnID = DR.TxnID
            RL.Item = rows.Item
            RL.ItemType = rows.ItemType
            RL.Description = rows.Description
            RL.Qty = rows.Qty

            RL.Rate = rows.Rate
            RL.Amount = rows.Amount
            RL.Tax = rows.Tax
            RL.Taxable = rows.Taxable
            RL.DiscountRate = rows.DiscountRate
            RL.CertID = rows.CertID ''certificate sold
            RL.TranID = rows.TranID ''certificateredeemed/giftcert
            If rows.IsItem_IDNull() Then
                rows.Item_ID = 0
            End If

            RL.Item_ID = rows.Item_ID
            RL.Client_ID = rows.Client_ID
            RL.ItemNumber = rows.ItemNumber

            dstickets.TknLine.AddTknLineRow(RL)
        Next
        DAETickets.Update(dstickets.TknLine)

    End Sub


#End Region


#Region "TAX FUNCS"

    ''' <summary>
    ''' Sets the line's tax from its service record, found by the line's Item_ID. Tax, rate and
    ''' taxable are reset first, so a line whose service is not found ends up untaxed at 0.
    ''' </summary>
    Public Sub ApplyServiceTax(ByVal TLRow As SolvaRexDataSet.TransactionLineRow)

        Dim ds = DatabaseHelper.FillPbDataSet("Service Where ID =" & TLRow.Item_ID, "Service")
        Dim SR As SolvaRexDataSet.ServiceRow
        TLRow.Tax = 0
        TLRow.TaxRate = 0
        TLRow.Taxable = False
        If ds.Service.Rows.Count > 0 Then
            SR = ds.Service.Rows(0)
            TLRow.Taxable = SR.Taxable

            ' A service with no rate counts as 0%, which gives no tax even when the service is
            ' taxable.
            If SR.IsTaxRateNull() Then
                SR.TaxRate = 0
            End If
            TLRow.TaxRate = SR.TaxRate

            If TLRow.Taxable Then
                ' The rate is a percentage: an Amount of 50 at a TaxRate of 8 gives a Tax of 4.
                TLRow.Tax = TLRow.Amount * TLRow.TaxRate / 100
            Else
                TLRow.Tax = 0
            End If

        End If
    End Sub
#End Region

#Region "MESSAGES"

    ''' <summary>
    ''' Shows the text in a modal dialog and blocks until the user closes it.
    ''' </summary>
    Public Sub ShowMessageDialog(ByVal MsgStr As String)
        Dim DSP As New TextInputDialog

        DSP.Label1.Text = MsgStr

        DSP.ShowDialog()

    End Sub


#End Region

    ''' <summary>
    ''' Checks the value held in AppState.Owner against a value stored on the client's parent
    ''' record. It returns False for the first client, and also when AppState.IsEnabled is off,
    ''' without showing any dialog.
    ''' </summary>
    Public Function ConfirmClientChange(ByVal clientId As Integer) As Boolean
        Dim result As Boolean = False
        If clientId = GetFirstClientId() Then
            Return False
        End If
        If AppState.IsEnabled = False Then
            Return result
        End If
        Dim dialog As New TextEntryDialog
        Dim expected As String = ""
        Dim parentId As Integer = GetParentClientId(clientId)
        Dim ds = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(430982) & parentId, ResourceStrings.aced(1960))
        If ds.Client.Rows.Count > 0 Then
            If ds.Client.Rows(0).IsNull(ResourceStrings.aced(431096)) = False Then
                expected = CStr(ds.Client.Rows(0)(ResourceStrings.aced(39900)))
            End If
        End If
        dialog._expectedValue = expected
        ' The alternate suffix is used only when the client is not its own parent.
        dialog._useAltSuffix = Not (parentId = clientId)
        dialog._suffix = GetClientContact(parentId, False)
        ' When AppState.HasErrors is set, the dialog is skipped and Owner is set to the expected
        ' value. The check then passes whenever the stored value is not empty.
        If AppState.HasErrors = False Then
            If dialog.ShowDialog() <> DialogResult.OK Then
                Return False
            End If
        Else
            AppState.Owner = expected
        End If
        ' Passes only when Owner equals the stored value and that value is not empty, so a parent
        ' with no stored value always fails.
        result = AppState.Owner = expected And expected.Length > 0
        Return result
    End Function

    ''' <summary>
    ''' Renders the report to a PDF and emails it only when an address is given after trimming. Any
    ''' exception from trimming, rendering or sending is caught and dropped, so the caller gets no
    ''' result either way.
    ''' </summary>
    Public Sub ExportReport(ByVal SendEmail As String, ByVal Report As C1.C1Report.C1Report)

        ' The PDF goes to one fixed file beside the executable, and each call overwrites it.
        Dim TmpPath As String = GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath) & "ReportTmp.pdf"
        Try
            If (SendEmail.Trim.Length > 0) Then

                'Creates a file of 2nd report of the request
                Report.RenderToFile(TmpPath, C1.C1Report.FileFormatEnum.PDF)


                'Send Mail
                Dim sm As New AppointmentMailer
                sm.SendWithAttachments(TmpPath, "Report", CStr(AppState.State & "'s Report"), SendEmail)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads the employee schedule for dates moved one day inward at each end. For example, 1 March
    ''' to 10 March is queried with 2 March and 9 March. The dates use the short date format of the
    ''' current culture.
    ''' </summary>
    Public Function GetEmployeeSchedule(ByVal startDate As Date, ByVal endDate As Date) As SolvaRexDataSet.EmpScheduleDataTable
        Dim ds As SolvaRexDataSet
        Dim whereClause As String
        whereClause = ResourceStrings.aced(431212) & Format(startDate.AddDays(1), "Short Date") & ResourceStrings.aced(174912) & Format(endDate.AddDays(-1), "Short Date") & ResourceStrings.aced(75544)
        ds = DatabaseHelper.FillPbDataSet(whereClause, ResourceStrings.aced(279374))
        Return ds.EmpSchedule
    End Function

    ''' <summary>
    ''' Reports whether a reminder already exists for this client, date and service, checking two
    ''' tables in turn. The second table is queried only when the first finds no match. The first
    ''' check uses the day after refDate and the second uses refDate itself.
    ''' </summary>
    Private Function HasReminderBeenSent(ByVal clientId As Integer, ByVal refDate As Date, ByVal refServiceId As Integer) As Boolean
        Dim count As Integer = 0
        Dim tableName As String = ResourceStrings.aced(20728)
        Dim whereClause As String = ResourceStrings.aced(431328) & clientId & ResourceStrings.aced(174840) & Format(refDate.AddDays(1), "Short Date") & ResourceStrings.aced(431356) & refServiceId
        count = DatabaseHelper.CountRecords(tableName, whereClause)
        If count > 0 Then
            Return True
        End If
        Dim emailTable As String = "Email"
        whereClause = ResourceStrings.aced(431394) & clientId & ResourceStrings.aced(431454) & Format(refDate, "Short Date") & ResourceStrings.aced(431486) & refServiceId
        count = DatabaseHelper.CountRecords(emailTable, whereClause)
        Return count > 0
    End Function

    ''' <summary>
    ''' Inserts the email row with SQL built from its fields, doubling the single quotes in text
    ''' values. It returns True when at least one row is written; any exception returns False. The
    ''' shared connection is used as it is, without being opened here.
    ''' </summary>
    Public Function InsertEmailRecord(ByVal emailRow As SolvaRexDataSet.EmailRow) As Boolean
        Dim cmd As New OleDbCommand()
        Dim result As Boolean = False
        Dim SQLStr As String = ResourceStrings.aced(431528)
        SQLStr += ResourceStrings.aced(131028)
        SQLStr = SQLStr & emailRow.Client_ID & ResourceStrings.aced(1866) & Replace(emailRow.last, "'", "''") & ResourceStrings.aced(27816) & Replace(emailRow.first, "'", "''") & ResourceStrings.aced(28338)
        SQLStr = SQLStr & emailRow.emailtype & ", " & Format(emailRow.senddate, ResourceStrings.aced(131056)) & ResourceStrings.aced(1866) & Replace(emailRow.email, "'", "''") & ResourceStrings.aced(131084) & emailRow.Appt_ID & ", " & Format(emailRow.RefDate, ResourceStrings.aced(131056)) & ", " & emailRow.RefServiceID & ") "
        Try
            cmd.CommandText = SQLStr
            cmd.Connection = AppState.SecondaryConnection
            result = Not (cmd.ExecuteNonQuery() = 0)
        Catch ex As Exception
        End Try
        Return result
    End Function

#Region "APPOINTMENT DETAIL FUNCS"
    ''' <summary>
    ''' Chooses a workbook path and, when that file exists, imports it through the appointment
    ''' import form, closes the form and deletes the export files.
    ''' </summary>
    Public Sub ImportConfigFile()
        Dim importPath = ""
        ' The first of the two fixed paths wins when both exist.
        If IO.File.Exists(ResourceStrings.aced(427644)) Or IO.File.Exists(ResourceStrings.aced(427686)) Then
            If IO.File.Exists(ResourceStrings.aced(427644)) Then
                importPath = ResourceStrings.aced(427644)
            Else
                importPath = ResourceStrings.aced(427686)
            End If

        End If

        ' The first line of csvpath.txt replaces any default path, even one that exists. A missing
        ' file named there therefore stops the import.
        If IO.File.Exists(GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath) & "fl\csvpath.txt") Then
            Dim lines() As String = IO.File.ReadAllLines(GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath) & "fl\csvpath.txt")
            If lines.Length > 0 Then
                importPath = lines(0)
            End If
        End If
        If IO.File.Exists(importPath) = True Then
            Dim sysdf As New ApptImport.AppointmentImportForm
            sysdf.ImportWorkbook(importPath)
            sysdf.Close()
            DeleteExportFiles()
        Else
            If AppState.IsExpanded Then
                Exit Sub
            End If
        End If
    End Sub


    ''' <summary>
    ''' Queues one reminder email per eligible client for each service that has reminders, and runs
    ''' only when AppState.IsLocal is set. Each new row is inserted into the database at once and
    ''' also kept in NewDS.
    ''' </summary>
    Public Sub QueueReminderEmails()
        If AppState.IsLocal = False Then
            Exit Sub
        End If
        Dim sTime As String
        Dim eTime As String
        Dim sCon As String = ""
        sTime = ""
        eTime = ""
        sCon = ""
        Dim RMDDS As New SolvaRexDataSet
        Dim NewDS As New SolvaRexDataSet
        Dim MGDS As New SolvaRexDataSet
        Dim DR As SolvaRexDataSet.ServiceRow
        Dim MGDR As SolvaRexDataSet.EmailRow

        Dim MGR As SolvaRexDataSet.EmailRow
        Dim dc As DataColumn

        RMDDS = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(132304), ResourceStrings.aced(17904))

        For Each DR In RMDDS.Service.Rows
            ' The window runs from ReminderWeeks weeks ago to one week later. With ReminderWeeks 3
            ' on 22 June, it spans 1 June to 8 June.
            sTime = "#" & Format(Today.AddDays((-DR.ReminderWeeks) * 7), "Short Date") & "#"
            eTime = "#" & Format(Today.AddDays((-(DR.ReminderWeeks - 1)) * 7), "Short Date") & "#"
            sCon = ResourceStrings.aced(132520) & DR.Service_ID & ResourceStrings.aced(431778)
            sCon += ResourceStrings.aced(132844)
            sCon = sCon & ResourceStrings.aced(133088) & DR.Service_Number & ResourceStrings.aced(133192) & sTime & ResourceStrings.aced(133240) & eTime & ResourceStrings.aced(101440)
            MGDS = DatabaseHelper.FillPbDataSet(sCon, "Email")


            For Each MGDR In MGDS.Email.Rows
                If MGDR.IsemailNull() Then
                    MGDR.email = ""
                End If
                ' A client with no email address and SMS turned off has no way to be reached, so
                ' that client is skipped.
                If MGDR.email = "" And MGDR.SMS = False Then
                    Continue For
                End If
                ' Skips a client who already has a reminder recorded for the same date and
                ' service.
                If HasReminderBeenSent(MGDR.Client_ID, MGDR.RefDate, MGDR.RefServiceID) Then
                    System.Diagnostics.Debug.WriteLine("")
                    Continue For
                End If
                MGR = NewDS.Email.NewEmailRow()
                ' Copies every column except the emailID key, then overwrites the type, the send
                ' date and the appointment id below.
                For Each dc In NewDS.Email.Columns
                    If dc.ColumnName <> "emailID" Then
                        MGR(dc.ColumnName) = MGDR(dc.ColumnName)
                    End If
                Next
                MGR.emailtype = 8 ''reminder
                MGR.senddate = Today
                MGR.Appt_ID = 0
                InsertEmailRecord(MGR)
                NewDS.Email.AddEmailRow(MGR)
            Next


        Next
    End Sub

    ''' <summary>
    ''' Counts records in the same table as GetOverdueCount and GetCancelledCount; each of the three
    ''' applies its own filter.
    ''' </summary>
    Public Function GetPendingCount() As Integer

        Dim ID As Integer = 0

        ID = DatabaseHelper.CountRecords(ResourceStrings.aced(782), ResourceStrings.aced(432086))

        Return ID

    End Function

    Public Function GetOverdueCount() As Integer

        Dim ID As Integer = 0

        ID = DatabaseHelper.CountRecords(ResourceStrings.aced(782), ResourceStrings.aced(432362))

        Return ID

    End Function

    Public Function GetCancelledCount() As Integer

        Dim ID As Integer = 0

        ID = DatabaseHelper.CountRecords(ResourceStrings.aced(782), ResourceStrings.aced(432552))

        Return ID

    End Function

    ''' <summary>
    ''' Counts visits from today up to the same day next month, not in the calendar month. On 31
    ''' January the end date becomes the last day of February.
    ''' </summary>
    Public Function GetMonthlyVisits() As Integer ''visits in this month

        Dim Visits As Integer = 0
        ' Formatting the date and reading it back with CDate drops the time of day.
        Dim Startdate As String = Format(Now, "Short Date")

        Dim Enddate As String
        Enddate = Format(CDate(Startdate).AddMonths(1), "Short Date")


        Dim sqlstring As String = ResourceStrings.aced(432648) & Startdate & ResourceStrings.aced(432782) & Enddate & "#"

        Dim ds = DatabaseHelper.FillPbDataSet(sqlstring, ResourceStrings.aced(432820))
        Dim DR As SolvaRexDataSet.VisitsRow
        If ds.Visits.Rows.Count > 0 Then
            DR = ds.Visits.Rows(0)
            ' A null visit count is read as 0.
            If DR.IsVisitsNull() Then
                DR.Visits = 0
            End If
            Visits = DR.Visits
        End If

        Return Visits

    End Function
#End Region

    Public Sub AssignArea3Codes()
        Exit Sub

        Dim clientRow As SolvaRexDataSet.ClientRow
        Dim matches() As SolvaRexDataSet.ClientRow
        Dim found As Boolean
        Dim sql As String
        Dim clients As SolvaRexDataSet
        Dim codeNumber As Integer
        Dim code As String
        Dim existing As SolvaRexDataSet

        sql = ResourceStrings.aced(432836)
        clients = DatabaseHelper.FillPbDataSet(sql, ResourceStrings.aced(1960))
        existing = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(433146), ResourceStrings.aced(782))
        codeNumber = 1
        code = ""
        found = False
        For Each clientRow In clients.Client.Rows
            found = False
            clientRow.Area3 = ResourceStrings.aced(26880)
            While Not found
                code = Format(codeNumber, ResourceStrings.aced(27842))
                matches = existing.Client.Select(ResourceStrings.aced(305302) & code & ResourceStrings.aced(26240))
                If matches.Length = 0 Then
                    found = True
                    System.Diagnostics.Debug.WriteLine(code)
                    DatabaseHelper.TryExecuteCommand(ResourceStrings.aced(433312) & code & ResourceStrings.aced(27942) & clientRow.Client_ID)
                End If
                codeNumber += 1
            End While
        Next
    End Sub

    ''' <summary>
    ''' Runs one statement built around the first client's id. Nothing is shown to the user and
    ''' nothing is returned.
    ''' </summary>
    Public Sub ShowNextTxnMessage()
        Dim clientId As Integer = GetFirstClientId()
        Dim sql As String = ""
        sql = ResourceStrings.aced(433392) & clientId & ResourceStrings.aced(433476)
        DatabaseHelper.TryExecuteCommand(sql)
    End Sub

End Module
End Namespace
