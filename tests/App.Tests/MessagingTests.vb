Imports System.Windows.Forms

' Text messages and the messaging screens (issue 14); texts land in the SMS stand-in's outbox in the data folder.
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

    ' Jobs 2 (e-mail settings), 3 (phone messaging setup), 4 (template editor: opened by nothing) and 7's pass (background
    ' reminders) stop at the hidden name of the typed EmailSettings table: no test.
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
End Class
