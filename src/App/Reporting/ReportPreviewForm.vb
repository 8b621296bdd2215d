' Shows a report passed to SetDocument in the form's print preview control; one button closes the
' form and the other prints the previewed document.
Namespace App.Reporting
Public Class ReportPreviewForm
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        C1PrintPreview1.PreviewPane.Print()
    End Sub
    Public Sub SetDocument(ByVal myReport As C1.C1Report.C1Report)

        Me.C1PrintPreview1.Document = myReport

    End Sub

End Class
End Namespace
