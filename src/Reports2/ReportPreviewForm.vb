' Declares ReportPreviewForm in Reports2 as a public class with no members.
Namespace Reports2
Public Class ReportPreviewForm
End Class
End Namespace
