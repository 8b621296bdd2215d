Namespace SmsBlast
Partial Class SmsBlastForm
    Inherits System.Windows.Forms.Form

End Class
End Namespace
