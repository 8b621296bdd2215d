' Runs one batch pass over the tblEmail outbox. The pass prunes old rows and queues new
' confirmation, reminder, birthday, welcome, thank-you and long-time rows into tblEmail. It then
' reads back the rows due today and sends each one by SMS, by email or both, logging every send.
' The generators all insert through InsertEmailRow. Confirmation, reminder and birthday rows are
' skipped when IsReminderEmailSent or IsBusinessDayEmailSent reports an existing row; welcome,
' thank-you and long-time rows are skipped when EmailExists does. State is shared through AppState
' (SecondaryConnection, the ValueSet rules row, flags and settings rows) and through the form
' fields acurSys and the cached SMS texts, which must be loaded before SendReminderEmails runs.
Imports System.Data.OleDb
Imports SpiceLogic.WinHTMLEditor
Imports SolvaRex
Imports Session
Imports DataAccess
Imports Utilities
Imports Logging
Imports AppointmentMail
Imports App.Messaging

Namespace AppointmentReminders
''' <summary>
''' The form's visible work is the send pass. It keeps acurSys and three cached SMS texts in fields,
''' so they live as long as the form instance.
''' </summary>
Public Class ReminderForm

    ''' <summary>
    ''' The pass runs only when AppState.IsEnabledByDefault is set; otherwise the only effect is one
    ''' ResSMS_Invalid line in the user's text log. The Finally block closes the form, so a load
    ''' runs the pass at most once.
    ''' </summary>
    Private Sub BackOfficeReminders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If AppState.IsEnabledByDefault = True Then
            System.Diagnostics.Debug.WriteLine(SysCnst.DbgWriteLoadBO)
            Try
                ' With alerts off, appointments are imported from the server first. A failed
                ' import shuts down the session, the report settings and the other forms before
                ' leaving.
                If AppState.EnableAlerts = False Then
                    If AppointmentUtilities.ImportAppointmentsFromServer(True) = False Then
                        If AppState.CurrentSession Is Nothing = False Then
                            AppState.CurrentSession.ForceClose = True
                        End If
                        AppState.ReportSettings.BypassExitChecks = True
                        AppState.ReportSettings.Close()
                        AppointmentUtilities.CloseOtherForms(Me)
                        Me.Close()
                        ' Exit Sub inside the Try still runs the Finally block, so ResetPopupGuard
                        ' and Me.Close happen on this path as well.
                        Exit Sub
                    ElseIf AppState.IsLoggedIn = True Then
                        Me.Close()
                        Exit Sub
                    End If
                End If
                ' Every command in this form runs on SecondaryConnection, so it must be open
                ' before any of the steps below.
                If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                    AppState.SecondaryConnection.Open()
                End If
                ' acurSys is the first tblEmailRules row. If the table is empty, Rows(0) throws,
                ' the outer Catch swallows it, and the whole pass is skipped.
                acurSys = CType(DatabaseHelper.FillPbDataSet("SELECT  * from tblEmailRules ", "EmailRules").EmailRules.Rows(0), SolvaRexDataSet.EmailRulesRow)
                If AppState.IsQueued = True Then
                    ' In queued mode, SenReminder for this run is taken from whether Auto.cng
                    ' exists next to the executable. This changes only the in-memory row; nothing
                    ' here saves it.
                    acurSys.SenReminder = System.IO.File.Exists(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "\" & "Auto.cng")
                End If
                AppState.RowSet = CType(AppState.SettingsCache.EmailSettings.Rows(0), SolvaRexDataSet.EmailSettingsRow)
                ' A failure while archiving the settings file is swallowed so that the send steps
                ' still run.
                If AppState.SysFlag1 = False Then
                    Try
                        AppointmentUtilities.ArchiveSettingsFile()
                    Catch ex As Exception

                    End Try
                End If

                ' Order matters: old rows are pruned, then SendAppointmentConfirmation sets
                ' AppState.ValueSet, which SendBeforeBirthday and SendClientFollowUps read. New
                ' rows are queued before QueueReminderEmails and SendReminderEmails pick up what
                ' is due.
                WriteDeleteSentList()
                SendAppointmentConfirmation()
                SendBeforeBirthday()
                SendClientFollowUps()

                AppointmentUtilities.QueueReminderEmails()

                SendReminderEmails()

            Catch ex As Exception

            Finally
                AppState.ReportSettings.ResetPopupGuard()
                System.Diagnostics.Debug.WriteLine(SysCnst.DbgWriteExitBO)
                Me.Close()
            End Try

        Else
            ' The disabled path only writes a log line and does not close the form.
            Dim im As New TextLogWriter(AppState.UserName, True)
            im.WriteLine(SysCnst.ResSMS_Invalid, False)
            im.Close()
        End If

    End Sub
    ''' <summary>
    ''' Set only by the Load handler. GetEmailType and SendReminderEmails read it, and the timer
    ''' pass reuses the value from Load.
    ''' </summary>
    Dim acurSys As SolvaRexDataSet.EmailRulesRow
    ''' <summary>
    ''' The first argument is written into the confirm column, and the second selects the tblEmail
    ''' row by uid. Returns True when at least one row changed; errors give False.
    ''' </summary>
    Private Function WriteConfirm(ByVal uid As Integer, ByVal ct As Integer) As Boolean
        Dim oCmd As New OleDbCommand
        Dim Results As Boolean = False
        Dim smt As String = "UPDATE tblEmail SET confirm = " & uid & " where uid =" & ct
        Try
            oCmd.CommandText = smt
            oCmd.Connection = AppState.SecondaryConnection
            Results = (oCmd.ExecuteNonQuery() <> 0)
        Catch ex As System.Exception

        End Try
        Return Results
    End Function


    ''' <summary>
    ''' Two deletes run on one command. If run on day D, the first removes every row with a senddate
    ''' before D-360, and the second removes confirmed rows (confirm=1) with a senddate before D-10.
    ''' The result reflects only the second delete.
    ''' </summary>
    Private Function WriteDeleteSentList() As Boolean
        Dim oCmd As New OleDbCommand
        Dim Results As Boolean = False
        Dim smt As String = "delete from tblEmail where  senddate < cdate('" & Format(Today.AddDays(-360), "yyyy-MM-dd") & "')"
        Try
            oCmd.CommandText = smt
            oCmd.Connection = AppState.SecondaryConnection
            Results = (oCmd.ExecuteNonQuery() <> 0)
            smt = "delete from tblEmail where  confirm=1 and  senddate < cdate('" & Format(Today.AddDays(-10), "yyyy-MM-dd") & "')"
            oCmd.CommandText = smt
            Results = (oCmd.ExecuteNonQuery() <> 0)
        Catch ex As System.Exception

        End Try
        Return Results
    End Function

    ''' <summary>
    ''' Reads the tblEmailText row with this uid and returns its plain message, or its HtmlFile when
    ''' useHtml is set. Returns an empty string when no row matches.
    ''' </summary>
    Private Function GetTemplate(ByVal uid As Integer, ByVal useHtml As Boolean) As String
        Dim strMessage As String = ""
        Dim EmailTextX As SolvaRexDataSet = DatabaseHelper.FillPbDataSet("SELECT  * from tblEmailText where uid=" & uid, "EmailText")
        If EmailTextX.EmailText.Rows.Count > 0 Then
            Dim EmailText As SolvaRexDataSet.EmailTextRow = CType(EmailTextX.EmailText.Rows(0), SolvaRexDataSet.EmailTextRow)
            If useHtml = False Then
                strMessage = EmailText.message
            Else
                strMessage = EmailText.HtmlFile
            End If
        End If


        Return strMessage

    End Function
    ''' <summary>
    ''' Same lookup as GetTemplate, returning the SubLine column, or an empty string when the uid
    ''' has no row.
    ''' </summary>
    Private Function GetSubLine(ByVal uid As Integer) As String
        Dim strMessage As String = ""
        Dim EmailTextX As SolvaRexDataSet = DatabaseHelper.FillPbDataSet("SELECT  * from tblEmailText where uid=" & uid, "EmailText")
        If EmailTextX.EmailText.Rows.Count > 0 Then
            Dim EmailText As SolvaRexDataSet.EmailTextRow = CType(EmailTextX.EmailText.Rows(0), SolvaRexDataSet.EmailTextRow)
            strMessage = EmailText.SubLine
        End If

        Return strMessage
    End Function
    ''' <summary>
    ''' Maps a tblEmail emailtype to a tblEmailText uid through the acurSys columns. For example,
    ''' type 4 uses acurSys.wuid and type 0 uses cuid. Types 7 and 8 pass through unchanged, and
    ''' anything else, including -2, maps to uid 1. acurSys must be loaded first or this throws.
    ''' </summary>
    Private Function GetEmailType(idx As Integer) As Integer
        Dim cret As Integer

        cret = 1
        Select Case idx
            Case 5
                cret = acurSys.tuid
            Case 6
                cret = acurSys.luid
            Case 0
                cret = acurSys.cuid
            Case 1
                cret = acurSys.ruid
            Case 2
                cret = acurSys.buid
            Case 3
                cret = acurSys.auid
            Case 4
                cret = acurSys.wuid
            Case 7
                cret = 7
            Case 8
                cret = 8

            Case Else
                cret = 1
        End Select


        Return cret
    End Function

    ''' <summary>
    ''' An empty string means the text is not yet loaded. Once a tblSMS text is read it is kept for
    ''' the life of the form. A fallback text is not cached, so the table is queried again on the
    ''' next call.
    ''' </summary>
    Dim SMSMsg As String = ""
    Dim SMSSingleMsg As String = "", SMSMultiMsg As String = ""
    ''' <summary>
    ''' Returns the tblSMS row with uid 14, or a fixed fallback text when that row is missing.
    ''' </summary>
    Private Function GetService() As String
        Dim strMessage As String = SMSMsg
        If SMSMsg.Length = 0 Then
            Dim EmailText As SolvaRexDataSet = DatabaseHelper.FillPbDataSet("SELECT  * from tblSMS where uid=14", "SMSText")
            If EmailText.SMSText.Rows.Count > 0 Then
                strMessage = EmailText.SMSText.Rows(0).Item("sms")
                SMSMsg = strMessage
            Else
                strMessage = "Please call for an appointment"
            End If
        End If

        Return strMessage

    End Function
    ''' <summary>
    ''' Same caching pattern as GetService, using tblSMS uid 15 and the SMSSingleMsg field.
    ''' </summary>
    Private Function GetSingle() As String
        Dim strMessage As String = SMSSingleMsg
        If SMSSingleMsg.Length = 0 Then
            Dim EmailText As SolvaRexDataSet = DatabaseHelper.FillPbDataSet("SELECT  * from tblSMS where uid=15", "SMSText")
            If EmailText.SMSText.Rows.Count > 0 Then
                strMessage = EmailText.SMSText.Rows(0).Item("sms")
                SMSSingleMsg = strMessage
            Else
                strMessage = "Please Call for an appointment"
            End If
        End If

        Return strMessage

    End Function

    ''' <summary>
    ''' Same caching pattern, using tblSMS uid 16 and the SMSMultiMsg field.
    ''' </summary>
    Private Function GetMulti() As String
        Dim strMessage As String = SMSMultiMsg

        If SMSMultiMsg.Length = 0 Then
            Dim EmailText As SolvaRexDataSet = DatabaseHelper.FillPbDataSet("SELECT  * from tblSMS where uid=16", "SMSText")
            If EmailText.SMSText.Rows.Count > 0 Then
                strMessage = EmailText.SMSText.Rows(0).Item("sms")
                SMSMultiMsg = strMessage
            Else
                strMessage = "CP:Please Call for an appointment"
            End If
        End If

        Return strMessage

    End Function

    ''' <summary>
    ''' Fixed text with SysCnst.cSpace appended. It is used for type 0 SMS when not in queued mode.
    ''' </summary>
    Private Function GetSingleMsg() As String
        Dim apptMsg As String = "CP: You have been scheduled for an appointment"


        apptMsg = apptMsg & SysCnst.cSpace
        Return apptMsg

    End Function

    Private Function GetMultiMsg() As String
        Dim apptMsg As String = "You have been scheduled for the following appointments"


        apptMsg = apptMsg & SysCnst.cSpace
        Return apptMsg

    End Function
    Private Function GetServiceMsg() As String

        Dim apptMsg As String = "You are past due for an appointment"

        apptMsg = apptMsg & SysCnst.cSpace
        Return apptMsg

    End Function

    ''' <summary>
    ''' Sends the rows due today. The outbox is reset first, then each due row is joined to its
    ''' Clients row, templated, and sent by SMS and/or email. Every successful send is logged
    ''' through LogEmailSent.
    ''' </summary>
    Private Sub SendReminderEmails()

        Dim MessageX As SolvaRexDataSet = New SolvaRexDataSet

        ' This runs after the generation steps in the same pass, so it also removes rows those
        ' steps just queued for appointments beyond tomorrow.
        RequeueUnsentEmails()
        AppState.ColumnSet = CType(AppState.SettingsCache.EmailTemplate.Rows(0), SolvaRexDataSet.EmailTemplateRow)
        AppState.RowSet = CType(AppState.SettingsCache.EmailSettings.Rows(0), SolvaRexDataSet.EmailSettingsRow)
        Dim xApptEmail As SolvaRexDataSet.EmailRow
        ' LoadAppointmentsForDate renames its result table to Email, so its rows land in
        ' MessageX.Email.
        MessageX.Merge(LoadAppointmentsForDate(Today))

        Dim olscriptX As New AppointmentMailer
        Dim strMessage1 As String
        Dim strEmail As String
        Dim strMessage As SolvaRexDataSet.ClientRow
        Dim CphMessage1 As String
        Dim strSubLine As String
        Dim sms As Boolean
        Dim SendMsg As Boolean
        Dim xnow As Date
        Dim toWlst2 As String

        For Each xApptEmail In MessageX.Email.Rows
            Try
            ' The lookup sits inside the per-row Try. A client id with no Clients row throws
            ' here and skips only this row; the rest of the pass still goes out.
            strMessage = CType(DatabaseHelper.FillPbDataSet("SELECT  * from Clients where clientid=" & xApptEmail.Client_ID, "Client").Client.Rows(0), SolvaRexDataSet.ClientRow)
            If xApptEmail.Isappt_timeNull() = False Then
                ' The stored date and the text time are combined into one DateTime on the
                ' in-memory client row, which the mailer receives.
                strMessage.ApptDate = CDate(Format(xApptEmail.appt_date, "yyyy-MM-dd") & " " & xApptEmail.appt_time)
            End If

            ' A null Appt_ID becomes 0 so that the typed assignment to the client row does not
            ' throw.
            If xApptEmail.IsAppt_IDNull() Then
                xApptEmail.Appt_ID = 0
            End If
            strMessage.Appt_ID = xApptEmail.Appt_ID

            ' The text body, HTML body and subject each query tblEmailText separately, all using
            ' the uid from GetEmailType.
            strMessage1 = GetTemplate(GetEmailType(xApptEmail.emailtype), False)
            'check if sms
            CphMessage1 = ""
            strEmail = GetTemplate(GetEmailType(xApptEmail.emailtype), True)
            strSubLine = GetSubLine(GetEmailType(xApptEmail.emailtype))
            sms = False
            SendMsg = True
            toWlst2 = ""
            If AppState.IsQueued = True Then
                If xApptEmail.emailtype < 2 Then
                    If acurSys.SenReminder = True And xApptEmail.emailtype = 0 Then
                        Dim ApptDate As Date = xApptEmail.appt_date
                        If ApptDate > Today.AddDays(-1) And ApptDate < Today.AddDays(1) Then
                            xApptEmail.email = "x@x.x"
                        End If
                    Else
                        xApptEmail.emailtype = -2
                        SendMsg = False
                        sms = False
                    End If
                End If
            End If
            If AppState.IsStopped And AppState.IsExpired Then
                SendMsg = (Not xApptEmail.email = "x@x.x")
                Select Case xApptEmail.emailtype
                    Case 0, 1, 2, 3, 7, 8
                        If strMessage.UseSMS Then
                            If Not strMessage.IsArea3Null() Then
                                If Not strMessage.IsPhone3Null() Then
                                    toWlst2 = strMessage.Area3.Trim & strMessage.Phone3.Trim.Replace(SysCnst.cDash, "")
                                    If toWlst2.Length > 0 Then
                                        ' For type 0, queued mode takes the cached tblSMS text;
                                        ' otherwise the fixed sentence is used.
                                        If xApptEmail.emailtype = 0 Then
                                            If AppState.IsQueued = True Then
                                                CphMessage1 = GetSingle()
                                            Else
                                                CphMessage1 = GetSingleMsg()
                                            End If

                                            strSubLine = SysCnst.MsgAptC
                                        End If
                                        If xApptEmail.emailtype = 1 Then
                                            CphMessage1 = GetService()
                                            strSubLine = SysCnst.MsgAptC
                                        End If
                                        ' Types 2 and 3 share one SMS text and subject.
                                        If xApptEmail.emailtype = 3 Or xApptEmail.emailtype = 2 Then
                                            CphMessage1 = GetServiceMsg()
                                            strSubLine = SysCnst.MsgAptBD
                                        End If
                                        If xApptEmail.emailtype = 7 Then
                                            CphMessage1 = GetMultiMsg()
                                            strSubLine = SysCnst.MsgAptMC
                                        End If
                                        If xApptEmail.emailtype = 8 Then
                                            CphMessage1 = GetMulti()
                                            strSubLine = SysCnst.MsgAptMC
                                        End If
                                        ' The sms flag is set only when the client has UseSMS, a
                                        ' non-null area and phone, and a non-empty combined
                                        ' number.
                                        sms = True

                                    End If
                                End If
                            End If
                        End If
                End Select

            End If

                ' And binds tighter than Or here, so an SMS goes out when the hour is 9 through
                ' 21, or at any hour when EnableAlerts is set. Outside those hours SendMsg is also
                ' cleared, so the row is not emailed either. A sent SMS is logged with sms True
                ' and Email False.
                If (sms And AppState.SysFlag0 = False) Then
                    xnow = Now
                    If xnow.Hour > 8 And xnow.Hour < 22 Or AppState.EnableAlerts = True Then

                        Dim bx As New SmsNotifier
                        bx.SendAppointmentSms(strMessage, toWlst2, CphMessage1)
                        LogEmailSent(xApptEmail.uid, Now, toWlst2, True, False)
                    Else
                        SendMsg = False

                    End If
                End If
                ' Type 3 rows are never emailed; they can only go out as SMS.
                SendMsg = (SendMsg And Not xApptEmail.emailtype = 3)

                If SendMsg Then
                    ' When a phone number was built, the logged recipient list becomes the phone
                    ' number, SysCnst.sSemiC, then the email address. Otherwise it is just the
                    ' email address.
                    If toWlst2.Length > 0 Then
                        toWlst2 = toWlst2 & SysCnst.sSemiC & xApptEmail.email
                    Else
                        toWlst2 = xApptEmail.email
                    End If
                    ' When IsReady is set, the HTML template goes through the editor control. Its
                    ' images are registered on olscriptX, the plain text body comes from the
                    ' editor, and both are sent to the row's address. Otherwise the plain template
                    ' is sent through SendAppointmentEmail. Either path logs only on success.
                    If AppState.IsReady = True Then
                        Dim wsd As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
                        wsd = New SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor()
                        wsd.DocumentHtml = strEmail

                        olscriptX.AddEmbeddedImages(wsd.DocumentHtml, wsd.Content.GetAllImageSrcs())
                        strMessage1 = wsd.Content.GetBodyText()
                        If olscriptX.SendTemplatedEmail(strMessage, olscriptX.EmbeddedBody, strMessage1, strSubLine, xApptEmail.email, False, "") = True Then
                            LogEmailSent(xApptEmail.uid, Now, toWlst2, sms, True)
                        End If

                    Else
                        If olscriptX.SendAppointmentEmail(strMessage, strMessage1, strSubLine, "") = True Then
                            LogEmailSent(xApptEmail.uid, Now, toWlst2, sms, True)
                        End If
                    End If
                End If
            Catch ex As Exception
            End Try

        Next

    End Sub
    ''' <summary>
    ''' The SQL text comes from AppointmentUtilities.BuildFilterClause. Returns True when at least
    ''' one row was affected; errors give False.
    ''' </summary>
    Public Function LogEmailSent(ByVal uid As Integer, ByVal ct As Date, Optional ByVal semail As String = "", Optional ByVal sms As Boolean = False, Optional ByVal Email As Boolean = False) As Boolean
        Dim oCmd As New OleDbCommand
        Dim Results As Boolean = False
        Dim smt As String = AppointmentUtilities.BuildFilterClause(uid, ct, semail, sms, Email)
        Try
            oCmd.CommandText = smt
            oCmd.Connection = AppState.SecondaryConnection
            Results = (oCmd.ExecuteNonQuery() <> 0)
        Catch ex As System.Exception

        End Try
        Return Results
    End Function

    ''' <summary>
    ''' Deletes rows for appointments after tomorrow, then sets confirm=0 on each remaining row
    ''' whose appointment is after yesterday, using one UPDATE per row. The failure handling of each
    ''' statement is left to DatabaseHelper.TryExecuteCommand.
    ''' </summary>
    Public Sub RequeueUnsentEmails()
        Dim strSQL As String = " delete *  from tblEmail where appt_date > cdate('" & Format(Today.AddDays(1), "yyyy-MM-dd") & "')"
        DatabaseHelper.TryExecuteCommand(strSQL)
        strSQL = "SELECT * from tblEmail where appt_date > cdate('" & Format(Now.AddDays(-1), "yyyy-MM-dd") & "')"
        Dim MessageX As SolvaRexDataSet = New SolvaRexDataSet
        MessageX = DatabaseHelper.FillPbDataSet(strSQL, "Email")
        Dim xApptEmail As SolvaRexDataSet.EmailRow
        For Each xApptEmail In MessageX.Email.Rows
            strSQL = "Update tblEmail set confirm=0 where uid=" & xApptEmail.uid
            DatabaseHelper.TryExecuteCommand(strSQL)

        Next

    End Sub


    ''' <summary>
    ''' Fills a plain DataSet from the BuildDateRangeText query and renames its first table to Email
    ''' so Merge lands in the typed table. Any error returns an empty typed set.
    ''' </summary>
    Public Function LoadAppointmentsForDate(ByVal RptDate As Date) As SolvaRexDataSet
        Dim BoSqlAdapter2 As New OleDb.OleDbDataAdapter : Dim BoSqlDataSet As New DataSet

        Dim tmpTable As New SolvaRexDataSet
        Try

            BoSqlAdapter2.SelectCommand = New OleDbCommand
            BoSqlAdapter2.SelectCommand.CommandText = AppointmentUtilities.BuildDateRangeText(RptDate)
            BoSqlAdapter2.SelectCommand.Connection = AppState.SecondaryConnection
            BoSqlAdapter2.Fill(BoSqlDataSet)
            If BoSqlDataSet.Tables.Count > 0 Then
                BoSqlDataSet.Tables(0).TableName = "Email"
                tmpTable.Merge(BoSqlDataSet.Tables("Email"))
            End If
        Catch ex As Exception

        End Try
        Return tmpTable
    End Function

    ''' <summary>
    ''' Same fill-and-rename pattern, using the BuildExpiryNotice query and the ApptEmail table.
    ''' Errors give an empty set, so no confirmation or reminder rows get queued.
    ''' </summary>
    Public Function LoadTodayAppointments() As SolvaRexDataSet
        Dim BoSqlAdapter2 As New OleDbDataAdapter : Dim BoSqlDataSet2 As New DataSet

        Dim tmpTable1 As New SolvaRexDataSet
        Try

            BoSqlAdapter2.SelectCommand = New OleDbCommand
            BoSqlAdapter2.SelectCommand.CommandText = AppointmentUtilities.BuildExpiryNotice(Today)
            BoSqlAdapter2.SelectCommand.Connection = AppState.SecondaryConnection
            BoSqlAdapter2.Fill(BoSqlDataSet2)
            If BoSqlDataSet2.Tables.Count > 0 Then
                BoSqlDataSet2.Tables(0).TableName = "ApptEmail"
                tmpTable1.Merge(BoSqlDataSet2.Tables("ApptEmail"))
            End If
        Catch ex As Exception

        End Try
        Return tmpTable1
    End Function

    ''' <summary>
    ''' Same pattern, using the BuildMonthRangeLabel query; SendBeforeBirthday consumes the result.
    ''' </summary>
    Public Function LoadBeforeBusinessDayAppointments() As SolvaRexDataSet
        Dim BoSqlAdapter2 As New OleDbDataAdapter : Dim BoSqlDataSet2 As New DataSet

        Dim tmpTable1 As New SolvaRexDataSet
        Try

            BoSqlAdapter2.SelectCommand = New OleDbCommand
            BoSqlAdapter2.SelectCommand.CommandText = AppointmentUtilities.BuildMonthRangeLabel(Today)
            BoSqlAdapter2.SelectCommand.Connection = AppState.SecondaryConnection
            BoSqlAdapter2.Fill(BoSqlDataSet2)
            If BoSqlDataSet2.Tables.Count > 0 Then
                BoSqlDataSet2.Tables(0).TableName = "ApptEmail"
                tmpTable1.Merge(BoSqlDataSet2.Tables("ApptEmail"))
            End If
        Catch ex As Exception

        End Try
        Return tmpTable1
    End Function
    ''' <summary>
    ''' Same pattern, using the BuildPreviousMonthLabel query; SendClientFollowUps uses it for
    ''' welcome rows.
    ''' </summary>
    Public Function LoadWelcomeClients() As SolvaRexDataSet
        Dim BoSqlAdapter2 As New OleDbDataAdapter : Dim BoSqlDataSet2 As New DataSet

        Dim tmpTable1 As New SolvaRexDataSet
        Try

            BoSqlAdapter2.SelectCommand = New OleDbCommand
            BoSqlAdapter2.SelectCommand.CommandText = AppointmentUtilities.BuildPreviousMonthLabel(Today)
            BoSqlAdapter2.SelectCommand.Connection = AppState.SecondaryConnection
            BoSqlAdapter2.Fill(BoSqlDataSet2)
            If BoSqlDataSet2.Tables.Count > 0 Then
                BoSqlDataSet2.Tables(0).TableName = "ApptEmail"
                tmpTable1.Merge(BoSqlDataSet2.Tables("ApptEmail"))
            End If
        Catch ex As Exception

        End Try
        Return tmpTable1
    End Function
    ''' <summary>
    ''' Same pattern, using the BuildMonthHeader query; SendClientFollowUps uses it for thank-you
    ''' rows.
    ''' </summary>
    Public Function LoadThankYouClients() As SolvaRexDataSet
        Dim BoSqlAdapter2 As New OleDbDataAdapter : Dim BoSqlDataSet2 As New DataSet

        Dim tmpTable1 As New SolvaRexDataSet
        Try

            BoSqlAdapter2.SelectCommand = New OleDbCommand
            BoSqlAdapter2.SelectCommand.CommandText = AppointmentUtilities.BuildMonthHeader(Today)
            BoSqlAdapter2.SelectCommand.Connection = AppState.SecondaryConnection
            BoSqlAdapter2.Fill(BoSqlDataSet2)
            If BoSqlDataSet2.Tables.Count > 0 Then
                BoSqlDataSet2.Tables(0).TableName = "ApptEmail"
                tmpTable1.Merge(BoSqlDataSet2.Tables("ApptEmail"))
            End If
        Catch ex As Exception

        End Try
        Return tmpTable1
    End Function

    ''' <summary>
    ''' Reads the Results column of the first row returned by the BuildTimeSlotText query; nonzero
    ''' means a row exists. No row or an error gives False, and the caller then queues a new row.
    ''' </summary>
    Public Function IsReminderEmailSent(ByVal Client_ID As Integer, ByVal isType As Integer, ByVal SendDate As Date) As Boolean
        Dim BoSqlAdapter2 As New OleDbDataAdapter : Dim BoSqlDataSet2 As New DataSet
        Dim RecFound As Boolean = False
        Try

            BoSqlAdapter2.SelectCommand = New OleDbCommand
            BoSqlAdapter2.SelectCommand.CommandText = AppointmentUtilities.BuildTimeSlotText(Client_ID, isType, SendDate)
            BoSqlAdapter2.SelectCommand.Connection = AppState.SecondaryConnection
            BoSqlAdapter2.Fill(BoSqlDataSet2)
            If BoSqlDataSet2.Tables.Count > 0 Then
                If BoSqlDataSet2.Tables(0).Rows.Count > 0 Then
                    RecFound = Not BoSqlDataSet2.Tables(0).Rows(0).Item("Results") = 0

                End If
            End If
        Catch ex As Exception

        End Try
        Return RecFound
    End Function

    ''' <summary>
    ''' Same check as IsReminderEmailSent, using the BuildTimeSlotTag query; the birthday rows rely
    ''' on it.
    ''' </summary>
    Public Function IsBusinessDayEmailSent(ByVal Client_ID As Integer, ByVal isType As Integer, ByVal SendDate As Date) As Boolean
        Dim BoSqlAdapter2 As New OleDbDataAdapter : Dim BoSqlDataSet2 As New DataSet
        Dim RecFound As Boolean = False
        Try

            BoSqlAdapter2.SelectCommand = New OleDbCommand
            BoSqlAdapter2.SelectCommand.CommandText = AppointmentUtilities.BuildTimeSlotTag(Client_ID, isType, SendDate)
            BoSqlAdapter2.SelectCommand.Connection = AppState.SecondaryConnection
            BoSqlAdapter2.Fill(BoSqlDataSet2)
            If BoSqlDataSet2.Tables.Count > 0 Then
                If BoSqlDataSet2.Tables(0).Rows.Count > 0 Then
                    RecFound = Not BoSqlDataSet2.Tables(0).Rows(0).Item("Results") = 0

                End If
            End If
        Catch ex As Exception

        End Try
        Return RecFound
    End Function

    Private Function ValidEmailAddress(ByVal item As String) As Boolean
        Dim SUccess As Boolean = True
        Try
        Catch ex As Exception

        End Try

        Return SUccess
    End Function

    ''' <summary>
    ''' Builds a literal INSERT, doubling single quotes in text columns and writing dates as
    ''' #yyyy-MM-dd# literals. confirm and uid are not set here. The text is built outside the Try,
    ''' so an unset typed column throws to the caller, while a failed execute only returns False.
    ''' </summary>
    Public Function InsertEmailRow(ByVal xRow As SolvaRexDataSet.EmailRow) As Boolean
        Dim oCmd As New OleDbCommand
        Dim Results As Boolean = False
        Dim smt As String = "INSERT INTO tblEmail (Client_ID, last, first, emailtype, appt_date, appt_time, senddate, email, Appt_ID) "
        smt = smt & "VALUES ("
        smt = smt & xRow.Client_ID & ", '" & xRow.last.Replace("'", "''") & "', '" & xRow.first.Replace("'", "''") & "', "
        smt = smt & xRow.emailtype & ", " & Format(xRow.appt_date, "\#yyyy-MM-dd\#") & ", '" & xRow.appt_time.Replace("'", "''") & "', " & Format(xRow.senddate, "\#yyyy-MM-dd\#") & ", '" & xRow.email.Replace("'", "''") & "', " & xRow.Appt_ID & ")"
        Try
            oCmd.CommandText = smt
            oCmd.Connection = AppState.SecondaryConnection
            Results = (oCmd.ExecuteNonQuery() <> 0)
        Catch ex As System.Exception

        End Try
        Return Results
    End Function

    ''' <summary>
    ''' AppState.Locale holds one character per weekday, Monday first. DayOfWeek 0 (Sunday) is moved
    ''' to position 7, and "0" means closed. For example, with "1111100" Saturday (6) and Sunday (7)
    ''' are closed. Locale must have at least seven characters.
    ''' </summary>
    Private Function IsClosedDay(ByVal dayIndex As Integer) As Boolean
        Dim isClosed As Boolean = False
        If dayIndex = 0 Then dayIndex = 7
        isClosed = AppState.Locale.Substring(dayIndex - 1, 1) = "0"
        Return isClosed
    End Function

    ''' <summary>
    ''' Steps back one day at a time until an open day is reached. With "1111100", a Sunday goes
    ''' back to Friday. If every day is closed, the loop never ends.
    ''' </summary>
    Private Function GetValidSenddate(ByVal xDate As Date) As Date
        Do While IsClosedDay(CInt(xDate.DayOfWeek))
            xDate = xDate.AddDays(-1)
        Loop
        Return xDate
    End Function

    ''' <summary>
    ''' Loads candidate appointments and sets AppState.ValueSet, which the later generators read. It
    ''' then makes two passes over the same rows: type 0 confirmations and type 1 reminders. When a
    ''' send flag is off, every queued row of that type is deleted instead.
    ''' </summary>
    Private Sub SendAppointmentConfirmation()
        Dim MaillmessageX As SolvaRexDataSet
        MaillmessageX = New SolvaRexDataSet

        MaillmessageX.Merge(LoadTodayAppointments())
        AppState.ValueSet = CType(AppState.SettingsCache.EmailRules.Rows(0), SolvaRexDataSet.EmailRulesRow)
        Dim xApptList As SolvaRexDataSet.ApptEmailRow

        If AppState.ValueSet.SendConfirmation = True Then
            For Each xApptList In MaillmessageX.ApptEmail.Rows
                If xApptList.UseSMS And xApptList.IsEmailNull() Then
                    xApptList.Email = "x@x.x"
                ElseIf xApptList.UseSMS And xApptList.Email.Trim.Length = 0 Then
                    xApptList.Email = "x@x.x"
                End If

                If xApptList.IsEmailNull() = False Then
                    If Trim(xApptList.Email).Length > 0 Then
                        xApptList.Email = Trim(xApptList.Email)
                        If ValidEmailAddress(xApptList.Email) = True Then
                            ' The existence check runs per client, type and appointment date, so a
                            ' second pass over the same appointment queues nothing.
                            If IsReminderEmailSent(xApptList.Client_ID, 0, xApptList.ApptDate) = False Then
                                'if record exists skip
                                WriteConfirm(xApptList.uid, 0)
                                Dim Aptrow As SolvaRexDataSet.EmailRow = MaillmessageX.Email.NewEmailRow()
                                Aptrow.Client_ID = xApptList.Client_ID
                                Aptrow.emailtype = 0
                                Aptrow.last = Trim(xApptList.Lname.Replace(SysCnst.cSingleQ, ""))
                                Aptrow.first = Trim(xApptList.Fname.Replace(SysCnst.cSingleQ, ""))
                                Aptrow.email = Trim(xApptList.Email.Replace(SysCnst.cSingleQ, ""))
                                Aptrow.appt_date = xApptList.ApptDate
                                Aptrow.appt_time = Format(xApptList.ApptDate, SysCnst.MSTimeFormat)
                                Aptrow.Appt_ID = xApptList.uid
                                Dim xDate As Date = Today

                                ' The send date is today, or today minus scDays when scNow is off,
                                ' moved back to an open day. For example, scDays 2 on a Monday
                                ' gives Saturday, which becomes Friday under "1111100". This row
                                ' is inserted even when that date is in the past.
                                If AppState.ValueSet.scNow = False Then
                                    xDate = xDate.AddDays(-AppState.ValueSet.scDays)
                                End If
                                Aptrow.senddate = GetValidSenddate(xDate)

                                If InsertEmailRow(Aptrow) Then
                                End If
                            End If
                        End If
                    End If
                End If

            Next

        Else
            DatabaseHelper.TryExecuteCommand("delete * from  tblEmail where emailtype=0")
        End If
        If AppState.ValueSet.SenReminder = True Then


            For Each xApptList In MaillmessageX.ApptEmail.Rows
                If xApptList.UseSMS And xApptList.IsEmailNull() Then
                    xApptList.Email = "x@x.x"
                ElseIf xApptList.UseSMS And xApptList.Email.Trim.Length = 0 Then
                    xApptList.Email = "x@x.x"
                End If

                If xApptList.IsEmailNull() = False Then
                    If Trim(xApptList.Email).Length > 0 Then
                        xApptList.Email = Trim(xApptList.Email)
                        If ValidEmailAddress(xApptList.Email) = True Then
                            If IsReminderEmailSent(xApptList.Client_ID, 1, xApptList.ApptDate) = False Then
                                'if record exists skip
                                WriteConfirm(xApptList.uid, 1)
                                Dim Aptrow As SolvaRexDataSet.EmailRow = MaillmessageX.Email.NewEmailRow()
                                Aptrow.Client_ID = xApptList.Client_ID
                                Aptrow.emailtype = 1
                                Aptrow.last = Trim(xApptList.Lname.Replace(SysCnst.cSingleQ, ""))
                                Aptrow.first = Trim(xApptList.Fname.Replace(SysCnst.cSingleQ, ""))
                                Aptrow.email = Trim(xApptList.Email.Replace(SysCnst.cSingleQ, ""))
                                Aptrow.appt_date = xApptList.ApptDate
                                Aptrow.appt_time = Format(xApptList.ApptDate, SysCnst.MSTimeFormat)
                                Aptrow.Appt_ID = xApptList.uid
                                ' The send date is the appointment minus srDays: for example,
                                ' Thursday minus 3 is Monday. It is moved back to an open day, but
                                ' the date-not-past test uses the unadjusted date.
                                Dim xDate As Date = xApptList.ApptDate.AddDays(-AppState.ValueSet.srDays)
                                Aptrow.senddate = xDate
                                Aptrow.senddate = GetValidSenddate(xDate)
                                If xDate >= Today Then
                                    If InsertEmailRow(Aptrow) Then
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Else

            DatabaseHelper.TryExecuteCommand("delete * from tblemail where emailtype=1")
        End If

    End Sub




    ''' <summary>
    ''' Queues type 2 (before) and type 3 (on the day) rows for each client's month and day carried
    ''' into the current year. As in SendAppointmentConfirmation, a disabled flag deletes every
    ''' queued row of that type.
    ''' </summary>
    Private Sub SendBeforeBirthday()
        Dim MaillmessageX As SolvaRexDataSet
        MaillmessageX = New SolvaRexDataSet
        MaillmessageX.Merge(LoadBeforeBusinessDayAppointments())
        Dim xApptList As SolvaRexDataSet.ApptEmailRow
        Dim xNewDate As Date
        Dim xSaveDAte As Date



        If AppState.ValueSet.SendBeforeBDay = True Then
            For Each xApptList In MaillmessageX.ApptEmail.Rows
                If xApptList.UseSMS And xApptList.IsEmailNull() Then
                    xApptList.Email = "x@x.x"
                ElseIf xApptList.UseSMS And xApptList.Email.Trim.Length = 0 Then
                    xApptList.Email = "x@x.x"
                End If

                If xApptList.IsEmailNull() = False Then
                    If Trim(xApptList.Email).Length > 0 Then
                        xApptList.Email = Trim(xApptList.Email)
                        If ValidEmailAddress(xApptList.Email) = True Then
                            Try
                                ' CDate parses "MM-dd-" plus the current year. A 29 February date
                                ' fails in a non-leap year, and the Catch retries with 28
                                ' February, so the row is keyed to 28 February this year.
                                xNewDate = CDate(Format(xApptList.ApptDate, "MM-dd-") & Year(Today))
                            Catch ex As Exception
                                If (xApptList.ApptDate.Month = 2) And (xApptList.ApptDate.Day > 28) Then

                                    xApptList.ApptDate = DateSerial(xApptList.ApptDate.Year, 2, 28)
                                    xNewDate = CDate(Format(xApptList.ApptDate, "MM-dd-") & Year(Today))
                                End If
                            End Try
                            If IsBusinessDayEmailSent(xApptList.Client_ID, 2, xNewDate) = False Then

                                Dim Aptrow As SolvaRexDataSet.EmailRow = MaillmessageX.Email.NewEmailRow()
                                Aptrow.Client_ID = xApptList.Client_ID
                                Aptrow.emailtype = 2
                                Aptrow.last = Trim(xApptList.Lname.Replace(SysCnst.cSingleQ, ""))
                                Aptrow.first = Trim(xApptList.Fname.Replace(SysCnst.cSingleQ, ""))
                                Aptrow.email = Trim(xApptList.Email.Replace(SysCnst.cSingleQ, ""))
                                Aptrow.appt_date = xNewDate
                                Aptrow.appt_time = ""
                                Aptrow.Appt_ID = 0
                                ' The send date is the day minus sbDays, moved back to an open
                                ' day, and the row is inserted only if that date is today or
                                ' later.
                                xNewDate = xNewDate.AddDays(-AppState.ValueSet.sbDays)

                                Aptrow.senddate = GetValidSenddate(xNewDate)
                                If Aptrow.senddate >= Today Then
                                    If InsertEmailRow(Aptrow) Then
                                    End If
                                End If

                            End If

                        End If

                    End If
                End If
            Next

        Else

            DatabaseHelper.TryExecuteCommand("delete * from  tblEmail where emailtype=2")
        End If
        ' Reuses the same loaded rows. ApptDate may already have been moved to 28 February by the
        ' loop above.
        If AppState.ValueSet.SendAfterBDay = True Then
            For Each xApptList In MaillmessageX.ApptEmail.Rows
                If xApptList.UseSMS And xApptList.IsEmailNull() Then
                    xApptList.Email = "x@x.x"
                ElseIf xApptList.UseSMS And xApptList.Email.Trim.Length = 0 Then
                    xApptList.Email = "x@x.x"
                End If

                If xApptList.IsEmailNull() = False Then
                    If Trim(xApptList.Email).Length > 0 Then
                        xApptList.Email = Trim(xApptList.Email)
                        If ValidEmailAddress(xApptList.Email) = True Then
                            Try
                                xSaveDAte = CDate(Format(xApptList.ApptDate, "MM-dd-") & Year(Today))
                            Catch ex As Exception
                                If (xApptList.ApptDate.Month = 2) And (xApptList.ApptDate.Day > 28) Then

                                    xApptList.ApptDate = DateSerial(xApptList.ApptDate.Year, 2, 28)
                                    xSaveDAte = CDate(Format(xApptList.ApptDate, "MM-dd-") & Year(Today))
                                End If
                            End Try
                            If IsBusinessDayEmailSent(xApptList.Client_ID, 3, xSaveDAte) = False Then

                                Dim Aptrow As SolvaRexDataSet.EmailRow = MaillmessageX.Email.NewEmailRow()
                                Aptrow.Client_ID = xApptList.Client_ID
                                Aptrow.emailtype = 3
                                Aptrow.last = Trim(xApptList.Lname.Replace(SysCnst.cSingleQ, ""))
                                Aptrow.first = Trim(xApptList.Fname.Replace(SysCnst.cSingleQ, ""))
                                Aptrow.email = Trim(xApptList.Email.Replace(SysCnst.cSingleQ, ""))
                                Aptrow.appt_date = xSaveDAte
                                Aptrow.appt_time = ""
                                Aptrow.Appt_ID = 0
                                ' The on-the-day row keeps the day itself as its send date, moved
                                ' back to the previous open day when that day is closed.
                                xSaveDAte = xSaveDAte.AddDays(0)
                                Aptrow.senddate = GetValidSenddate(xSaveDAte)
                                If Aptrow.senddate >= Today Then
                                    If InsertEmailRow(Aptrow) Then
                                    End If
                                End If

                            End If

                        End If

                    End If
                End If
            Next

        Else

            DatabaseHelper.TryExecuteCommand("delete * from tblemail where emailtype=3")
        End If

    End Sub
    ''' <summary>
    ''' Builds a count query for one client and one emailtype; the second parameter is the
    ''' emailtype. While any matching row remains in tblEmail, types 4, 5 and 6 are not queued again
    ''' for that client.
    ''' </summary>
    Public Function BuildEmailKey(ByVal uid As Integer, ByVal toWlst2 As Integer) As String
        Dim GetSql As String = "SELECT Count(*) As Results from tblEmail where "
        GetSql = GetSql & " CLIENT_ID =" & uid & " And emailtype =" & toWlst2 & " "
        Return GetSql
    End Function
    ''' <summary>
    ''' Runs the given count query and reads Results from its first row. Nonzero means a row exists;
    ''' no row or an error gives False.
    ''' </summary>
    Public Function EmailExists(ByVal smt As String) As Boolean
        Dim BoSqlAdapter2 As New OleDbDataAdapter : Dim BoSqlDataSet2 As New DataSet

        Dim emailExist As Boolean = False
        Try

            BoSqlAdapter2.SelectCommand = New OleDbCommand
            BoSqlAdapter2.SelectCommand.CommandText = smt
            BoSqlAdapter2.SelectCommand.Connection = AppState.SecondaryConnection
            BoSqlAdapter2.Fill(BoSqlDataSet2)
            If BoSqlDataSet2.Tables.Count > 0 Then
                If BoSqlDataSet2.Tables(0).Rows.Count > 0 Then
                    emailExist = Not BoSqlDataSet2.Tables(0).Rows(0).Item("Results") = 0

                End If
            End If
        Catch ex As Exception

        End Try
        Return emailExist
    End Function
    ''' <summary>
    ''' Queues welcome (4), thank-you (5) and long-time (6) rows. A null send flag is set to False
    ''' in memory before it is tested. Each disabled kind runs a SysCnst command text instead.
    ''' </summary>
    Private Sub SendClientFollowUps()
        Dim xMessage As SolvaRexDataSet
        xMessage = New SolvaRexDataSet

        xMessage.Merge(LoadWelcomeClients())
        Dim xApptList As SolvaRexDataSet.ApptEmailRow

        If AppState.ValueSet.IsSendWelcomeNull() = True Then
            AppState.ValueSet.SendWelcome = False
        End If
        If AppState.ValueSet.IsSendLongTimeNull() = True Then
            AppState.ValueSet.SendLongTime = False
        End If
        If AppState.ValueSet.IsSendThankYouNull() = True Then
            AppState.ValueSet.SendThankYou = False
        End If

        If AppState.ValueSet.SendWelcome = True Then
            For Each xApptList In xMessage.ApptEmail.Rows
                If xApptList.IsEmailNull() = False Then

                    If Trim(xApptList.Email).Length > 0 Then
                        xApptList.Email = Trim(xApptList.Email)
                        If ValidEmailAddress(xApptList.Email) = True Then
                            If xApptList.IsLastInNull() = True Then


                            Else
                                ' Only clients last seen within the past month qualify. Their send
                                ' date is LastIn plus swDays, with SysCnst.wcDays when null. For
                                ' example, a visit 10 days ago with swDays 14 gives a date 4 days
                                ' ahead, so the row is queued.
                                Dim xNewDate As Date = CDate(Format(xApptList.LastIn, "yyyy-MM-dd"))
                                If xNewDate >= Today.AddMonths(-1) Then
                                    If EmailExists(BuildEmailKey(xApptList.Client_ID, 4)) = False Then
                                        Dim Aptrow As SolvaRexDataSet.EmailRow = xMessage.Email.NewEmailRow()
                                        Aptrow.Client_ID = xApptList.Client_ID
                                        Aptrow.emailtype = 4
                                        Aptrow.last = Trim(xApptList.Lname.Replace(SysCnst.cSingleQ, ""))
                                        Aptrow.first = Trim(xApptList.Fname.Replace(SysCnst.cSingleQ, ""))
                                        Aptrow.email = Trim(xApptList.Email.Replace(SysCnst.cSingleQ, ""))
                                        Aptrow.appt_date = xNewDate
                                        Aptrow.appt_time = ""
                                        Aptrow.Appt_ID = 0
                                        If AppState.ValueSet.IsswDaysNull() = True Then
                                            AppState.ValueSet.swDays = CInt(SysCnst.wcDays)
                                        End If

                                        xNewDate = xNewDate.AddDays(AppState.ValueSet.swDays)
                                        Aptrow.senddate = xNewDate
                                        If xNewDate >= Today Then
                                            If InsertEmailRow(Aptrow) Then
                                            End If
                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If
                End If

            Next

        Else
            DatabaseHelper.TryExecuteCommand(SysCnst.DbgWriteSndLgTime)

        End If
        If AppState.ValueSet.SendThankYou = True Then
            ' xMessage is replaced with the thank-you rows, so the long-time pass below walks this
            ' set rather than the welcome set.
            xMessage = New SolvaRexDataSet

            xMessage.Merge(LoadThankYouClients())

            For Each xApptList In xMessage.ApptEmail.Rows
                If xApptList.IsEmailNull() = False Then

                    If Trim(xApptList.Email).Length > 0 Then
                        xApptList.Email = Trim(xApptList.Email)
                        If ValidEmailAddress(xApptList.Email) = True Then

                            If xApptList.IsLastInNull() = True Then


                            Else
                                Dim xNewDate As Date = CDate(Format(xApptList.LastIn, "yyyy-MM-dd"))
                                If xNewDate >= Today.AddMonths(-1) Then
                                    If EmailExists(BuildEmailKey(xApptList.Client_ID, 5)) = False Then
                                        Dim Aptrow As SolvaRexDataSet.EmailRow = xMessage.Email.NewEmailRow()
                                        Aptrow.Client_ID = xApptList.Client_ID
                                        Aptrow.emailtype = 5
                                        Aptrow.last = Trim(xApptList.Lname.Replace(SysCnst.cSingleQ, ""))
                                        Aptrow.first = Trim(xApptList.Fname.Replace(SysCnst.cSingleQ, ""))
                                        Aptrow.email = Trim(xApptList.Email.Replace(SysCnst.cSingleQ, ""))
                                        Aptrow.appt_date = xNewDate
                                        Aptrow.appt_time = ""
                                        Aptrow.Appt_ID = 0
                                        If AppState.ValueSet.IsskDaysNull() = True Then
                                            AppState.ValueSet.skDays = 0
                                        End If

                                        ' skDays defaults to 0, so the send date is LastIn itself,
                                        ' and with that default the row is queued only for a visit
                                        ' dated today.
                                        xNewDate = xNewDate.AddDays(AppState.ValueSet.skDays)
                                        Aptrow.senddate = xNewDate
                                        If xNewDate >= Today Then
                                            If InsertEmailRow(Aptrow) Then
                                            End If
                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If
                End If

            Next

        Else
            DatabaseHelper.TryExecuteCommand(SysCnst.debugWrLgT)

        End If



        ' Walks whichever rows xMessage holds: the thank-you rows when SendThankYou ran, otherwise
        ' the welcome rows.
        If AppState.ValueSet.SendLongTime = True Then
            For Each xApptList In xMessage.ApptEmail.Rows
                If xApptList.IsEmailNull() = False Then

                    If Trim(xApptList.Email).Length > 0 Then
                        xApptList.Email = Trim(xApptList.Email)
                        If ValidEmailAddress(xApptList.Email) = True Then

                            If xApptList.IsLastInNull() = True Then


                            Else
                                Dim xNewDate As Date = CDate(Format(xApptList.LastIn, "yyyy-MM-dd"))
                                If AppState.ValueSet.IsltDaysNull() = True Then
                                    AppState.ValueSet.ltDays = 120
                                End If
                                ' ltDays defaults to 120. A client qualifies when the last visit
                                ' is at least ltDays ago and no more than a year ago. For example,
                                ' 200 days ago qualifies and 30 days ago does not. The row is sent
                                ' today.
                                If xNewDate <= Today.AddDays(-AppState.ValueSet.ltDays) And xNewDate >= Today.AddYears(-1) Then
                                    If EmailExists(BuildEmailKey(xApptList.Client_ID, 6)) = False Then
                                        Dim Aptrow As SolvaRexDataSet.EmailRow = xMessage.Email.NewEmailRow()
                                        Aptrow.Client_ID = xApptList.Client_ID
                                        Aptrow.emailtype = 6
                                        Aptrow.last = Trim(xApptList.Lname.Replace(SysCnst.cSingleQ, ""))
                                        Aptrow.first = Trim(xApptList.Fname.Replace(SysCnst.cSingleQ, ""))
                                        Aptrow.email = Trim(xApptList.Email.Replace(SysCnst.cSingleQ, ""))
                                        Aptrow.appt_date = xNewDate
                                        Aptrow.appt_time = ""
                                        Aptrow.Appt_ID = 0
                                        xNewDate = Today
                                        Aptrow.senddate = xNewDate
                                        If xNewDate >= Today Then
                                            If InsertEmailRow(Aptrow) Then
                                            End If
                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If
                End If

            Next

        Else
            DatabaseHelper.TryExecuteCommand(SysCnst.DbgWriteNoSldLgTime)

        End If
    End Sub


    ''' <summary>
    ''' Repeats the generate-and-send steps without the import, the tblEmailRules reload, the
    ''' Auto.cng check and the archive, so acurSys keeps its value from Load. The timer stays
    ''' disabled while the pass runs so ticks cannot overlap, and Finally turns it back on even
    ''' after an error.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If AppState.IsEnabledByDefault = True Then
            Timer1.Enabled = False
            Try
                If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                    AppState.SecondaryConnection.Open()
                End If

                WriteDeleteSentList()
                SendAppointmentConfirmation()
                SendBeforeBirthday()
                SendClientFollowUps()

                AppointmentUtilities.QueueReminderEmails()

                SendReminderEmails()

            Catch ex As Exception

            Finally

                Timer1.Enabled = True
            End Try

        End If

    End Sub

End Class
End Namespace
