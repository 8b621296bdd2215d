' Builds time clock reports: in and out punches for a date range are loaded, paired into timed
' rows, then either listed per row or summed per employee and shown in a C1 report preview or
' exported to a file. GenerateReport, ShowDetailReport and ShowTotalsReport store the range and
' filter in form fields, call LoadTimeClock to refill the bound SolvaRex.EmpTimeClock table, then
' run a totaling method that sets totalTimeText. ShowReport later reads dateRangeText and
' totalTimeText into report fields. viewMode records which report was last shown so Button2 can
' repeat it, and exportMode sends a single refresh to a file instead of the preview.
Imports SolvaRex

Namespace TimeClockReports
Public Class TimeClockReportForm
    Dim dateRangeText As String
    Dim startDateValue As Date
    Dim endDateValue As Date
    Dim totalTimeText As String = ""
    ''' <summary>
    ''' 0 adds no employee restriction to the query in LoadTimeClock; any other value is appended as
    ''' an Emp_ID. EmployeeComboBox_SelectedIndexChanged overwrites it on every selection change.
    ''' </summary>
    Dim employeeFilter As Integer = 0
    ''' <summary>
    ''' 0 is the totals report, 1 the detail report entered with filter 0, and 2 the detail report
    ''' entered with any other filter.
    ''' </summary>
    Dim viewMode As Integer = 0
    ''' <summary>
    ''' Set only for the duration of Button3_Click, so ShowReport writes a file instead of updating
    ''' the preview.
    ''' </summary>
    Dim exportMode As Boolean = False

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills two separate datasets from the same base query, pairs each in row with the earliest
    ''' later out row for the same employee, and replaces the contents of the bound table with the
    ''' paired rows plus any out rows left unmatched.
    ''' </summary>
    Private Sub LoadTimeClock()
        Dim inRecords As New SolvaRexDataSet
        Dim row As SolvaRexDataSet.EmpTimeClockRow
        Dim outRows() As SolvaRexDataSet.EmpTimeClockRow

        Dim outRecords As New SolvaRexDataSet
        Dim incmd As String
        Dim intwo As String

        incmd = My.Resources.Resources2.nwo
        incmd = incmd & My.Resources.Resources2.exk & Format(startDateValue, My.Resources.Resources2.dow) & My.Resources.Resources2.fgv
        ' The end bound uses the day after endDateValue, so with an exclusive bound punches made
        ' during the end date itself are still included.
        incmd = incmd & My.Resources.Resources2.exx & Format(endDateValue.AddDays(1), My.Resources.Resources2.dow) & My.Resources.Resources2.fgv
        If employeeFilter <> 0 Then incmd = incmd & My.Resources.Resources2.nxy & employeeFilter
        intwo = My.Resources.Resources2.nyc
        ' The two commands differ only in the resource text between incmd and intwo; rows from the
        ' first become in rows, rows from the second supply out times.
        EmpTimeClockAdapter.SelectCommand.CommandText = incmd & My.Resources.Resources2.exz & intwo
        EmpTimeClockAdapter.Fill(inRecords)
        EmpTimeClockAdapter.SelectCommand.CommandText = incmd & My.Resources.Resources2.eya & intwo
        EmpTimeClockAdapter.Fill(outRecords)
        For Each row In inRecords.EmpTimeClock.Rows
            'check for out record, first get days in question
            row.InTime = row.ClockTime
            ' Candidate out rows are limited to the same employee within one day either side of
            ' the in punch, using the resource sort order.
            incmd = My.Resources.Resources2.eye & Format(row.ClockTime.AddDays(-1), My.Resources.Resources2.dow) & "#)"
            incmd = incmd & My.Resources.Resources2.eyf & Format(row.ClockTime.AddDays(1), My.Resources.Resources2.dow) & My.Resources.Resources2.eyg
            incmd = incmd & My.Resources.Resources2.eyh & row.Emp_ID
            outRows = outRecords.EmpTimeClock.Select(incmd, My.Resources.Resources2.etc)
            ' Only out rows at or after the in time qualify, and the first in sort order wins; an
            ' in at 22:00 with an out at 06:00 the next day pairs across midnight for 480 minutes.
            outRows = Array.FindAll(outRows, Function(o) o.ClockTime >= row.ClockTime)
            If outRows.Length > 0 Then
                row.OutTime = outRows(0).ClockTime
                row.OUTuid = outRows(0).uid
                row.TotalTime = CInt((row.OutTime - row.InTime).TotalMinutes)
                Dim timeText As String = ""
                ' Whole hours and leftover minutes: 135 minutes gives 2 and 15.
                timeText = Format(row.TotalTime \ 60, My.Resources.Resources2.hh) & My.Resources.Resources2.hcp & Format(row.TotalTime - (60 * (row.TotalTime \ 60)), My.Resources.Resources2.hdb)
                row.TotalTimeDisplay = timeText
                ' DataTable.Select returns current rows only, so a deleted out row cannot be
                ' paired again with a later in row.
                outRows(0).Delete()
            End If
        Next
        ' Committing removes the rows deleted above, leaving only out rows that matched no in row.
        outRecords.AcceptChanges()
        For Each row In outRecords.EmpTimeClock.Rows
            If row.RowState <> DataRowState.Deleted Then
                ' An unmatched out row keeps its id in OUTuid with uid set to 0, and its TotalTime
                ' stays unset, so the totaling methods skip it.
                row.OUTuid = row.uid
                row.uid = 0
                row.OutTime = row.ClockTime
            End If
        Next
        inRecords.EmpTimeClock.Merge(outRecords.EmpTimeClock)
        Me.SolvaRex.EmpTimeClock.Clear()
        ' Committing first makes the merged rows arrive in the bound table as Unchanged rather
        ' than Added.
        inRecords.AcceptChanges()
        Me.SolvaRex.EmpTimeClock.Merge(inRecords.EmpTimeClock)

    End Sub
    ''' <summary>
    ''' Sums TotalTime across the bound table, skipping rows without a value, and stores the hours
    ''' and minutes text shown by ShowReport.
    ''' </summary>
    Private Sub ComputeTotalTime()
        Dim row As SolvaRexDataSet.EmpTimeClockRow
        Dim totalMinutes As Integer = 0
        For Each row In Me.SolvaRex.EmpTimeClock.Rows
            If row.IsTotalTimeNull = False Then totalMinutes += row.TotalTime
        Next
        totalTimeText = Format(totalMinutes \ 60, My.Resources.Resources2.hh) & My.Resources.Resources2.hcp & Format(totalMinutes - (60 * (totalMinutes \ 60)), My.Resources.Resources2.hdb)
    End Sub
    ''' <summary>
    ''' Replaces the bound table with one total row per employee run: a new row starts whenever
    ''' Emp_ID differs from the previous row, so the result relies on rows arriving grouped by
    ''' employee. Rows for employee 5 with 90 and 45 minutes, then employee 7 with none, become 135
    ''' and 0.
    ''' </summary>
    Private Sub ComputeEmployeeTotals()
        Dim row As SolvaRexDataSet.EmpTimeClockRow
        Dim sourceData As SolvaRexDataSet = New SolvaRexDataSet
        Dim totalRow As SolvaRexDataSet.EmpTimeClockRow = Nothing
        Dim currentEmpId As Integer
        Dim totalMinutes As Integer
        ' Clear empties the bound EmpTimeClock table, so the rows are read from a copy.
        sourceData = Me.SolvaRex.Copy
        Me.SolvaRex.EmpTimeClock.Clear()
        currentEmpId = 0
        For Each row In sourceData.EmpTimeClock.Rows
            If currentEmpId <> row.Emp_ID Then
                currentEmpId = row.Emp_ID
                totalRow = Me.SolvaRex.EmpTimeClock.NewEmpTimeClockRow
                totalRow.EmpName = row.EmpName
                totalRow.TotalTime = 0
                Me.SolvaRex.EmpTimeClock.AddEmpTimeClockRow(totalRow)
            End If
            If row.IsTotalTimeNull = False Then totalRow.TotalTime += row.TotalTime
        Next
        totalMinutes = 0
        ' Second pass formats each total and builds the grand total from the same rows.
        For Each row In Me.SolvaRex.EmpTimeClock.Rows
            Dim timeText As String = ""
            timeText = Format(row.TotalTime \ 60, My.Resources.Resources2.hh) & My.Resources.Resources2.hcp & Format(row.TotalTime - (60 * (row.TotalTime \ 60)), My.Resources.Resources2.hdb)
            row.TotalTimeDisplay = timeText
            totalMinutes += row.TotalTime
        Next
        totalTimeText = Format(totalMinutes \ 60, My.Resources.Resources2.hh) & My.Resources.Resources2.hcp & Format(totalMinutes - (60 * (totalMinutes \ 60)), My.Resources.Resources2.hdb)

    End Sub

    ''' <summary>
    ''' Loads and totals detail rows for the given filter and range without displaying anything, and
    ''' returns the form's dataset.
    ''' </summary>
    Public Function GenerateReport(ByVal aFilter As Integer, ByVal startDate As Date, ByVal endDate As Date) As SolvaRexDataSet
        employeeFilter = aFilter
        startDateValue = startDate
        endDateValue = endDate
        dateRangeText = Format(startDate, My.Resources.Resources2.dow) & My.Resources.Resources2.jgv & Format(endDate, My.Resources.Resources2.dow)
        LoadTimeClock()
        ComputeTotalTime()

        Return SolvaRex
    End Function

    Public Sub ShowDetailReport(ByVal filterby As Integer, ByVal startDate As Date, ByVal enddate As Date)
        ' From viewMode 0, a filter of 0 just switches to mode 1. Any other filter switches to
        ' mode 2 and, if no employee was filtered yet, loads the employee list and moves the combo
        ' box to that employee. In modes 1 and 2 this block is skipped.
        If filterby = 0 And viewMode = 0 Then 'able to accept - 0 for transition, but rapid fire 0, 0 will ignore
            viewMode = 1
        Else
            If viewMode = 0 Then 'accept
                viewMode = 2
                If employeeFilter = 0 Then
                    employeeFilter = filterby
                    EmpAdapter.Fill(Me.SolvaRex)
                    If employeeFilter > 0 Then
                        ' Steps the combo box forward until its value matches, so filterby must be
                        ' present in the loaded employee list.
                        Do While Me.EmployeeComboBox.SelectedValue <> filterby
                            Me.EmployeeComboBox.SelectedIndex += 1
                        Loop
                    Else
                        ' A negative filter adds a list entry with Emp_ID 0 and selects it, and
                        ' the report then runs unfiltered.
                        Dim row As SolvaRexDataSet.EmployeeRow
                        row = Me.SolvaRex.Employee.NewEmployeeRow
                        row.Emp_ID = 0
                        row.Name = My.Resources.Resources2.nbe
                        Me.SolvaRex.Employee.AddEmployeeRow(row)
                        filterby = 0
                        Do While Me.EmployeeComboBox.SelectedValue <> filterby
                            Me.EmployeeComboBox.SelectedIndex += 1
                        Loop
                    End If
                End If
            End If
        End If
        ' Selecting in the combo box fires SelectedIndexChanged, which overwrites employeeFilter,
        ' so the requested filter is restored here.
        employeeFilter = filterby
        startDateValue = startDate
        endDateValue = enddate
        Me.StartD.Value = startDate
        Me.EndD.Value = enddate
        dateRangeText = Format(startDate, My.Resources.Resources2.dow) & My.Resources.Resources2.jgv & Format(enddate, My.Resources.Resources2.dow)
        LoadTimeClock()
        ComputeTotalTime()
        Me.TimeClockDetail.DataSource.Recordset = Me.SolvaRex.EmpTimeClock

        ShowReport(TimeClockDetail)
    End Sub

    ''' <summary>
    ''' Resets viewMode to the totals report; employeeFilter is left as it is, so LoadTimeClock
    ''' still applies any current employee filter.
    ''' </summary>
    Public Sub ShowTotalsReport(ByVal startDate As Date, ByVal enddate As Date)
        viewMode = 0
        startDateValue = startDate
        endDateValue = enddate
        Me.StartD.Value = startDate
        Me.EndD.Value = enddate
        dateRangeText = Format(startDate, My.Resources.Resources2.dow) & My.Resources.Resources2.jgv & Format(enddate, My.Resources.Resources2.dow)
        LoadTimeClock()
        ComputeEmployeeTotals()
        Me.TimeClockTotals.DataSource.Recordset = Me.SolvaRex.EmpTimeClock

        ShowReport(TimeClockTotals)
    End Sub

    ''' <summary>
    ''' Works on a copy of the report definition, so the field text set here never changes the
    ''' template passed in.
    ''' </summary>
    Private Sub ShowReport(ByVal rpt As C1.C1Report.C1Report)
        Dim pd As C1.C1Report.C1Report
        Dim copy As New C1.C1Report.C1Report()
        pd = CType(C1PrintPreview1.Document, C1.C1Report.C1Report)
        copy.CopyFrom(rpt)
        ' The preview is detached before rendering and reattached with the new copy at the end.
        C1PrintPreview1.Document = Nothing

        ' Each field is filled only if the template defines it, so one method serves both the
        ' detail and totals layouts.
        If rpt.Fields.Contains(My.Resources.Resources2.cqb) Then
            copy.Fields(My.Resources.Resources2.cqb).Text = Session.AppState.State
        End If
        If rpt.Fields.Contains(My.Resources.Resources2.dtd) Then
            copy.Fields(My.Resources.Resources2.dtd).Text = Session.AppState.State & My.Resources.Resources2.eix & Session.AppState.FilterText & My.Resources.Resources2.eix & My.Resources.Resources2.dtf & Session.AppState.SearchText & My.Resources.Resources2.dtg & Session.AppState.SelectedCode
        End If
        If rpt.Fields.Contains(My.Resources.Resources2.dth) Then copy.Fields(My.Resources.Resources2.dth).Text = dateRangeText
        If rpt.Fields.Contains(My.Resources.Resources2.gju) Then
            copy.Fields(My.Resources.Resources2.gju).Text = totalTimeText
        End If
        If rpt.Fields.Contains(My.Resources.Resources2.dto) Then
            copy.Fields(My.Resources.Resources2.dto).Text = My.Resources.Resources2.dtp & Session.AppState.State & My.Resources.Resources2.dtq & Session.AppState.SearchText & My.Resources.Resources2.dtg & Session.AppState.SelectedCode
        End If

        copy.DoEvents = False

        Try
            ' In export mode the file is written and optionally emailed, and Exit Sub leaves the
            ' preview unchanged.
            If exportMode Then
                Dim options As New ReportExport.ExportOptionsForm
                options.OutputFileName = copy.ReportName
                If options.ShowDialog = DialogResult.OK Then
                    Me.Cursor = Cursors.WaitCursor
                    copy.RenderToFile(options.OutputFileName, options.ExportFormat)
                    If options.EmailOnly Then
                        Dim email As New Dialogs6.EmailSenderForm
                        email.Text = My.Resources.Resources2.cqf
                        ' The email form receives the exported file's path.
                        email.PendingId = options.OutputFileName
                        email.tbSubject.Text = copy.ReportName
                        email.tbMessage.Text = My.Resources.Resources2.cqg & copy.ReportName & My.Resources.Resources2.cqh
                        email.IsReply = True
                        email.ShowDialog()
                        email.Dispose()
                    End If
                    Me.Cursor = Cursors.Default
                End If
                options.Dispose()
                Exit Sub
            End If
            ' Render errors are reported, and the copy is shown anyway.
            copy.Render()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

        Try
            ' Errors while assigning the preview are only written to debug output.
            C1PrintPreview1.Document = copy
        Catch ex As Exception
            Debug.WriteLine(My.Resources.Resources2.cqi)
        End Try

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Repeats the last report with the dates now in the pickers; in modes 1 and 2,
        ' ShowDetailReport skips its mode handling and uses the given filter.
        Select Case viewMode
            Case 0
                ShowTotalsReport(StartD.Value, EndD.Value)
            Case 1
                ShowDetailReport(0, StartD.Value, EndD.Value)
            Case 2
                ShowDetailReport(employeeFilter, StartD.Value, EndD.Value)
        End Select
    End Sub

    Private Sub Manage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub EmployeeComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EmployeeComboBox.SelectedIndexChanged
        employeeFilter = CInt(EmployeeComboBox.SelectedValue)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The flag is cleared right after the refresh, so only this one report goes to a file.
        exportMode = True
        Button2_Click(Me, New EventArgs)
        exportMode = False
    End Sub
End Class
End Namespace
