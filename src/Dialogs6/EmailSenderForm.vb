' Dialog that sends a plain email, a reply with attachments for a pending item, or an SMS text. On
' load it checks screen access and reads the first email settings row; if the email, smtp, user or
' pwd field is null it warns and shows the shared PrintService form on tab index 3, otherwise it
' stores the row in shared app state. The send button tries reply, then text, then plain email,
' and the texting checkbox swaps the recipient and message limits.
Option Explicit On

Namespace Dialogs6
Public Class EmailSenderForm
    Private WithEvents oSMTP As OSSMTP_Plus.SMTPSession
    ''' <summary>
    ''' Callers set these public fields before showing the form; LockRecipient and IsReply are read
    ''' in Load, so later changes do not affect them.
    ''' </summary>
    Public DefaultEmail As String = ""
    Public DefaultPhone As String = ""
    Public PendingId As String = ""
    Public IsReply As Boolean = False
    Public LockRecipient As Boolean = False
    Private Sub Email_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Not Utilities.AppointmentUtilities.CheckScreenAccess("Send Email", Nothing) Then
            Close()
            Return
        End If

        EmailSettingsAdapter.Fill(SolvaRex1)

        If SolvaRex1.EmailSettings.Rows.Count > 0 Then
            Dim m1 As SolvaRex.SolvaRexDataSet.EmailSettingsRow = SolvaRex1.EmailSettings.Rows(0)
            ' True means at least one required settings field is null.
            Dim sqlTestValid As Boolean = m1.IsEmailNull()
            sqlTestValid = sqlTestValid Or m1.IssmtpNull()
            sqlTestValid = sqlTestValid Or m1.IsuserNull()
            sqlTestValid = sqlTestValid Or m1.IspwdNull()
            If sqlTestValid Then
                ' When no form named "Send Email" is open, the current PrintService form is closed
                ' and replaced with a new instance before it is shown.
                If Utilities.AppointmentUtilities.FindOpenForm("Send Email") Is Nothing Then
                    Utilities.AppointmentUtilities.CloseFormByName(Session.AppState.PrintService)
                    Session.AppState.PrintService = New ft.EmailBlastForm

                End If

                MsgBox("One or more Smtp Server information is incorrect.  Your host will need to check your email to be sure it is working properly.")
                Session.AppState.PrintService.gettingcert = True
                Session.AppState.PrintService.TabControl1.SelectTab(3)
                Session.AppState.PrintService.Show()
                Session.AppState.PrintService.Focus()
                Me.Close()
            End If
            ' The stored row supplies the locked recipient below.
            Session.AppState.RowSet = SolvaRex1.EmailSettings.Rows(0)
            If LockRecipient Then
                tbSendTo.Text = Session.AppState.RowSet.Email
                tbSendTo.Enabled = False
            End If

        Else

        End If
        cloudlabel.Visible = Not Session.AppState.IsExpired

        ' Texting is offered only when SysFlag10 is set, and never for a reply.
        cbTexting.Visible = Session.AppState.SysFlag10 And Not IsReply

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim m As New AppointmentMail.AppointmentMailer

        ' A successful reply closes the form; a failed one exits without sending a plain email.
        If IsReply Then
            ' PendingId selects what the reply is attached to.
            If Not m.SendWithAttachments(PendingId, tbMessage.Text, tbSubject.Text, tbSendTo.Text) Then
                MsgBox("Send Email to " + tbSendTo.Text + " Failed using settings: " + Session.AppState.SecondaryPath)
                Exit Sub
            Else
                MsgBox("Subject: " + tbSubject.Text + ControlChars.NewLine + "Was sent to " + tbSendTo.Text + " Successfully")
                Me.Close()
                Exit Sub
            End If
        End If
        ' The texting path skips the subject, which is hidden in that mode.
        If cbTexting.Checked Then

            Dim tx As New App.Messaging.SmsNotifier
            Dim ss2 As String = tx.SendSms(tbSendTo.Text, tbMessage.Text)
            ' Only the status "failed" counts as failure; any other result, even empty, is
            ' reported as sent.
            If ss2.ToLower <> "failed" Then
                MsgBox("Text was sent Successfully")
            Else
                MsgBox("Failed to send text")
            End If
            Me.Close()

        Else
            If Not m.SendPlainEmail(tbSendTo.Text, tbMessage.Text, tbSubject.Text, "") Then
                MsgBox("Send Email to " + tbSendTo.Text + " Failed using settings: " + Session.AppState.SecondaryPath)
            Else
                MsgBox("Subject: " + tbSubject.Text + ControlChars.NewLine + "Was sent to " + tbSendTo.Text + " Successfully")
                Me.Close()
            End If

        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub cbTexting_CheckedChanged(sender As Object, e As EventArgs) Handles cbTexting.CheckedChanged

        Dim w As Integer = Me.Width
        Dim h As Integer = Me.Height


        If cbTexting.Checked Then
            tbSendTo.Text = DefaultPhone
            ' MaxLength only limits typing, so existing text is cut by hand; a 200-character
            ' message keeps its first 160 characters.
            If tbMessage.Text.Length > 160 Then
                tbMessage.Text = tbMessage.Text.Substring(0, 160)
            End If
            tbSubject.Visible = False
            Label2.Visible = False
            tbMessage.MaxLength = 160
            CharCountLabel.Text = "Note texts are limited to 140 characters, 160 max"
        Else
            ' Unchecking does not restore text already cut to 160 characters.
            tbSendTo.Text = DefaultEmail
            CharCountLabel.Text = ""
            ' 32767 is the usual TextBox default, so the plain email limit returns to normal.
            tbMessage.MaxLength = 32767
            tbSubject.Visible = True
            Label2.Visible = True


        End If
    End Sub
End Class
End Namespace
