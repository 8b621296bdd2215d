' Builds a time-off report for a chosen date range and employee and shows it in a print preview.
' On load, the shared dataset's employee table gets an "All" row with ID 0 followed by every
' employee by name, a default range is set, and the report is refreshed. RefreshReport queries
' time-off schedule rows, derives each row's StartDate, binds them to the report and calls
' RenderReport. RenderReport fills header and footer fields on a copy of the report, renders it
' and puts it in the preview.
Imports DataAccess
Imports Session
Imports SolvaRex

Namespace TimeOffReports
Public Class TimeOffReportForm
    Public DateRangeText As String = ""

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Dim m_DesignMode As Boolean = False
    ' Date format of the range (screen and SQL).
    Private Const DateTextFormat As String = "MM/dd/yyyy"
    Private Sub EmployeeTimeOff_Preview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim row1 As SolvaRexDataSet.EmployeeRow = MySolvaRex.Employee.NewEmployeeRow
        row1.Emp_ID = 0
        row1.Name = "All"
        MySolvaRex.Employee.AddEmployeeRow(row1)

        Dim dst1 As New SolvaRexDataSet
        dst1.Merge(DatabaseHelper.FillPbDataSet("SELECT Emp_ID, Name FROM Employee ORDER BY NAME", "Employee"))
        For Each row As SolvaRexDataSet.EmployeeRow In dst1.Employee.Rows
            Dim row2 As SolvaRexDataSet.EmployeeRow = MySolvaRex.Employee.NewEmployeeRow
            row2.Emp_ID = row.Emp_ID
            row2.Name = row.Name
            MySolvaRex.Employee.AddEmployeeRow(row2)
        Next

        ' Start is 30 days before today and end is one month after start less a day, e.g. today
        ' 03/31 gives 03/01 to 03/31.
        StartDate.Value = CDate(Format(Today.AddDays(-30), "d"))
        EndDate.Value = CDate(Format(StartDate.Value.AddMonths(1).AddDays(-1), "d"))

        m_DesignMode = True
        RefreshReport()
    End Sub

    Private Sub RenderReport(ByVal dd As C1.C1Report.C1Report)
        Dim dd2 As New C1.C1Report.C1Report
        Dim d1 As C1.C1Report.C1Report = C1PrintPreview1.Document
        ' The copy is rendered and shown, so the bound report keeps its field text; the earlier
        ' preview copy is disposed unless it is the bound report itself.
        dd2.CopyFrom(dd)

        C1PrintPreview1.Document = Nothing
        If d1 IsNot Nothing AndAlso d1 IsNot dd Then d1.Dispose()

        If dd.Fields.Contains("Salon_name") Then dd2.Fields("Salon_name").Text = CStr(AppState.State)
        If dd.Fields.Contains("Salon_Address") Then dd2.Fields("Salon_Address").Text = CStr(AppState.State & ", " & AppState.FilterText & ", " & AppState.Title & " " & AppState.Subtitle & " " & AppState.Footer & ", " & " " & AppState.SearchText & " " & AppState.SelectedCode)
        If dd.Fields.Contains("Heading1") Then
            ' DateRangeText is only updated when the report has a Heading1 field.
            DateRangeText = Format(StartDate.Value, DateTextFormat) & " - " & Format(EndDate.Value, DateTextFormat)
            dd2.Fields("Heading1").Text = DateRangeText
        End If
        If dd.Fields.Contains("Heading2") Then dd2.Fields("Heading2").Text = Format(StartDate.Value, "MM/dd") & " - " & Format(EndDate.Value, "MM/dd")
        If dd.Fields.Contains("Footer") Then dd2.Fields("Footer").Text = CStr(" " & AppState.State & " " & AppState.SearchText & " " & AppState.SelectedCode)
        dd2.DoEvents = False
        Try
            dd2.Render()
        Catch ex As Exception
            MsgBox(ex.Message)
            dd2.Dispose()
            Return
        End Try
        Try
            C1PrintPreview1.Document = dd2
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine("error setting document")
        End Try
    End Sub

    Public Sub RefreshReport()
        Dim dtw As SolvaRexDataSet.EmpScheduleRow
        Dim Sql As String = ""

        Sql = "SELECT " & _
             "EmpSchedule.Emp_Id, EmpSchedule.ApptDate, " & _
        "EmpSchedule.Duration, EmpSchedule.Appt_Type, EmpSchedule.Status " & _
        "FROM EmpSchedule "
        Sql = Sql & "WHERE EmpSchedule.Status in ('Sched Off','Sick Day','Personal Day', 'Vacation') "

        ' The upper bound is the day after the end date, so rows at any time on the end date fall
        ' inside; an end of 03/31 gives #04/01#.
        Sql = Sql & "AND EmpSchedule.ApptDate Between #" & Format(StartDate.Value, DateTextFormat) & "# And #" & Format(EndDate.Value.AddDays(1), DateTextFormat) & "# "
        ' ID 0 is the "All" row added on load, so no employee filter is applied.
        If FullNameComboBox.SelectedValue <> 0 Then
            Sql = Sql & " And EmpSchedule.Emp_Id = " & CStr(FullNameComboBox.SelectedValue) & " "
        End If
        Sql = Sql & " ORDER BY 1"


        Dim cst1 As New SolvaRexDataSet
        cst1 = DatabaseHelper.FillPbDataSet(Sql, "EmpSchedule")
        ' Clearing first keeps rows from an earlier refresh out of the report.
        MySolvaRex.EmpSchedule.Clear()
        MySolvaRex.Merge(cst1.EmpSchedule)

        For Each dtw In MySolvaRex.EmpSchedule.Rows
            ' A null duration counts as 0, so StartDate equals ApptDate; otherwise 9:00 with 90
            ' minutes gives 10:30.
            If dtw.IsdurationNull() Then
                dtw.duration = 0
            End If
            dtw.StartDate = dtw.ApptDate.AddMinutes(dtw.duration)
        Next
        EmployeeTimeOff.DataSource.Recordset = MySolvaRex.EmpSchedule

        RenderReport(EmployeeTimeOff)
    End Sub

    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RefreshReport()
    End Sub

    ''' <summary>
    ''' A change of start date does nothing by itself; it only takes effect on the next refresh.
    ''' </summary>
    Private Sub StartDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartDate.ValueChanged
    End Sub
End Class
End Namespace
