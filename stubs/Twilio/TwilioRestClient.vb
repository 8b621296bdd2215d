' Stand-in for Twilio's old REST client (Twilio.TwilioRestClient, Twilio.SMSMessage), which the served Twilio package no
' longer has. There is no SMS gateway here: each message goes into an outbox file, sms-outbox.txt, in the program's data
' folder (AppDomain data "DataDirectory", else the program's folder), one tab-separated line per message.
Namespace Twilio
    Public Class SMSMessage
        Public Property Sid As String
        Public Property From As String
        Public Property [To] As String
        Public Property Body As String
        Public Property Status As String
        Public Property DateCreated As Date
    End Class

    Public Class TwilioRestClient
        Private ReadOnly _accountSid As String

        Public Sub New(ByVal accountSid As String, ByVal authToken As String)
            _accountSid = accountSid
        End Sub

        Public Shared ReadOnly Property OutboxPath As String
            Get
                Dim folder As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(folder) Then folder = AppDomain.CurrentDomain.BaseDirectory
                Return IO.Path.Combine(folder, "sms-outbox.txt")
            End Get
        End Property

        ' A number is taken in the form the gateway takes: "+" and 11 to 15 digits. Any other gets the status "failed".
        Public Function SendSmsMessage(ByVal from As String, ByVal [to] As String, ByVal body As String) As SMSMessage
            Dim msg As New SMSMessage With {.From = from, .[To] = [to], .Body = body, .DateCreated = Now,
                .Sid = "SM" & Guid.NewGuid().ToString("N")}
            If Not Text.RegularExpressions.Regex.IsMatch(If([to], ""), "^\+\d{11,15}$") Then
                msg.Status = "failed"
                Return msg
            End If
            msg.Status = "queued"
            IO.File.AppendAllText(OutboxPath, String.Join(vbTab, {msg.Sid, msg.DateCreated.ToString("s"), from, [to],
                body.Replace(vbCr, " ").Replace(vbLf, " ")}) & Environment.NewLine)
            Return msg
        End Function
    End Class
End Namespace
