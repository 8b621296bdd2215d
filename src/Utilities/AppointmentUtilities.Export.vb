' Writes clients, services and employee names from the database into CSV files beside the
' executable and can pass each file to AppointmentMailer as an attachment; DeleteTempFiles removes
' those same three files. The rest are database helpers for the appointment log, the Updates
' counter row, the company logo bytes, a report watermark picture, and copying a stored
' transaction and its lines into a dataset. Most SQL text comes from ResourceStrings fragments
' with values concatenated between them. State is shared through AppState's connections and
' through CurrentCount, which both transaction loaders reset to 0 and then set from the first
' line's employee id.
Imports System.Data.OleDb
Imports System.IO
Imports C1.C1Report
Imports AppointmentMail
Imports DataAccess
Imports Localization
Imports Logging
Imports Scheduling
Imports Scheduling3
Imports Session
Imports SolvaRex

Namespace Utilities
Partial Friend Module AppointmentUtilities

    Public Sub ExportClientsToFile(Optional option1 As Boolean = False, Optional option2 As Boolean = False, Optional doOpen As Boolean = True)
        Dim c1SaveFileDialog1 As New SaveFileDialog()
        Dim filename As String

        c1SaveFileDialog1.Title = ("Export Clients to Excel")
        c1SaveFileDialog1.Filter = ("Excel files (*.xls)|*.xls")
        c1SaveFileDialog1.DefaultExt = ("xls")

        ' ClientExp.csv is a fixed path next to the executable, and DeleteTempFiles removes that
        ' same path.
        filename = GetDirectoryPath(Windows.Forms.Application.ExecutablePath) & "\ClientExp.csv"

        Dim wExpts As New TextLogWriter(filename, False)
        Try
        Dim tc As SolvaRexDataSet = DatabaseHelper.FillPbDataSet(ResourceStrings.GetString(426238), "Client")
        Dim clx As String = ""
        ' The header names 15 columns, and each data line built below must keep the same order:
        ' names, address, city, state, zip, three phone columns, DOB, email and notes.
        wExpts.WriteLine("Client-first,Client-Last, Address,City, State,Zip,Area1,Phone1,Area2,Phone2,Area3,Phone3,DOB,Email,Notes", False)
        '------------------------------------------------------------------------------------------------
        For Each ROW As SolvaRexDataSet.ClientRow In tc.Client.Rows

            ' Free-text fields go through CsvQuote so that an embedded comma or line break cannot
            ' split a record. State and Zip are written raw. Each phone column is a resource
            ' prefix, the area code, a resource separator and the number.
            clx = CsvQuote(ROW.Fname) & "," & _
                CsvQuote(ROW.Lname) & "," & _
                CsvQuote(ROW.Address) & "," & _
                CsvQuote(ROW.City) & "," & _
                ROW.State & "," & _
                ROW.Zip & "," & _
                ResourceStrings.GetString(57462) & ROW.Area1 & ResourceStrings.GetString(28346) & ROW.Phone1 & "," & _
                ResourceStrings.GetString(57462) & ROW.Area2 & ResourceStrings.GetString(28346) & ROW.Phone2 & "," & _
                ResourceStrings.GetString(57462) & ROW.Area3 & ResourceStrings.GetString(28346) & ROW.Phone3 & ","

            ' A typed row accessor throws on a null column, so a missing birth date becomes an
            ' empty column instead of being formatted.
            If ROW.IsDOBNull = True Then
                clx = clx & ","
            Else
                ' For example, a birth date of the 4th of July, 1980 is written as 07/04/1980.
                clx = clx & Format(ROW.DOB, "MM/dd/yyyy") & ","
            End If

            clx = clx & CsvQuote(ROW.Email) & "," & CsvQuote(ROW.notes)
            wExpts.WriteLine(clx, False)

        Next
        '------------------------------------------------------------------------------------------------
        Finally
            ' The writer is closed even when the query or a row fails, so the file is released
            ' before it is attached below.
            wExpts.Close()
        End Try

        ' The subject and the body are the same text: AppState.State followed by one resource
        ' string.
        If doOpen = True Then
            Dim vopen As New AppointmentMailer()
            vopen.SendWithAttachments(filename, CStr(AppState.State & ResourceStrings.GetString(427110)), CStr(AppState.State & ResourceStrings.GetString(427110)), ResourceStrings.GetString(390902))
        End If
    End Sub

    ''' <summary>
    ''' Writes each service as a four-line block (a numbered record line, the name, a duration line
    ''' and a cost line) to ServiceExp.csv, then optionally mails that file.
    ''' </summary>
    Public Sub ExportServices(Optional doOpen As Boolean = True)

        Dim ts As String = ""
        Dim ws As SolvaRexDataSet.ServiceRow
        Dim vopen As AppointmentMailer

        Dim ServiceX As SolvaRexDataSet = DatabaseHelper.FillPbDataSet(ResourceStrings.GetString(427146), "Service")
        Dim srvname As String = ""
        Dim SrvNextCount As Integer = 0
        Dim tsFile As StreamWriter = File.CreateText(GetDirectoryPath(Windows.Forms.Application.ExecutablePath) & "\ServiceExp.csv")
        Try

        For Each ws In ServiceX.Service.Rows
            srvname = ws.Description
            ' Null duration or cost is set to 0 on the in-memory row so the concatenation and
            ' Format below get a number; the dataset is never saved back.
            If ws.IsdurationNull() Then ws.duration = 0
            If ws.IscostNull() Then ws.cost = 0
            ' Blank descriptions are skipped before the counter is incremented, so numbering runs
            ' 1, 2, 3 over the written services only.
            If srvname.Length = 0 Then Continue For
            SrvNextCount += 1
            ' Str adds a leading space to positive numbers, so the first record line is "
            ' 1,Service,,A".
            tsFile.WriteLine(Str(SrvNextCount) & ",Service,,A") 'writes srv count
            tsFile.WriteLine(srvname)   'writes srv name
            ts = "PhoneName " & ws.duration
            tsFile.WriteLine(ts)
            ' A cost of 12.5 is written as "Description 12.50", and 1234.567 as "Description
            ' 1234.57".
            ts = "Description " & Format(ws.cost, "###0.00")
            tsFile.WriteLine(ts)
            tsFile.Flush()
        Next
        Finally
            tsFile.Close()
        End Try

        If doOpen = True Then
            vopen = New AppointmentMailer()
            vopen.SendWithAttachments(GetDirectoryPath(Windows.Forms.Application.ExecutablePath) & "\ServiceExp.csv", CStr(AppState.State & ResourceStrings.GetString(427278)), CStr(AppState.State & ResourceStrings.GetString(427278)), ResourceStrings.GetString(390902))
        End If

    End Sub

    ''' <summary>
    ''' Writes one trimmed employee name per line, with no header, to EmployeeExp.csv and skips
    ''' blank names, then optionally mails the file.
    ''' </summary>
    Public Sub ExportEmployeeNames(Optional doOpen As Boolean = True)

        Dim ts As String = ""
        Dim ws As SolvaRexDataSet.EmployeeRow
        Dim vopen As AppointmentMailer

        Dim EmpX As SolvaRexDataSet = DatabaseHelper.FillPbDataSet(ResourceStrings.GetString(427322), "Employee")
        Dim stname As String = ""
        Dim tsFile As StreamWriter = File.CreateText(GetDirectoryPath(Windows.Forms.Application.ExecutablePath) & "\EmployeeExp.csv")

        For Each ws In EmpX.Employee.Rows
            stname = ws.Name.Trim

            If stname.Length = 0 Then Continue For

            ts = stname
            tsFile.WriteLine(ts)

            tsFile.Flush()
        Next
        ' The stream is closed before mailing so the attached file holds every name.
        tsFile.Close()

        If doOpen = True Then
            vopen = New AppointmentMailer()
            vopen.SendWithAttachments(GetDirectoryPath(Windows.Forms.Application.ExecutablePath) & "\EmployeeExp.csv", CStr(AppState.State & ResourceStrings.GetString(427406)), CStr(AppState.State & ResourceStrings.GetString(427406)), ResourceStrings.GetString(390902))
        End If

    End Sub

    ''' <summary>
    ''' Returns ApptDate followed directly by ApptTime from the 'Updated' log row with the highest
    ''' LogID, or an empty string when there is no such row.
    ''' </summary>
    Public Function QueryFirstRecordText() As String
        Dim dsmake As DataSet

        Dim ss As String = ""
        Dim MakeAdpt As New OleDb.OleDbDataAdapter("Select top 1 * From ApptLog where Action = 'Updated' Order By LogID DESC", AppState.SecondaryConnection)

        dsmake = New DataSet
        MakeAdpt.Fill(dsmake)

        ' The & operator turns both values into their default string forms and joins them with no
        ' separator.
        If dsmake.Tables.Count > 0 AndAlso dsmake.Tables(0).Rows.Count > 0 Then ss = dsmake.Tables(0).Rows(0).Item("ApptDate") & dsmake.Tables(0).Rows(0).Item("ApptTime")

        Return ss
    End Function

    ''' <summary>
    ''' The command text is assembled from resource fragments around the id and status. It runs on
    ''' SecondaryConnection, which is not opened here and so must already be open.
    ''' </summary>
    Public Function UpdateRecordField(ApptLog As Integer, WebStatus As String) As Boolean
        Dim contact As Boolean = False

        Dim ssx As String = ResourceStrings.GetString(427542) & CStr(ApptLog) & ResourceStrings.GetString(427608) & WebStatus & ResourceStrings.GetString(384080)
        Dim ApptCmdx As New OleDb.OleDbCommand(ssx, AppState.SecondaryConnection)
        Dim vx As Object = ApptCmdx.ExecuteScalar

        Return contact
    End Function

    ''' <summary>
    ''' The image is always re-encoded as BMP, whatever its source format, so the bytes are a bitmap
    ''' file image.
    ''' </summary>
    Public Function ImageToBytes(ByVal imageIn As System.Drawing.Image) As Byte()
        Dim ms As New MemoryStream()
        imageIn.Save(ms, System.Drawing.Imaging.ImageFormat.Bmp)
        Return ms.ToArray()
    End Function

    ''' <summary>
    ''' Returns Nothing for Nothing. Otherwise the input must already be a Bitmap, or CType throws
    ''' InvalidCastException, and the same instance is changed in place and returned, so the
    ''' caller's image also changes.
    ''' </summary>
    Public Function MakeImageTransparent(ByVal imageIn As System.Drawing.Image, ByVal color As System.Drawing.Color) As System.Drawing.Image

        If imageIn Is Nothing Then Return Nothing

        Dim bitmapPic As Bitmap = CType(imageIn, Bitmap)
        bitmapPic.MakeTransparent(color)

        Return bitmapPic
    End Function

    ''' <summary>
    ''' Picks a path from two resource candidates (the first wins if both exist). The first line of
    ''' UNIVERSALD.TXT overrides that choice when that file exists and has any line. If the chosen
    ''' path is an existing file, every .txt file in its folder is deleted. Any exception is
    ''' swallowed.
    ''' </summary>
    Public Sub DeleteExportFiles()
        Try
            Dim fpath As String = ""
            Dim dfo As DirectoryInfo
            Dim fio As FileInfo

            If File.Exists(ResourceStrings.GetString(427644)) Or File.Exists(ResourceStrings.GetString(427686)) Then
                If File.Exists(ResourceStrings.GetString(427644)) Then
                    fpath = ResourceStrings.GetString(427644)
                Else
                    fpath = ResourceStrings.GetString(427686)
                End If
            End If

            ' The first line of UNIVERSALD.TXT replaces the resource candidate even when that line
            ' is empty.
            If File.Exists(GetDirectoryPath(Windows.Forms.Application.ExecutablePath) & "\UNIVERSALD.TXT") = True Then
                Dim lineStrs As String()
                lineStrs = File.ReadAllLines(GetDirectoryPath(Windows.Forms.Application.ExecutablePath) & "\UNIVERSALD.TXT")
                If lineStrs.Length > 0 Then fpath = lineStrs(0)
            End If

            If File.Exists(fpath) Then
                dfo = New DirectoryInfo(GetDirectoryPath(fpath))
                ' With a three-letter extension pattern, GetFiles also matches longer extensions
                ' that start with "txt".
                For Each fio In dfo.GetFiles("*.txt")
                    fio.Delete()
                Next
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the three export CSVs in a fixed order inside one Try. If one delete throws, the
    ''' files after it are not deleted and no error reaches the caller.
    ''' </summary>
    Public Sub DeleteTempFiles()
        Try
            Dim fstr As String
            fstr = GetDirectoryPath(Windows.Forms.Application.ExecutablePath) & "\EmployeeExp.csv"
            If File.Exists(fstr) Then File.Delete(fstr)
            fstr = GetDirectoryPath(Windows.Forms.Application.ExecutablePath) & "\ServiceExp.csv"
            If File.Exists(fstr) Then File.Delete(fstr)
            fstr = GetDirectoryPath(Windows.Forms.Application.ExecutablePath) & "\ClientExp.csv"
            If File.Exists(fstr) Then File.Delete(fstr)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns at once when AppState is queued and has no phone. Otherwise it creates SchedulerForm
    ''' once and keeps it in AppState.CurrentSession. On that first creation it waits for
    ''' AutoRefresh and then hides the form unless keepVisible is set. Later calls only show the
    ''' form and bring it to the front.
    ''' </summary>
    Public Sub ShowStatusWindow(Optional keepVisible As Boolean = False)
        If AppState.IsQueued And AppState.Phone.Length = 0 Then Return
        If AppState.CurrentSession Is Nothing Then
            AppState.CurrentSession = New SchedulerForm
            AppState.CurrentSession.Show()
            If AppState.CurrentSession Is Nothing Then Return
            ' Polls once per second on the calling thread, which does nothing else until
            ' AutoRefresh becomes True.
            Do Until (AppState.CurrentSession.AutoRefresh = True)
                System.Threading.Thread.Sleep(1000)
            Loop
            If Not keepVisible Then
                AppState.CurrentSession.Hide()
            Else
                AppState.CurrentSession.BringToFront()
            End If
        Else
            AppState.CurrentSession.Show()
            AppState.CurrentSession.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens BackupConnection if needed, loads the Updates table into a new AppState.UpdateService,
    ''' and stores its first row as AppState.CurrentUpdate. When dashs is True, it copies six
    ''' counters from that row into AppState. A failed fill is swallowed, so UpdateService stays
    ''' empty and CurrentUpdate keeps its previous value.
    ''' </summary>
    Public Sub LoadUpdates(Optional dashs As Boolean = False)
        Try
            If AppState.BackupConnection.State <> ConnectionState.Open Then AppState.BackupConnection.Open()

            Dim UpdatesAdapter1 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * From Updates", AppState.BackupConnection)
            AppState.UpdateService = New k.UpdateService
            UpdatesAdapter1.Fill(AppState.UpdateService, "Updates")

            If AppState.UpdateService.Updates.Rows.Count > 0 Then
                AppState.CurrentUpdate = AppState.UpdateService.Updates.Rows(0)
                If dashs = True Then
                    AppState.LoginAttempts = AppState.CurrentUpdate.Appt
                    AppState.ErrorCount = AppState.CurrentUpdate.Client
                    AppState.RetryCount = AppState.CurrentUpdate.Service
                    AppState.SyncCount = AppState.CurrentUpdate.Retail
                    AppState.ImportCount = AppState.CurrentUpdate.Employee
                    AppState.ExportCount = AppState.CurrentUpdate.EmployeeSchedule
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' val names a column of Updates. The column is incremented on the first row and written back
    ''' through builder-generated commands; for example, a Client value of 4 becomes 5 and Update
    ''' reports 1 row. An empty table, an unknown column or a missing primary key ends in the empty
    ''' Catch, and the counter stays unchanged.
    ''' </summary>
    Public Sub IncrementUpdateCounter(val As String)
        Try
            If AppState.BackupConnection.State <> ConnectionState.Open Then AppState.BackupConnection.Open()

            Dim UpdatesAdapter1 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * From Updates", AppState.BackupConnection)
            Dim cwr As New OleDbCommandBuilder(UpdatesAdapter1)

            ' True makes the generated update parameters use column names instead of positional
            ' names.
            UpdatesAdapter1.UpdateCommand = cwr.GetUpdateCommand(True)
            UpdatesAdapter1.InsertCommand = cwr.GetInsertCommand()
            UpdatesAdapter1.DeleteCommand = cwr.GetDeleteCommand()

            Dim UpdatesDS1 As New k.UpdateService
            UpdatesAdapter1.Fill(UpdatesDS1, "Updates")

            Dim row As k.UpdateService.UpdateInfo = UpdatesDS1.Updates.Rows(0)

            ' row(val) is late-bound as Object, so the + 1 is resolved at run time against the
            ' column's actual numeric type.
            row(val) += 1
            Dim rowsAffected As Integer = UpdatesAdapter1.Update(UpdatesDS1.Updates)
            Debug.Print(CStr(row(val)))
            Debug.Print(rowsAffected & " Rows Updated")

        Catch ex As Exception
        End Try
    End Sub

    Public Sub DoNothing()
    End Sub

    ''' <summary>
    ''' A field holding a comma or a line break is put in quotes (inner quotes doubled); any other
    ''' field is written as it is.
    ''' </summary>
    Private Function CsvQuote(value As String) As String
        ' For example, Smith, Jr. becomes "Smith, Jr." and a value with both a comma and quotes
        ' has each quote doubled. Nothing is returned unchanged, which concatenation treats as
        ' empty. Quotes alone, without a comma or line break, are left as they are.
        If value Is Nothing OrElse value.IndexOfAny({","c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return value
        Return """" & value.Replace("""", """""") & """"
    End Function

    ''' <summary>
    ''' Decodes the given picture file, re-encodes it as JPEG both to memory and to logo.jpg beside
    ''' the executable, and stores the JPEG bytes in Company row 1's ImageData column.
    ''' </summary>
    Public Sub SaveImageToDatabase(sFileName As String)
        'this updates company pic
        Dim Bits As Byte()

        Dim filename As String = sFileName 'type of "c:\xxx\xxx.gif"
        Dim MyFileStream As New FileStream(filename, FileMode.Open, FileAccess.Read)
        ' A Bitmap made from a stream needs that stream open while it is used, which is why the
        ' stream is closed only after Dispose.
        Dim Img As New Bitmap(MyFileStream)

        Dim MyMs As New MemoryStream

        Img.Save(MyMs, System.Drawing.Imaging.ImageFormat.Jpeg) 'takes image object and creates contiguous block of bytes
        Img.Save(GetDirectoryPath(Windows.Forms.Application.ExecutablePath) & "\logo.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
        Img.Dispose()
        MyFileStream.Close()

        ' The upper bound is Length - 1, so the array holds exactly Length bytes (2048 bytes gives
        ' bounds 0 to 2047). Position is reset because Save leaves it at the end.
        Bits = New [Byte](CInt(MyMs.Length - 1)) {}
        MyMs.Position = 0
        MyMs.Read(Bits, 0, CInt(MyMs.Length))
        ' OleDb binds parameters by position, so the single parameter added below fills the one
        ' placeholder.
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("UPDATE Company SET ImageData = @ImageData where CompanyID = 1", AppState.SecondaryConnection)
        cmd.CommandType = CommandType.Text
        Dim param As New OleDb.OleDbParameter
        With param
            .ParameterName = "@ImageData"
            .OleDbType = OleDb.OleDbType.Binary
            .Value = Bits
        End With
        cmd.Parameters.Add(param)
        Dim n As Integer
        Try
            ' A failure is shown in a message box rather than thrown, so callers cannot tell
            ' whether the row was updated.
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            n = cmd.ExecuteNonQuery()
        Catch g As Exception
            MessageBox.Show("Exception Caught: " & g.Message)
        Finally
            cmd.Dispose()
            cmd = Nothing
            param = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' When showPicture is True, the watermark field is shown with graphicFile as its picture. Its
    ''' height is scaled by graphicSz from the current height, so a field 1440 high with a size of
    ''' 0.5 becomes 720. Alignment is 6 when graphicTp is 0 and 7 otherwise. When showPicture is
    ''' False, the field is hidden.
    ''' </summary>
    Public Sub SetReportPicture(showPicture As Boolean, graphicFile As String, graphicSz As Double,
                               graphicTp As Integer, rr As C1Report)
        If showPicture = True Then
            Dim baseHeight As Integer = 0
            ' The height is read before it is changed; calling this twice on the same report
            ' compounds the scaling.
            baseHeight = CInt(rr.Fields("LastPageWaterMark").Subreport.Fields("LastPageWaterMark").Height)

            rr.Fields("LastPageWaterMark").Visible = True
            rr.Fields("LastPageWaterMark").Subreport.Fields("LastPageWaterMark").Picture = graphicFile
            rr.Fields("LastPageWaterMark").Subreport.Fields("LastPageWaterMark").Height = graphicSz * baseHeight
            If graphicTp = 0 Then
                rr.Fields("LastPageWaterMark").Subreport.Fields("LastPageWaterMark").PictureAlign = 6
            Else
                rr.Fields("LastPageWaterMark").Subreport.Fields("LastPageWaterMark").PictureAlign = 7
            End If
        Else
            rr.Fields("LastPageWaterMark").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs a preparatory resource command first, then the query. The client filter is added only
    ''' for a positive id that differs from GetFirstClientId. The result is True only when the first
    ''' row's Last_Comm_Date is greater than 0; no row gives False.
    ''' </summary>
    Public Function HasPendingRecords(clientId As Integer) As Boolean
        Dim bxx As Boolean = False
        Dim dsAutos As DataSet
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(428072))
        Dim ss As String = ResourceStrings.GetString(428298)
        If clientId > 0 And Not (clientId = GetFirstClientId()) Then ss = ss & ResourceStrings.GetString(428474) & CStr(clientId)
        Dim AutoAdpt As New OleDb.OleDbDataAdapter(ss, AppState.SecondaryConnection)

        dsAutos = New DataSet
        AutoAdpt.Fill(dsAutos)
        If dsAutos.Tables.Count > 0 Then
            If dsAutos.Tables(0).Rows.Count > 0 Then
                bxx = If(dsAutos.Tables(0).Rows(0).Item("Last_Comm_Date") > 0, True, False)
            End If
        End If

        Return bxx
    End Function

    ''' <summary>
    ''' Appends copies of the stored header rows for tkid to the caller's target.Txn (six fields
    ''' each), then appends copies of its line rows to target.TxnLine. CurrentCount is reset to 0
    ''' and then taken from the first line's EmpID when present.
    ''' </summary>
    Public Sub CopyTransaction(ByRef target As SolvaRexDataSet, tkid As Integer)
        Dim dd As Integer
        Dim tns As SolvaRexDataSet
        Dim ss As String = ResourceStrings.GetString(428520) & CStr(tkid)
        Dim line As SolvaRexDataSet.TransactionLineRow
        Dim newTxn As SolvaRexDataSet.TxnRow
        Dim SelAdpt As New OleDbDataAdapter(ss, AppState.SecondaryConnection)
        CurrentCount = 0
        tns = New SolvaRexDataSet
        SelAdpt.Fill(tns, ResourceStrings.GetString(428584))

        For Each chg As SolvaRexDataSet.TokensRow In tns.Tokens.Rows
            newTxn = target.Txn.NewTxnRow()
            newTxn.Amount = chg.Amount
            newTxn.Client_ID = chg.Client_ID
            newTxn.TxnDate = chg.TxnDate
            newTxn.Department = chg.Department
            newTxn.Points = chg.Points
            newTxn.TicketNumber = chg.TicketNumber
            target.Txn.AddTxnRow(newTxn)
        Next

        ' Rows(0) is the target's first row, which may be a row that was there before this copy
        ' rather than a copied one.
        If target.Txn.Rows.Count > 0 Then
            target.Txn.Rows(0).Item("Status") = 0
        End If

        ss = ResourceStrings.GetString(428608) & CStr(tkid)
        SelAdpt = New OleDbDataAdapter(ss, AppState.SecondaryConnection)
        SelAdpt.Fill(tns, ResourceStrings.GetString(177790))

        dd = 0
        For Each rlln As SolvaRexDataSet.TknLineRow In tns.TknLine.Rows
            line = target.TxnLine.NewTxnLineRow()
            With line
                ' Each column is copied only when it is not null, because typed accessors throw on
                ' null; skipped columns keep the new row's defaults.
                If Not rlln.IsAmountNull() Then .Amount = rlln.Amount
                If Not rlln.IsApplyDiscountNull() Then .ApplyDiscount = rlln.ApplyDiscount
                If Not rlln.IsAverageCostNull() Then .AverageCost = rlln.AverageCost
                If Not rlln.IsCertIDNull() Then .CertID = rlln.CertID
                If Not rlln.IsClient_IDNull() Then
                    .Client_ID = rlln.Client_ID
                    ' The client name is looked up for each line through GetClientContact, not
                    ' copied from the stored line.
                    .ClientName = GetClientContact(.Client_ID, False)
                End If
                If Not rlln.IsDescriptionNull() Then .Description = rlln.Description
                If Not rlln.IsDiscountRateNull() Then .DiscountRate = rlln.DiscountRate
                If Not rlln.IsEmpIDNull() Then .EmployeeId = rlln.EmpID
                If Not rlln.IsEmpCodeNull() Then .EmpCode = rlln.EmpCode
                If Not rlln.IsItemNull() Then .Item = rlln.Item
                If Not rlln.IsItem_IDNull() Then .Item_ID = rlln.Item_ID
                If Not rlln.IsItemNumberNull() Then .ItemNumber = rlln.ItemNumber
                If Not rlln.IsItemTypeNull() Then .ItemType = rlln.ItemType
                If Not rlln.IsQtyNull() Then .Qty = rlln.Qty
                If Not rlln.IsRateNull() Then .Rate = rlln.Rate
                If Not rlln.IsTaxNull() Then .Tax = rlln.Tax
                If Not rlln.IsTaxableNull() Then .Taxable = rlln.Taxable
                If Not rlln.IsTaxRateNull() Then .TaxRate = rlln.TaxRate
                If Not rlln.IsTotalTaxNull() Then .TotalTax = rlln.TotalTax
            End With

            target.TxnLine.AddTxnLineRow(line)
            ' Only the first line counts here: if its EmpID is null, CurrentCount stays 0 even
            ' when later lines have an employee.
            If dd = 0 Then If Not rlln.IsEmpIDNull() Then CurrentCount = rlln.EmpID

            dd = dd + 1
        Next

    End Sub

    ''' <summary>
    ''' Fills a new dataset with the header and lines for tkid, sets the first header's Status to 0,
    ''' and renumbers the lines. Three lines get TxnId 0 and TxnLineID 0, 1 and 2. CurrentCount
    ''' comes from the first line's EmployeeId when present.
    ''' </summary>
    Public Function LoadTransaction(tkid As Integer) As SolvaRexDataSet
        Dim ss As String

        Dim tns As SolvaRexDataSet = New SolvaRexDataSet
        Dim SelAdpt As OleDbDataAdapter

        ss = ResourceStrings.GetString(428890)
        SelAdpt = New OleDbDataAdapter(ss, AppState.SecondaryConnection)
        CurrentCount = 0
        ' The adapter's initial command text is replaced before Fill, so only the tkid query runs.
        SelAdpt.SelectCommand.CommandText = ResourceStrings.GetString(428520) & CStr(tkid)
        SelAdpt.Fill(tns, ResourceStrings.GetString(91586))

        If tns.Txn.Rows.Count > 0 Then
            tns.Txn.Rows(0).Item("Status") = 0
        End If

        ss = ResourceStrings.GetString(428608) & CStr(tkid)
        SelAdpt = New OleDbDataAdapter(ss, AppState.SecondaryConnection)
        SelAdpt.Fill(tns, ResourceStrings.GetString(63878))

        Dim rowCount As Integer = 0
        For Each fix As SolvaRexDataSet.TransactionLineRow In tns.TxnLine.Rows
            fix.TxnId = 0
            fix.TxnLineID = rowCount
            ' Only the line numbered 0 can set CurrentCount; a null EmployeeId there leaves it at
            ' 0.
            If rowCount = 0 Then If Not fix.IsEmployeeIdNull() Then CurrentCount = fix.EmployeeId

            rowCount += 1
        Next
        Return tns
    End Function

    ''' <summary>
    ''' Runs two resource commands, each with the transaction id appended, one after the other.
    ''' </summary>
    Public Sub LogTransactionMessages(transactionId As Integer)
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(428962) & CStr(transactionId))
        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(429030) & CStr(transactionId))
    End Sub

    ''' <summary>
    ''' The two statements keyed on appt.RDate run before the two statements that write the
    ''' appointment's values. All dates use the same resource format, and the notes are placed into
    ''' the SQL text as they are.
    ''' </summary>
    Public Sub LogAppointment(appt As SchedulingDataSet.ApptRow, logTime As Date)
        Dim ss As String = ResourceStrings.GetString(26158) & appt.RDate & ResourceStrings.GetString(26240)
        DatabaseHelper.TryExecuteCommand(ss)
        ss = ResourceStrings.GetString(26246) & appt.RDate & ResourceStrings.GetString(26326)
        DatabaseHelper.TryExecuteCommand(ss)

        ss = ResourceStrings.GetString(429090)
        ss = ss & ResourceStrings.GetString(429228) & appt.RDate & ResourceStrings.GetString(429250) &
            Format(appt.ApptDate, ResourceStrings.GetString(349124)) & ResourceStrings.GetString(1858) &
            appt.Client_ID & "," & appt.ApptStat & ResourceStrings.GetString(1866) & appt.WebStat & ResourceStrings.GetString(1874)
        DatabaseHelper.TryExecuteCommand(ss)

        ss = ResourceStrings.GetString(429260)
        ss = ss & ResourceStrings.GetString(429482) & appt.RDate & ResourceStrings.GetString(429504) &
            Format(appt.ApptDate, ResourceStrings.GetString(349124)) & ResourceStrings.GetString(1858) & appt.Client_ID
        ss = ss & "," & appt.Emp_ID & "," & appt.Service_ID & "," & appt.duration & ResourceStrings.GetString(429514) &
            Format(logTime, ResourceStrings.GetString(349124)) & ResourceStrings.GetString(429526) & appt.notes & ResourceStrings.GetString(429536)
        DatabaseHelper.TryExecuteCommand(ss)
    End Sub

    ''' <summary>
    ''' The query window runs from the day before importDate to the day after, so importDate D
    ''' queries between D-1 and D+1, each formatted with its own resource format.
    ''' </summary>
    Public Function GetImportsForDate(importDate As Date) As SchedulingDataSet.SavedImportsTable
        Dim ds As SchedulingDataSet = DatabaseHelper.FillAaoDataSet(ResourceStrings.GetString(429548) &
            Format(importDate.AddDays(-1), ResourceStrings.GetString(429634)) & ResourceStrings.GetString(174912) &
            Format(importDate.AddDays(1), ResourceStrings.GetString(174876)) & ResourceStrings.GetString(75544),
            ResourceStrings.GetString(429676))
        Return ds.SavedImports
    End Function

    ''' <summary>
    ''' Writes the ids, the current time, the amount with two decimals (5 becomes 5.00) and the
    ''' notes into one resource-built command.
    ''' </summary>
    Public Sub LogPayment(recordId As Integer, relatedId As Integer, amount As Decimal, notes As String)
        Dim ss As String = ResourceStrings.GetString(429704)
        ss = ss & ResourceStrings.GetString(429862) & recordId & "," & relatedId & ResourceStrings.GetString(1808) &
            Format(Now, ResourceStrings.GetString(349124)) & ResourceStrings.GetString(1858) &
            Format(amount, "###0.00") & ResourceStrings.GetString(429882) & notes & ResourceStrings.GetString(1874)
        DatabaseHelper.TryExecuteCommand(ss)
    End Sub

End Module
End Namespace
