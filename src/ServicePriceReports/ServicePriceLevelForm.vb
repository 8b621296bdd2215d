' A read-only grid of one day's appointments, grouped by service description, with a count and the
' summed service cost for each group. The Load handler reads SelectedDate, queries the secondary
' OleDb connection through LoadStats, and binds the resulting table to the grid.
Namespace ServicePriceReports
''' <summary>
''' Quick statistics for SelectedDate: appointments booked per service and their list value.
''' </summary>
Public Class ServicePriceLevelForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set this before the form is shown, because Load reads it only once.
    ''' </summary>
    Public SelectedDate As Date = Today
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents OK_Button As Button

    Public Sub New()
        DataGridView1 = New DataGridView With {.Name = "DataGridView1", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        OK_Button = New Button With {.Name = "OK_Button", .Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom, .Height = 30}
        Controls.AddRange(New Control() {DataGridView1, OK_Button})
        AcceptButton = OK_Button
        ClientSize = New Size(500, 360)
        StartPosition = FormStartPosition.CenterScreen
        Name = "ServicePriceLevelForm"
        Text = "Stats"
    End Sub

    Public Function LoadStats() As DataTable
        ' OleDb binds "?" markers by position, so the From and To parameters must be added in this
        ' order.
        Dim cmd As New OleDb.OleDbCommand("SELECT Service.Description, COUNT(*) AS Appointments, SUM(Service.cost) AS Booked FROM Appt INNER JOIN Service ON Appt.Service_ID = Service.Service_ID WHERE Appt.Day_Date >= ? AND Appt.Day_Date < ? GROUP BY Service.Description", Session.AppState.SecondaryConnection)
        cmd.Parameters.AddWithValue("From", SelectedDate.Date)
        ' The range is half-open. For example, a 14:30 appointment on the selected day is below
        ' the next midnight, so it counts.
        cmd.Parameters.AddWithValue("To", SelectedDate.Date.AddDays(1))
        Dim dt As New DataTable
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        ' If no appointments match, the grid shows an empty table.
        da.Fill(dt)
        Return dt
    End Function

    Private Sub ServicePriceLevelForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Text = "Stats " & Format(SelectedDate, "d")
        DataGridView1.DataSource = LoadStats()
    End Sub
End Class
End Namespace
