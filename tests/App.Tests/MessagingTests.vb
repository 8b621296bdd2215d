Imports System.Windows.Forms

' Text messages and the messaging screens; texts land in the SMS stand-in's outbox in the data folder.
<Collection("Forms")>
Public Class MessagingTests

    ' The shop's e-mail settings row, pointing at the local server.
    Private Shared Sub MailSettings(db As TestDatabase, port As Integer)
        db.Scalar("INSERT INTO EmailSettings (ID, Email, smtp, port, [user], pwd, NetPhone, Netzip) VALUES (1, 'shop@example.test', '127.0.0.1', '" & port & "', 'u', 'p', '5551234567', '12345')")
    End Sub

    ' Runs act while answering every modal window it opens (message boxes, error dialogs): the button whose text is
    ' answer, else closing it.
    Private Shared Function Answering(answer As String, act As Action) As Integer
        Dim n As Integer = 0
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If Not w.Modal Then Continue For
                                   n += 1
                                   Dim b As Button = AllControls(w).OfType(Of Button)().FirstOrDefault(Function(x) x.Text.Replace("&", "") = answer)
                                   If b IsNot Nothing Then b.PerformClick() Else w.Close()
                               Next
                           End Sub
        t.Start()
        act()
        t.Dispose()
        Return n
    End Function

    ' Shows a form as the program does, answering any dialog its start opens.
    Private Shared Sub Open(f As Form)
        Answering("OK", Sub()
                            f.Show()
                            Application.DoEvents()
                        End Sub)
    End Sub

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ' A local SMTP server for one session: gives its port; the task returns the lines it received.
    Private Shared Function MailServer(ByRef port As Integer) As Task(Of String)
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        port = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        Return Task.Run(Function()
                            Dim got As New Text.StringBuilder()
                            Using c = l.AcceptTcpClient(), s = c.GetStream(), r As New StreamReader(s), w As New StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
                                w.WriteLine("220 test")
                                Dim inData As Boolean = False
                                Do
                                    Dim line As String = r.ReadLine()
                                    If line Is Nothing Then Exit Do
                                    got.AppendLine(line)
                                    If inData Then
                                        If line = "." Then inData = False : w.WriteLine("250 ok")
                                    ElseIf line.StartsWith("DATA") Then
                                        inData = True : w.WriteLine("354 go")
                                    ElseIf line.StartsWith("QUIT") Then
                                        w.WriteLine("221 bye") : Exit Do
                                    Else
                                        w.WriteLine("250 ok")
                                    End If
                                Loop
                            End Using
                            l.Stop()
                            Return got.ToString()
                        End Function)
    End Function

    Private Shared Function Outbox(db As TestDatabase) As String()
        Dim f As String = Path.Combine(db.Folder, "sms-outbox.txt")
        Return If(File.Exists(f), File.ReadAllLines(f), New String() {})
    End Function

    ' Job 1: e-mail or text one person from the sender dialog (as the client file opens it).
    ' A text the gateway refuses is reported as failed, not as sent.
    <Fact>
    Public Sub ARefusedTextIsReportedAsFailed()
        Using db As New TestDatabase()
            MailSettings(db, 25)
            Session.AppState.EnableAlerts = False
            Dim shown As String = ""
            Using f As New Dialogs6.EmailSenderForm With {.DefaultPhone = "12"}
                Open(f)
                f.cbTexting.Checked = True
                f.tbMessage.Text = "Running late"
                Dim t As New Timer With {.Interval = 100}
                AddHandler t.Tick, Sub()
                                       For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If Not w.Modal Then Continue For
                                           ' The message box draws its text itself; its string fields hold it.
                                           For Each fi In w.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String))
                                               shown &= CStr(fi.GetValue(w)) & " "
                                           Next
                                           w.Close()
                                       Next
                                   End Sub
                t.Start()
                f.Button1.PerformClick()
                t.Dispose()
            End Using
            Assert.Contains("Failed to send text", shown)
            Assert.Empty(Outbox(db))
        End Using
    End Sub

    ' Job 1 by e-mail: the sender dialog, as the client file opens it, mails the client through the server of the shop's
    ' settings row, handed over in AppState.RowSet as the program does after its settings load.
    <Fact>
    Public Sub TheSenderDialogMailsTheClientThroughTheShopsServer()
        Using db As New TestDatabase()
            Dim port As Integer
            Dim server = MailServer(port)
            Dim settings = New SolvaRex.SolvaRexDataSet().EmailSettings
            Dim row = CType(settings.NewRow(), SolvaRex.SolvaRexDataSet.EmailSettingsRow)
            row.Email = "shop@example.test" : row.smtp = "127.0.0.1" : row.port = CStr(port)
            settings.Rows.Add(row)
            Session.AppState.RowSet = row
            Using f As New Dialogs6.EmailSenderForm With {.DefaultEmail = "ann@example.test"}
                f.tbSendTo.Text = f.DefaultEmail
                Open(f)
                f.tbSubject.Text = "Your visit" : f.tbMessage.Text = "See you at ten"
                Answering("OK", Sub() f.Button1.PerformClick())
            End Using
            Session.AppState.RowSet = Nothing
            Assert.True(server.Wait(10000))
            Assert.Contains("RCPT TO:<ann@example.test>", server.Result)
            Assert.Contains("Subject: Your visit", server.Result)
            Assert.Equal("", Session.AppState.SecondaryPath)
        End Using
    End Sub

    ' Jobs 2 (e-mail settings) and 3 (phone messaging setup) stop at the hidden name of the typed EmailSettings table, and
    ' 4 (template editor) is opened by nothing: no test.
    ' Job 5: the campaign's terms need a name and the tick before OK is offered.
    <Fact>
    Public Sub TheCampaignTermsNeedANameAndTheTick()
        Using f As New Acceptance.AgreementForm()
            Open(f)
            f.CheckBox1.Checked = True
            f.TextBox1.Text = "   "
            Assert.False(f.OK_Button.Enabled)
            f.TextBox1.Text = "Ann Lee"
            Assert.True(f.OK_Button.Enabled)
            f.CheckBox1.Checked = False
            Assert.False(f.OK_Button.Enabled)
        End Using
    End Sub

    ' Job 6: appointment texts get their tags filled, are cut to 160 characters, and go one per recipient.
    <Fact>
    Public Sub AppointmentTextsFillTheTagsKeep160AndGoOnePerRecipient()
        Using db As New TestDatabase()
            Session.AppState.CompanyName = "5550000000" : Session.AppState.State = "Glow Salon" : Session.AppState.EnableAlerts = False
            Dim clients As DataTable = CType(New SolvaRex.SolvaRexDataSet(), DataSet).Tables("Client")
            Dim ann As DataRow = clients.NewRow() : ann("Fname") = "Ann" : ann("Lname") = "Lee" : ann("ApptDate") = #12/20/2026 10:30:00 AM#
            Dim bob As DataRow = clients.NewRow() : bob("Fname") = "Bob" : bob("Lname") = "Ray"
            Dim sms As New App.Messaging.SmsNotifier()
            Assert.Equal("queued", sms.SendAppointmentSms(ann, "5551112222", "Hi <fn> <ln>, see you <at>. <ph>" & New String("x"c, 200)))
            Assert.Equal("queued", sms.SendAppointmentSms(bob, "5553334444", "Hi <fn>, book at <ph>"))
            Dim sent = Outbox(db).Select(Function(l) l.Split(ControlChars.Tab)).ToArray()
            Assert.Equal({"+15551112222", "+15553334444"}, sent.Select(Function(x) x(3)).ToArray())
            Assert.Equal(160, sent(0)(4).Length)
            Assert.StartsWith("Hi Ann Lee, see you " & Format(ann("ApptDate"), "t") & ". Glow Salonxx", sent(0)(4))
            Assert.Equal("Hi Bob, book at Glow Salon", sent(1)(4))
        End Using
    End Sub

    ' Job 7's queue (the pass itself stops at the hidden typed EmailSettings name): rows the sender queues get their key
    ' from the database, so a pass drops appointments after tomorrow and re-arms (confirm 0) the ones still to come.
    <Fact>
    Public Sub TheReminderQueueDropsLaterAppointmentsAndReArmsTheOthers()
        Using db As New TestDatabase(), f As New AppointmentReminders.ReminderForm()
            Session.AppState.SecondaryConnection.Open()
            Dim ds As New SolvaRex.SolvaRexDataSet()
            For Each d As Date In {Today, Today.AddDays(3)}
                Dim r = ds.Email.NewEmailRow()
                r.Client_ID = 7 : r.last = "O'Hara" : r.first = "Ann" : r.email = "ann@example.test" : r.emailtype = 0
                r.appt_date = d : r.appt_time = "10:30" : r.senddate = Today : r.Appt_ID = 0
                Assert.True(f.InsertEmailRow(r))
            Next
            db.Scalar("UPDATE tblEmail SET confirm = 1")
            f.RequeueUnsentEmails()
            Assert.Equal(1L, CLng(db.Scalar("SELECT COUNT(*) FROM tblEmail")))
            Assert.Equal("0", CStr(db.Scalar("SELECT confirm FROM tblEmail WHERE last = 'O''Hara'")))
        End Using
    End Sub

    ' Job 7: each tick of the main window's timer runs a pass of the background sender, which purges rows sent over a
    ' year ago, and re-arms the timer for the next pass (settings as the settings load leaves them in SettingsCache).
    <Fact>
    Public Sub EachTimerTickRunsAReminderPassThatPurgesOldRows()
        Using db As New TestDatabase(), f As New App.MainMenu.MainForm()
            Session.AppState.IsExpired = True : Session.AppState.EnableSync = False : Session.AppState.IsEnabledByDefault = True
            Session.AppState.EnableAlerts = True : Session.AppState.IsActive = False
            Session.AppState.SettingsCache = New SolvaRex.SolvaRexDataSet()
            Session.AppState.SettingsCache.EmailSettings.Rows.Add(Session.AppState.SettingsCache.EmailSettings.NewRow())
            db.Scalar("INSERT INTO tblEmailRules (SenReminder) VALUES (0)")
            For pass As Integer = 1 To 2
                db.Scalar("INSERT INTO tblEmail (last, senddate, confirm) VALUES ('Old', '2020-01-02', '1')")
                Answering("OK", Sub() f.OnPeriodicCheck(Nothing, EventArgs.Empty))
                Assert.Equal(0L, CLng(db.Scalar("SELECT COUNT(*) FROM tblEmail")))
            Next
        End Using
    End Sub

    ' Job 8: the text button raises Clicked for a click on its label or itself.
    <Fact>
    Public Sub TheTextButtonRaisesClicked()
        Using f As New Form(), b As New TextButtonControls.TextButton()
            f.Controls.Add(b) : f.Show()
            Dim clicks As Integer = 0
            AddHandler b.Clicked, Sub(s, e) If s Is b Then clicks += 1
            Dim onClick = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            onClick.Invoke(b.BtnText, {EventArgs.Empty})
            onClick.Invoke(b, {EventArgs.Empty})
            Assert.Equal(2, clicks)
        End Using
    End Sub

    ' The client SMS list's Save Changes keeps a template name still being typed (the box keeps the focus). The
    ' marketing page, which opens this list, does not show under Mono: its start stops at its templates' hidden query.
    <Fact>
    Public Sub TheClientSmsListSavesATemplateNameStillBeingTyped()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO SmsBlastMsgt (SmsDescription, SmsMsg) VALUES ('Spring', 'Hi')")
            Using f As New ClientSms.SmsBlastForm()
                Open(f)
                f.SMSTextBox.Focus()
                f.SMSTextBox.Text = "Autumn"
                f.ToolStripButton1.PerformClick()
                Assert.Equal("Autumn", CStr(db.Scalar("SELECT SmsDescription FROM SmsBlastMsgt")))
            End Using
        End Using
    End Sub

    ' Job 1 for a report, as the report screens open the sender with the saved file: a reply whose file cannot be sent is
    ' reported once as failed, and no plain e-mail is tried after it.
    <Fact>
    Public Sub AReportReplyThatFailsIsNotSentAgainAsPlainEmail()
        Using db As New TestDatabase()
            Dim settings = New SolvaRex.SolvaRexDataSet().EmailSettings
            Dim row = CType(settings.NewRow(), SolvaRex.SolvaRexDataSet.EmailSettingsRow)
            row.Email = "shop@example.test" : row.smtp = "127.0.0.1" : row.port = "1"
            settings.Rows.Add(row)
            Session.AppState.RowSet = row
            Dim shown As Integer
            Using f As New Dialogs6.EmailSenderForm With {.DefaultEmail = "ann@example.test", .IsReply = True, .PendingId = Path.Combine(db.Folder, "Sales.pdf")}
                f.tbSendTo.Text = f.DefaultEmail
                Open(f)
                f.tbSubject.Text = "Sales report" : f.tbMessage.Text = "Attached"
                shown = Answering("OK", Sub() f.Button1.PerformClick())
            End Using
            Session.AppState.RowSet = Nothing
            Assert.Equal(1, shown)
        End Using
    End Sub
End Class
