' Edits the stored email-reminder settings. On load it fills the settings, rules and template
' tables of the form's typed dataset through their adapters, then spreads the first settings row
' across the phone boxes and the auto-port box. Check-box handlers all funnel into one routine
' that enables or disables each option group. The test buttons stage the first settings row (and
' for templates the first template row) in Session.AppState before calling the mailer. The close
' button commits the bindings, writes all three tables back and caches a copy of the dataset.
' Every path reads row 0 of EmailSettings, so the load fills must run first and that table must
' hold a row.
Namespace EmailReminders
Partial Public Class EmailSettingsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Writes EmailRules changes back in SaveSettings after rulesBindingSource.EndEdit has
    ''' committed pending grid edits.
    ''' </summary>
    Friend WithEvents EmailRulesAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmailSettingsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents rulesBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Its state is compared with Session.AppState.IsApproved when saving, not written through any
    ''' adapter.
    ''' </summary>
    Friend WithEvents cbEnableEmail As System.Windows.Forms.CheckBox
    Friend WithEvents sysvalsAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents cbWelcome As System.Windows.Forms.CheckBox
    Friend WithEvents cbLongTime As System.Windows.Forms.CheckBox
    Friend WithEvents cbThankYou As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents templateBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents txtWelcome As System.Windows.Forms.TextBox
    Friend WithEvents txtThanx As System.Windows.Forms.TextBox
    Friend WithEvents txtLongTime As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Checked means the port is stored blank; unchecked puts "0" into the Port box (see
    ''' OnAutoPortToggled).
    ''' </summary>
    Friend WithEvents cbAutoPort As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Only the first empty field is reported, appended to the "Sending test email..." text, and no
    ''' email is sent in that case.
    ''' </summary>
    Private Sub ValidateInputs(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        eResult.Text = "Sending test email..."
        ' Repaints the label at once so the status shows before the send, which runs on the UI
        ' thread.
        eResult.Refresh()
        If Len(Email.Text) = 0 Then
            eResult.Text = eResult.Text & " *** Select a Return Email Address ***"
        ElseIf Len(Server.Text) = 0 Then
            eResult.Text = eResult.Text & " *** Select a Mail Server Address ***"
        ElseIf Len(User.Text) = 0 Then
            eResult.Text = eResult.Text & " *** Select a Server Login UserName ***"
        ElseIf Len(pwd.Text) = 0 Then
            eResult.Text = eResult.Text & " *** Select a Server Login User Password ***"
        Else
            ' Commits the bound controls into the row first, so the row staged in RowSet holds the
            ' values just typed.
            EmailSettingsBindingSource.EndEdit()
            Session.AppState.RowSet = SolvaRex1.EmailSettings.Rows(0)
            SendTestEmail()
        End If
    End Sub

    ''' <summary>
    ''' Sends a fixed "Thank You!" body with subject "Sample" to the form's own return address; on
    ''' failure the message shows Session.AppState.SecondaryPath after the send.
    ''' </summary>
    Private Sub SendTestEmail()
        Dim kk As New AppointmentMail.AppointmentMailer
        Dim bod As String = "Thank You!"
        Dim sub1 As String = "Sample"
        If kk.SendPlainEmail(Email.Text, bod, sub1, "") Then
            MsgBox(sub1 & " email sent to " & Email.Text & "")
        Else
            MsgBox("Sending email to " & Email.Text & " failed because returned " & Session.AppState.SecondaryPath)
        End If
    End Sub

    Private Sub SaveSettings(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Dim dr As SolvaRex.SolvaRexDataSet.EmailSettingsRow = SolvaRex1.EmailSettings.Rows(0)
        ' The phone is stored as the plain join of the three boxes, e.g. "555" & "123" & "4567"
        ' gives "5551234567", which LoadSettings splits again by position.
        dr.NetPhone = AreaCode.Text & Suffix.Text & phone.Text
        ' Set directly on the row before EndEdit; the Port box is already "" when the box is
        ' checked, so the commit keeps it blank.
        If cbAutoPort.Checked Then dr.port = ""
        EmailSettingsBindingSource.EndEdit()
        rulesBindingSource.EndEdit()
        templateBindingSource.EndEdit()
        ' Each Update writes only rows changed since the last fill or accept, and the EndEdit
        ' calls above must come first or edits still held by the bindings are lost.
        EmailSettingsAdapter.Update(SolvaRex1.EmailSettings)
        EmailRulesAdapter.Update(SolvaRex1.EmailRules)
        EmailTemplateAdapter.Update(SolvaRex1.EmailTemplate)
        'enable flag not stored in database
        If cbEnableEmail.Checked <> Session.AppState.IsApproved Then
            Dim kk As New SolvaRex.SolvaRexDataSet
            Session.AppState.IsApproved = cbEnableEmail.Checked
        End If
        ' Taken after the updates, so the cached copy reflects what was just saved.
        Session.AppState.SettingsCache = SolvaRex1.Copy
        Close()
    End Sub

    ''' <summary>
    ''' The single place group enabling is decided; every toggle handler and the load routine call
    ''' it so the groups always match the current check states.
    ''' </summary>
    Private Sub UpdateGroupStates()
        GroupBox1.Enabled = cbAppointment.Checked
        GroupBox2.Enabled = cbReminder.Checked
        GroupBox3.Enabled = cbBDaybefore.Checked
        GroupBox4.Enabled = cbBDayafter.Checked
        ' The days-before box follows the rbAppt radio button, not a check box.
        daysbeforeappt.Enabled = rbAppt.Checked
        GroupBox5.Enabled = cbThankYou.Checked
        GroupBox6.Enabled = cbLongTime.Checked
        GroupBox7.Enabled = cbWelcome.Checked
    End Sub

    Private Sub OnAppointmentToggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAppointment.CheckedChanged
        UpdateGroupStates()
    End Sub

    Private Sub OnReminderToggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbReminder.CheckedChanged
        UpdateGroupStates()
    End Sub

    Private Sub OnBeforeDayToggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBDaybefore.CheckedChanged
        UpdateGroupStates()
    End Sub

    Private Sub OnAfterDayToggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBDayafter.CheckedChanged
        UpdateGroupStates()
    End Sub

    Private Sub LoadSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All three fills must finish before Rows(0) is read below, which fails if EmailSettings
        ' is empty.
        EmailTemplateAdapter.Fill(SolvaRex1)
        EmailSettingsAdapter.Fill(SolvaRex1)
        EmailRulesAdapter.Fill(SolvaRex1)
        Dim dr As SolvaRex.SolvaRexDataSet.EmailSettingsRow = SolvaRex1.EmailSettings.Rows(0)
        With dr
            .Email = dr.Email
            .smtp = dr.smtp
            .port = dr.port
            .pwd = dr.pwd
            .user = dr.user
            .NetPhone = dr.NetPhone
            ' A null port and an empty-string port both count as automatic; any other stored text
            ' leaves the box unchecked.
            If Not dr.IsportNull Then
                cbAutoPort.Checked = dr.port.Length = 0
            Else
                cbAutoPort.Checked = True
            End If
            .Netzip = dr.Netzip
            ' Split by fixed positions: "5551234567" gives "555", "123" and "4567"; a
            ' five-character value fills only the area code, and exactly six characters leave the
            ' phone box unchanged.
            If dr.NetPhone.Length >= 3 Then AreaCode.Text = dr.NetPhone.Substring(0, 3)
            If dr.NetPhone.Length >= 6 Then Suffix.Text = dr.NetPhone.Substring(3, 3)
            If dr.NetPhone.Length > 6 Then
                phone.Text = dr.NetPhone.Substring(6, dr.NetPhone.Length - 6)
            End If
        End With
        ' Called after the check boxes have been loaded so the groups start in step with them.
        UpdateGroupStates()
    End Sub

    Private Sub OnTemplateGroupChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAppt.CheckedChanged
        UpdateGroupStates()
    End Sub

    ''' <summary>
    ''' Inserts FldName.Text at the caret of the template shown on tabs 0 to 3; other tabs do
    ''' nothing. With the caret at 4 and a six-character field name, the caret lands at 10, just
    ''' after the insert.
    ''' </summary>
    Private Sub InsertFieldName(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'locate index to template and insert field at that point
        Dim nIndex As Integer
        Select Case tbTemplate.SelectedIndex
            Case 0
                nIndex = txtConfirm.SelectionStart
                ' SelectionStart is read before Text is replaced, because assigning Text resets
                ' the selection.
                txtConfirm.Text = txtConfirm.Text.Insert(nIndex, FldName.Text)
                txtConfirm.Focus()
                txtConfirm.DeselectAll()
                txtConfirm.Select(nIndex + FldName.Text.Length, 0)
            Case 1
                nIndex = txtRemind.SelectionStart
                txtRemind.Text = txtRemind.Text.Insert(nIndex, FldName.Text)
                txtRemind.Focus()
                txtRemind.DeselectAll()
                txtRemind.Select(nIndex + FldName.Text.Length, 0)
            Case 2
                nIndex = txtBDay.SelectionStart
                txtBDay.Text = txtBDay.Text.Insert(nIndex, FldName.Text)
                txtBDay.Focus()
                txtBDay.DeselectAll()
                txtBDay.Select(nIndex + FldName.Text.Length, 0)
            Case 3
                nIndex = txtAfterBDay.SelectionStart
                txtAfterBDay.Text = txtAfterBDay.Text.Insert(nIndex, FldName.Text)
                txtAfterBDay.Focus()
                txtAfterBDay.DeselectAll()
                txtAfterBDay.Select(nIndex + FldName.Text.Length, 0)
        End Select
    End Sub

    Private Sub OpenHelpLink(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.vendor.example/ImportantLaws.pdf")
    End Sub

    ''' <summary>
    ''' Rebuilds NetPhone as SaveSettings does and passes phone and zip through Session.AppState;
    ''' the row change reaches the database only through the close-button save.
    ''' </summary>
    Private Sub SaveContactInfo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dr As SolvaRex.SolvaRexDataSet.EmailSettingsRow = SolvaRex1.EmailSettings.Rows(0)
        dr.NetPhone = AreaCode.Text & Suffix.Text & phone.Text
        Session.AppState.Details = dr.NetPhone
        Session.AppState.Summary = dr.Netzip
        Dim msg As String = "Phone and zip saved for faster email transmission, click SEND IT button..."
        ' The message depends only on the Boolean returned by ImportAppointmentsFromServer.
        If Not Utilities.AppointmentUtilities.ImportAppointmentsFromServer(False) Then msg = "Failed to validate phone number with advanced features!"
        MsgBox(msg)
    End Sub

    ''' <summary>
    ''' Sends the body text of the template on the selected tab (0 to 6) to the return address; an
    ''' index outside that range leaves the body empty.
    ''' </summary>
    Private Sub SendTemplateTest(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'test email
        Session.AppState.ColumnSet = SolvaRex1.EmailTemplate.Rows(0)
        ' Unlike ValidateInputs, no EndEdit runs first, so the staged row may not yet hold
        ' uncommitted edits from bound controls.
        Session.AppState.RowSet = SolvaRex1.EmailSettings.Rows(0)
        Dim kk As New AppointmentMail.AppointmentMailer
        Dim body As String = ""
        Dim sub1 As String = ""
        Select Case tbTemplate.SelectedIndex
            Case 0 : body = txtConfirm.Text : sub1 = ""
            Case 1 : body = txtRemind.Text : sub1 = ""
            Case 2 : body = txtBDay.Text : sub1 = ""
            Case 3 : body = txtAfterBDay.Text : sub1 = ""
            Case 4 : body = txtWelcome.Text : sub1 = ""
            Case 5 : body = txtThanx.Text : sub1 = ""
            Case 6 : body = txtLongTime.Text : sub1 = ""
        End Select
        If kk.SendPlainEmail(Email.Text, body, sub1, "") Then
            MsgBox(sub1 & " email sent to " & Email.Text & "")
        Else
            MsgBox("Sending email to " & Email.Text & " failed because returned " & Session.AppState.SecondaryPath)
        End If
    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

    Private Sub OnWelcomeToggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbWelcome.CheckedChanged
        UpdateGroupStates()
    End Sub

    Private Sub OnThankYouToggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbThankYou.CheckedChanged
        UpdateGroupStates()
    End Sub

    Private Sub OnLongTimeToggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLongTime.CheckedChanged
        UpdateGroupStates()
    End Sub

    Private Sub OnAutoPortToggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAutoPort.CheckedChanged
        ' Keeps the Port box consistent with the check box: blank for automatic, "0" otherwise.
        If cbAutoPort.Checked Then Port.Text = "" Else Port.Text = "0"
    End Sub

    Private Sub OpenSupportLink(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("http://www.vendor.example/EmailSetup/email.html")
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub
End Class
End Namespace
