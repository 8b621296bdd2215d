' Sends text messages of at most 160 characters through the Twilio REST client. SendAppointmentSms
' first fills tags such as <fn> or <ad> from a client row via ReplaceMessageTags, then follows the
' same path as SendSms: truncate, send unless Session.AppState.EnableAlerts is set, optionally log
' to a shared window, and return the status text. Both methods take the sender number and some tag
' values from the shared Session.AppState.
Namespace App.Messaging
Public Class SmsNotifier

    ''' <summary>
    ''' Credentials given to every TwilioRestClient that the two send methods create.
    ''' </summary>
    Dim TwilioAccountSid As String = "YOUR_TWILIO_ACCOUNT_SID"
    Dim TwilioAuthToken As String = "YOUR_TWILIO_AUTH_TOKEN"

    Public Function SendAppointmentSms(clientData As SolvaRex.SolvaRexDataSet.ClientRow, toNumber As String, message As String) As String
        Dim v As Twilio.SMSMessage
        Dim vs As String
        Dim cli As Twilio.TwilioRestClient

        ' Tags are filled before the length check, so the cap applies to the final text; a
        ' 150-character template whose <fn> becomes a 15-character name grows to 161 and loses its
        ' last character.
        message = ReplaceMessageTags(clientData, message)

        If message.Length > 160 Then
            message = message.Substring(0, 160)
        End If
        vs = ""
        cli = New Twilio.TwilioRestClient(TwilioAccountSid, TwilioAuthToken)
        v = New Twilio.SMSMessage

        ' When EnableAlerts is set nothing is sent, and the status comes from the unsent
        ' SMSMessage created above.
        If Session.AppState.EnableAlerts Then

        Else
            v = cli.SendSmsMessage("+1" & Session.AppState.CompanyName, "+1" & toNumber, message)
        End If
        If Session.AppState.IsExpanded Then
            ' The log window is created and shown on first use, then reused by both send methods
            ' through Session.AppState.
            If Session.AppState.LogWindow Is Nothing Then
                Session.AppState.LogWindow = New df.LogForm
                Session.AppState.LogWindow.Show()
            End If
            If v.Status Is Nothing Then
                v.Status = ""
            End If
            Session.AppState.LogWindow.AppendLog(String.Concat(New String() {"SMS Sent--->Message=", message, " to-->", toNumber, " Status=", v.Status}))
        End If
        If v.Status Is Nothing Then
            v.Status = ""
        End If

        vs = v.Status
        Return vs

    End Function
    Public Function SendSms(phonenumber As String, message As String) As String

        Dim v As Twilio.SMSMessage
        Dim vs As String
        Dim cli As Twilio.TwilioRestClient
        vs = ""
        cli = New Twilio.TwilioRestClient(TwilioAccountSid, TwilioAuthToken)
        v = New Twilio.SMSMessage
        If message.Length > 160 Then
            message = message.Substring(0, 160)
        End If
        If Session.AppState.EnableAlerts Then

        Else
            v = cli.SendSmsMessage("+1" & Session.AppState.CompanyName, "+1" & phonenumber, message)
        End If
        If Session.AppState.IsExpanded Then
            If Session.AppState.LogWindow Is Nothing Then
                Session.AppState.LogWindow = New df.LogForm
                Session.AppState.LogWindow.Show()
            End If
            Session.AppState.LogWindow.AppendLog(String.Concat({"SMS Sent--->Message=", message, " to-->", phonenumber, " Status=", v.Status}))
        End If
        ' Falls back to an empty string when no status is set, like the Nothing check in
        ' SendAppointmentSms.
        vs = If(v.Status, "")
        Return vs

    End Function

    ''' <summary>
    ''' Writes defaults into the row for null Fname, Lname, Address and Appt_ID, so the row changes
    ''' as a side effect. A null ApptDate leaves &lt;ad&gt; and &lt;at&gt; in the text, while a null
    ''' DOB or Lastin empties &lt;dob&gt; or &lt;li&gt;.
    ''' </summary>
    Private Function ReplaceMessageTags(df As SolvaRex.SolvaRexDataSet.ClientRow, message As String) As String
        If Not df.IsApptDateNull() Then
            message = message.Replace("<ad>", df.ApptDate.ToLongDateString)

            message = message.Replace("<at>", Format(df.ApptDate, "t"))
        End If
        If Not df.IsDOBNull() Then
            message = message.Replace("<dob>", Format(df.DOB, "d"))
        Else
            message = message.Replace("<dob>", "")
        End If
        If Not df.IsLastinNull() Then
            message = message.Replace("<li>", Format(df.Lastin, "g"))
        Else
            message = message.Replace("<li>", "")
        End If

        If df.IsFnameNull() Then
            df.Fname = ""
        End If
        If df.IsLnameNull() Then
            df.Lname = ""
        End If
        If df.IsAddressNull() Then
            df.Address = ""
        End If
        message = message.Replace("<fn>", df.Fname)

        message = message.Replace("<ln>", df.Lname)

        message = message.Replace("<ph>", CStr(Session.AppState.State))
        message = message.Replace("<a1>", Session.AppState.FilterText)

        message = message.Replace("<a2>", Session.AppState.SearchText)
        message = message.Replace("<a3>", Session.AppState.SelectedCode)

        ' The lookup runs only when the template contains <aid>; a null Appt_ID is looked up as 0.
        If message.Contains("<aid>") Then
            If df.IsAppt_IDNull() Then
                df.Appt_ID = 0
            End If
            message = message.Replace("<aid>", Utilities.AppointmentUtilities.GetApptEmail(df.Appt_ID))
        End If

        Return message

    End Function

End Class
End Namespace
