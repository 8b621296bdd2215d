Namespace ClientReports
''' <summary>
''' The client list opened from the client merge screen: App.Reporting's preview (Print, Close) showing
''' the clients in _clientData.
''' </summary>
Public Class ClientReportForm
    Inherits App.Reporting.ReportPreviewForm

    Public _clientData As New Global.SolvaRex.SolvaRexDataSet

    Private Sub ShowClients(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim report As New C1.C1Report.C1Report
        report.DataSource.Recordset = _clientData.Client
        report.Render()
        SetDocument(report)
    End Sub

End Class
End Namespace
