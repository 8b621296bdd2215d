Namespace FileListing
    ''' <summary>
    ''' The name under which the SMS campaign screens open the phone messaging setup ("Configure Auto Dialer Settings",
    ''' ClientSms Button27; SmsBlast's settings item): EmailSettingsUi.EmailSettingsForm, the account phone for the dialer.
    ''' </summary>
    Public Class FileListForm
        Inherits EmailSettingsUi.EmailSettingsForm
    End Class
End Namespace
