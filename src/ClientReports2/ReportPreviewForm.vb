Namespace ClientReports2
''' <summary>
''' The client list preview opened by Reporting.ReportSelectionForm (and ClientSms): Reports2's report and
''' full-window preview, showing the clients in ClientData with Remarks in the header.
''' </summary>
Public Class ReportPreviewForm
    Inherits Reports2.ReportPreviewForm

    Public ClientData As New Global.SolvaRex.SolvaRexDataSet
    Public Remarks As String = ""
    Public ReportType As Integer

    Private Sub ShowClients(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim report As New C1.C1Report.C1Report
        report.CopyFrom(C1Report1)
        report.DataSource.Recordset = ClientData.Client
        report.Fields("Remarks").Text = Remarks
        report.Render()
        C1PrintPreviewControl1.Document = report
    End Sub

End Class
End Namespace
