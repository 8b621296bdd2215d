Imports System.Windows.Forms

' E-mail and text messages (issue 14). Mail goes to a local SMTP server (Debian's python3-aiosmtpd, started on a free
' loopback port for the test and stopped by it); texts land in the SMS stand-in's outbox in the data folder.
<Collection("Forms")>
Public Class MessagingTests

    ' A local SMTP server that prints each message it receives; Received stops it and returns what it printed.
    Private NotInheritable Class SmtpSink
        Implements IDisposable
        Public ReadOnly Port As Integer
        Private ReadOnly _server As Process
        Private ReadOnly _out As New Text.StringBuilder()

        Public Sub New()
            Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            l.Start() : Port = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
            _server = New Process With {.StartInfo = New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:" & Port) With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}}
            AddHandler _server.OutputDataReceived, Sub(s, e)
                                                       SyncLock _out
                                                           _out.AppendLine(e.Data)
                                                       End SyncLock
                                                   End Sub
            _server.Start()
            _server.BeginOutputReadLine()
            For i As Integer = 1 To 100
                Try
                    Using c As New Net.Sockets.TcpClient("127.0.0.1", Port)
                        Exit For
                    End Using
                Catch ex As Net.Sockets.SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
        End Sub

        Public Function Received() As String
            For i As Integer = 1 To 30
                SyncLock _out
                    If _out.ToString().Contains("END MESSAGE") Then Exit For
                End SyncLock
                Threading.Thread.Sleep(100)
            Next
            SyncLock _out
                Return _out.ToString()
            End SyncLock
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If Not _server.HasExited Then _server.Kill()
            _server.WaitForExit(5000)
            _server.Dispose()
        End Sub
    End Class

    ' The shop's e-mail settings row, pointing at the local server.
    Private Shared Sub MailSettings(db As TestDatabase, port As Integer)
        db.Scalar("INSERT INTO EmailSettings (ID, Email, smtp, port, [user], pwd, NetPhone, Netzip) VALUES (1, 'shop@example.test', '127.0.0.1', '" & port & "', 'u', 'p', '5551234567', '12345')")
    End Sub

    ' Types a value into a bound control and leaves it.
    Private Shared Sub Enter(c As Control, value As Object)
        Dim b As Binding = c.DataBindings(0)
        CallByName(c, b.PropertyName, CallType.Let, value)
        b.WriteValue()
    End Sub

    ' Runs act while answering every modal window it opens: the button whose text is answer, else closing it.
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

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Private Shared Function Outbox(db As TestDatabase) As String()
        Dim f As String = Path.Combine(db.Folder, "sms-outbox.txt")
        Return If(File.Exists(f), File.ReadAllLines(f), New String() {})
    End Function

    ' Job 1: e-mail or text one person from the sender dialog (as the client file opens it).
    <Fact>
    Public Sub TheSenderDialogMailsOnePersonOrTextsThem()
        Using db As New TestDatabase(), smtp As New SmtpSink()
            MailSettings(db, smtp.Port)
            Session.AppState.CompanyName = "5550000000" : Session.AppState.EnableAlerts = False
            Using f As New Dialogs6.EmailSenderForm With {.DefaultEmail = "ann@example.test", .DefaultPhone = "5557654321"}
                f.Show() : Application.DoEvents()
                f.tbSendTo.Text = f.DefaultEmail : f.tbSubject.Text = "Your visit" : f.tbMessage.Text = "See you soon"
                Assert.Equal(1, Answering("OK", Sub() f.Button1.PerformClick()))
                Assert.Equal("", Session.AppState.SecondaryPath)
                Assert.True(f.IsDisposed OrElse Not f.Visible)
            End Using
            Dim mail As String = smtp.Received()
            Assert.Contains("To: ann@example.test", mail)
            Assert.Contains("Subject: Your visit", mail)
            Using f As New Dialogs6.EmailSenderForm With {.DefaultEmail = "ann@example.test", .DefaultPhone = "5557654321"}
                f.Show() : Application.DoEvents()
                f.cbTexting.Checked = True
                f.tbMessage.Text = "Running late"
                Answering("OK", Sub() f.Button1.PerformClick())
            End Using
            Assert.Equal({"+15550000000", "+15557654321", "Running late"}, Outbox(db).Single().Split(ControlChars.Tab).Skip(2).ToArray())
        End Using
    End Sub

    ' A text the gateway refuses is reported as failed, not as sent.
    <Fact>
    Public Sub ARefusedTextIsReportedAsFailed()
        Using db As New TestDatabase()
            MailSettings(db, 25)
            Session.AppState.EnableAlerts = False
            Dim shown As String = ""
            Using f As New Dialogs6.EmailSenderForm With {.DefaultPhone = "12"}
                f.Show() : Application.DoEvents()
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

    ' Job 2: SMTP account and reminder rules are saved; the test mail goes to the shop's own address.
    <Fact>
    Public Sub EmailSettingsAndRulesAreSavedAndATestMailGoesOut()
        Using db As New TestDatabase(), smtp As New SmtpSink()
            db.Scalar("INSERT INTO EmailSettings (ID, NetPhone) VALUES (1, '5551234567')")
            Using f As New EmailReminders.EmailSettingsForm()
                f.Show() : Application.DoEvents()
                Assert.Equal("4567", f.phone.Text)
                f.cbAutoPort.Checked = False
                Enter(f.Email, "shop@example.test") : Enter(f.Server, "127.0.0.1") : Enter(f.Port, CStr(smtp.Port))
                Enter(f.User, "u") : Enter(f.pwd, "p")
                Answering("OK", Sub() f.Button1.PerformClick())
                f.TabControl1.SelectedTab = f.TabPage2 : Application.DoEvents()
                Enter(f.cbAppointment, True) : Enter(f.rbAppt, True) : Enter(f.daysbeforeappt, "2")
                f.btn_close.PerformClick()
            End Using
            Dim mail As String = smtp.Received()
            Assert.Contains("To: shop@example.test", mail)
            Assert.Contains("Subject: Sample", mail)
            Assert.Equal("127.0.0.1|" & smtp.Port, CStr(db.Scalar("SELECT smtp || '|' || port FROM EmailSettings WHERE ID = 1")))
            Assert.Equal(1L, CLng(db.Scalar("SELECT COUNT(*) FROM EmailRules WHERE SendConfirmation <> 0 AND scDays = 2")))
            Assert.True(CBool(CType(Session.AppState.SettingsCache, DataSet).Tables("EmailRules").Rows(0)("SendConfirmation")))
        End Using
    End Sub

    ' Job 3: the phone messaging setup saves the account phone; the account check is refused by the server stand-in.
    <Fact>
    Public Sub PhoneMessagingSetupSavesThePhoneAndTheAccountCheckIsRefused()
        Using db As New TestDatabase()
            Using f As New EmailSettingsUi.EmailSettingsForm()
                f.Show() : Application.DoEvents()
                f.AreaCode.Text = "555" : f.Suffix.Text = "123" : f.phone.Text = "4567"
                Session.AppState.IsExpired = True
                Answering("OK", Sub() f.Button15.PerformClick())
                Assert.False(Session.AppState.IsExpired)
                f.Button12.PerformClick()
            End Using
            Assert.Equal("5551234567", CStr(db.Scalar("SELECT NetPhone FROM EmailSettings WHERE ID = 1")))
            Assert.Equal("5551234567", Session.AppState.Details)
        End Using
    End Sub

    ' Job 4: an HTML template gets a merge field, is saved, and a sample goes to the shop's address.
    <Fact>
    Public Sub TheTemplateEditorInsertsAFieldSavesAndSendsASample()
        Using db As New TestDatabase(), smtp As New SmtpSink()
            MailSettings(db, smtp.Port)
            Session.AppState.RowSet = CType(DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM EmailSettings", "EmailSettings"), DataSet).Tables("EmailSettings").Rows(0)
            Dim template As String = Path.Combine(db.Folder, "confirm.html")
            File.WriteAllText(template, "<html><body><p>Dear </p></body></html>")
            Using f As New App.DocumentEditor.EditorForm With {.FilePath = template}
                f.Show() : Application.DoEvents()
                f.PopulateFields(0)
                f.cboFields.SelectedIndex = f.cboFields.Items.IndexOf("FullName")
                f.Button5.PerformClick()
                Assert.Contains("FullName", f.WinFormHtmlEditor1.DocumentHtml)
                Assert.Equal(2, Answering("Yes", Sub() f.Button4.PerformClick()))
            End Using
            Assert.Contains("FullName", File.ReadAllText(template))
            Dim mail As String = smtp.Received()
            Assert.Contains("Subject: Template Email Sample", mail)
            Assert.Contains("To: shop@example.test", mail)
        End Using
    End Sub

    ' Job 5: the campaign's terms need a name and the tick before OK is offered.
    <Fact>
    Public Sub TheCampaignTermsNeedANameAndTheTick()
        Using f As New Acceptance.AgreementForm()
            f.Show() : Application.DoEvents()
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
            Assert.Equal("failed", sms.SendAppointmentSms(bob, "12", "Hi <fn>"))
            Dim sent = Outbox(db).Select(Function(l) l.Split(ControlChars.Tab)).ToArray()
            Assert.Equal({"+15551112222", "+15553334444"}, sent.Select(Function(x) x(3)).ToArray())
            Assert.Equal(160, sent(0)(4).Length)
            Assert.StartsWith("Hi Ann Lee, see you " & Format(ann("ApptDate"), "t") & ". Glow Salonxx", sent(0)(4))
            Assert.Equal("Hi Bob, book at Glow Salon", sent(1)(4))
        End Using
    End Sub

    ' Job 7, the part that runs today: one pass of the background sender purges rows sent long ago, drops the queued rows
    ' of reminder types that are turned off, closes, and lets the main window's timer show it again. (Loading what is
    ' due stops at AppointmentUtilities' SQL builders, which hold another program's SQL.)
    <Fact>
    Public Sub ABackgroundPassPurgesOldRowsAndReArmsTheMainWindowsTimer()
        Using db As New TestDatabase()
            MailSettings(db, 25)
            db.Scalar("INSERT INTO tblEmailRules (ID) VALUES (1)")
            For Each r In {"1, 5, -400, '0'", "2, 5, -20, '1'", "3, 5, 0, '0'", "4, 1, 0, '0'"}
                Dim v() As String = r.Split(","c)
                db.Scalar("INSERT INTO tblEmail (uid, emailtype, senddate, confirm) VALUES (" & v(0) & "," & v(1) & ", '" & Format(Today.AddDays(CInt(v(2))), "yyyy-MM-dd") & "'," & v(3) & ")")
            Next
            Dim cache = DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM EmailSettings", "EmailSettings")
            cache.Merge(DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM EmailRules", "EmailRules"))
            cache.Merge(DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM template", "EmailTemplate"))
            Session.AppState.SettingsCache = cache
            Session.AppState.EnableAlerts = True
            Try
                Using main As New App.MainMenu.MainForm()
                    Dim busy = main.GetType().GetField("IsBusy", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    busy.SetValue(main, True)
                    Session.AppState.ReportSettings = main
                    Using f As New AppointmentReminders.ReminderForm()
                        f.Show() : Application.DoEvents()
                    End Using
                    Assert.False(CBool(busy.GetValue(main)))
                End Using
            Finally
                Session.AppState.EnableAlerts = False : Session.AppState.ReportSettings = Nothing
            End Try
            Assert.Equal("3", CStr(db.Scalar("SELECT group_concat(uid) FROM tblEmail")))
        End Using
    End Sub

    ' Job 8: the text button raises Clicked for a click on its label or itself, and keeps the font size it is given.
    <Fact>
    Public Sub TheTextButtonRaisesClickedAndKeepsItsFontSize()
        Using f As New Form(), b As New TextButtonControls.TextButton()
            f.Controls.Add(b) : f.Show()
            Dim clicks As Integer = 0
            AddHandler b.Clicked, Sub(s, e) If s Is b Then clicks += 1
            b.SetFontSize(14)
            Dim onClick = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            onClick.Invoke(b.BtnText, {EventArgs.Empty})
            onClick.Invoke(b, {EventArgs.Empty})
            Assert.Equal(2, clicks)
            Assert.Equal(14.0F, b.GetFontSize())
        End Using
    End Sub
End Class
