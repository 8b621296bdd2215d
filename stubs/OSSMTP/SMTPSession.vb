' Stand-in for the OSSMTP Plus SMTP component. The program only declares a field of this type (Dialogs6.EmailSenderForm);
' every e-mail goes through AppointmentMail.AppointmentMailer and System.Net.Mail.
Namespace OSSMTP_Plus
    Public Class SMTPSession
    End Class
End Namespace
