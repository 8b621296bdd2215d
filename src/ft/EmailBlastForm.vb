Namespace ft
    ' The marketing page opened from the main window and the e-mail sender: SmsBlast.SmsBlastForm, with the two flags its callers set.
    Public Class EmailBlastForm
        Inherits SmsBlast.SmsBlastForm
        Public OpenedFromMenu As Boolean
        Public gettingcert As Boolean
    End Class
End Namespace
