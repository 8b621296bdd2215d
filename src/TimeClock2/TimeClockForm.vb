' Shows and edits one employee's time-clock punches over a chosen date range. Punches are stored
' as separate In and Out rows. FillEmployeeTimes pairs each In with a later Out on the same day
' into one display row holding InTime, OutTime, the worked time and both record ids (uid, OUTuid).
' SaveEmployeeTimes splits the display rows back into In and Out records by those ids, writes them
' through EmpTimeClockAdapter and refills the grid. The add/change buttons set mbAdding or
' mbChanging and lock Panel1, and only the accept or cancel handlers clear those flags and unlock
' it again.
Imports SolvaRex
Imports Utilities
Imports TimeClockReports

Namespace TimeClock2
Public Class TimeClockForm
    ''' <summary>
    ''' Range and employee captured by the last fill; only FillEmployeeTimes sets the two dates.
    ''' </summary>
    Private miStartDate As DateTime
    Private miEndDate As DateTime
    ''' <summary>
    ''' Stays 0 until an employee is selected; the single-employee details report does nothing while
    ''' it is 0.
    ''' </summary>
    Private miEmpID As Integer = 0
    ''' <summary>
    ''' Edit-mode flags. mbChanging is set by Button1 and mbAdding by Button3, and both are cleared
    ''' by the accept and cancel handlers.
    ''' </summary>
    Private mbChanging As Boolean = False
    Private mbAdding As Boolean = False
    ''' <summary>
    ''' Picker values captured when a change starts, so Button6 can put them back.
    ''' </summary>
    Private mdNewInTime As DateTime
    Private mdNewOutTime As DateTime
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs)
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub _Each_Employee_TimeClock_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Only employees not marked Hidden are offered in the combo box.
        EmpAdapter.SelectCommand.CommandText = "Select * From Employee where Hidden = False"
        EmpAdapter.Fill(SolvaRex)
        miEmpID = EmployeeComboBox.SelectedValue
    End Sub

    Private Sub FillEmployeeTimes()
        Dim myDB As New SolvaRexDataSet
        Dim DetailRow As SolvaRexDataSet.EmpTimeClockRow
        Dim foundRows() As SolvaRexDataSet.EmpTimeClockRow
        Dim InOutTableSQL As String
        Dim OrderBySQL As String
        Dim InOutDB As New SolvaRexDataSet

        ' A reversed range is collapsed to the start day rather than returning nothing.
        If EndDate.Value < StartDate.Value Then
            EndDate.Value = StartDate.Value
        End If

        miStartDate = StartDate.Value
        miEndDate = EndDate.Value
        miEmpID = EmployeeComboBox.SelectedValue

        InOutTableSQL = "SELECT * FROM EmpTimeClock "
        InOutTableSQL = InOutTableSQL & "Where ClockTime >= #" & Format(StartDate.Value, "yyyy-MM-dd") & "#"
        ' The upper bound is midnight after EndDate and is exclusive, so every punch on the
        ' EndDate day is included.
        InOutTableSQL = InOutTableSQL & " And ClockTime < #" & Format(EndDate.Value.AddDays(1.0#), "yyyy-MM-dd") & "#"
        InOutTableSQL = InOutTableSQL & " And Emp_ID=" & CInt(miEmpID)
        OrderBySQL = " ORDER BY ClockTime ASC"

        ' Ins and Outs go into separate datasets, so Outs can be used up by deleting them without
        ' touching the In rows.
        EmpTimeClockAdapter.SelectCommand.CommandText = InOutTableSQL & " and INorOut='In'" & OrderBySQL
        EmpTimeClockAdapter.Fill(myDB)
        EmpTimeClockAdapter.SelectCommand.CommandText = InOutTableSQL & " and INorOut='Out'" & OrderBySQL
        EmpTimeClockAdapter.Fill(InOutDB)

        ' Each In row becomes a display row, with its ClockTime copied into InTime.
        For Each DetailRow In myDB.EmpTimeClock.Rows
            DetailRow.InTime = DetailRow.ClockTime
            InOutTableSQL = "ClockTime >= #" & Format(DetailRow.ClockTime, "yyyy-MM-dd HH\:mm\:ss") & "#"
            InOutTableSQL = InOutTableSQL & " And ClockTime < #" & Format(DetailRow.ClockTime.AddDays(1.0#), "yyyy-MM-dd") & "#"
            ' Only Outs on the same calendar day as this In, from its time on, are searched. The
            ' first match is the earliest one not yet used.
            foundRows = InOutDB.EmpTimeClock.Select(InOutTableSQL, "ClockTime")
            If foundRows.Length > 0 Then
                DetailRow.OutTime = foundRows(0).ClockTime
                DetailRow.OUTuid = foundRows(0).uid
                DetailRow.TotalTime = (DetailRow.OutTime - DetailRow.InTime).TotalMinutes
                Dim sTotalTimeDisplay As String
                sTotalTimeDisplay = ""
                ' Worked minutes are split into hours and two-digit minutes. For example, 525
                ' minutes gives 525\60 = 8 and 525 - 480 = 45, shown as "8:45".
                sTotalTimeDisplay = Format(CInt(DetailRow.TotalTime \ 60), "0") & ":" &
                                Format(CInt(DetailRow.TotalTime - (60 * (DetailRow.TotalTime \ 60))), "00")
                DetailRow.TotalTimeDisplay = sTotalTimeDisplay
                ' Marking the Out deleted hides it from later Select calls, so a second In on the
                ' same day cannot claim the same Out.
                foundRows(0).Delete()
            End If
        Next DetailRow

        ' AcceptChanges removes the used Outs for good, so only unmatched Outs are left in
        ' InOutDB.
        InOutDB.AcceptChanges() '5/8/2017 to more susinctly align out time with in time
        ' Each unmatched Out becomes a row of its own. uid 0 means it has no In record, and OUTuid
        ' keeps its stored id, so a save updates the existing Out instead of inserting a new one.
        For Each DetailRow In InOutDB.EmpTimeClock.Rows
            If DetailRow.RowState <> DataRowState.Deleted Then
                DetailRow.OUTuid = DetailRow.uid
                DetailRow.uid = 0
                DetailRow.OutTime = DetailRow.ClockTime
            End If
        Next DetailRow

        myDB.EmpTimeClock.Merge(InOutDB.EmpTimeClock)
        ' The bound table is cleared and the merged rows are committed first, so the grid shows
        ' the rows sorted by InTime with no pending changes.
        SolvaRex.EmpTimeClock.Clear()
        myDB.AcceptChanges()
        SolvaRex.Merge(myDB.EmpTimeClock.Select("", "InTime"))

    End Sub

    Private Sub EmployeeComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EmployeeComboBox.SelectedIndexChanged
        miEmpID = EmployeeComboBox.SelectedValue
    End Sub


    Private Sub SaveEmployeeTimes()
        Dim myDB As New SolvaRexDataSet
        Dim DetailRow As SolvaRexDataSet.EmpTimeClockRow
        Dim EditRow As SolvaRexDataSet.EmpTimeClockRow
        Dim foundRows() As SolvaRexDataSet.EmpTimeClockRow

        ' All of the employee's stored rows are loaded, not only the shown range, so any uid or
        ' OUTuid in the grid can be looked up.
        EmpTimeClockAdapter.SelectCommand.CommandText = "SELECT * FROM EmpTimeClock Where Emp_ID=" & CInt(miEmpID)
        EmpTimeClockAdapter.Fill(myDB)
        ' Commits the edit still pending in the grid before the rows are read.
        EmpTimeClockBindingSource.EndEdit()

        For Each DetailRow In SolvaRex.EmpTimeClock.Rows
            If DetailRow.RowState <> DataRowState.Deleted Then 'CHECK FOR DELETED ROWS WHICH WOULD CAUSE A CRASH HERE
                ' A null id is treated as 0, which below means the row is new and is inserted.
                If DetailRow.IsuidNull() Then DetailRow.uid = 0

                If DetailRow.IsOUTuidNull() Then DetailRow.OUTuid = 0
                If Not DetailRow.IsClockTimeNull() Then

                    If DetailRow.uid = 0 Then
                        EditRow = myDB.EmpTimeClock.NewEmpTimeClockRow
                        myDB.EmpTimeClock.AddEmpTimeClockRow(EditRow)
                    Else
                        ' The uid must exist among this employee's stored rows. If it does not,
                        ' foundRows is empty and indexing it throws.
                        foundRows = myDB.EmpTimeClock.Select("uid=" & DetailRow.uid)
                        EditRow = foundRows(0)
                    End If

                    EditRow.Emp_ID = DetailRow.Emp_ID
                    ' Each display row is written back as up to two stored records: the In record
                    ' with the InTime value, then the Out record with the OutTime value.
                    EditRow.ClockTime = DetailRow.InTime
                    EditRow.INorOut = "In"

                End If
                If Not DetailRow.IsOutTimeNull() Then

                    If DetailRow.OUTuid = 0 Then
                        EditRow = myDB.EmpTimeClock.NewEmpTimeClockRow
                        myDB.EmpTimeClock.AddEmpTimeClockRow(EditRow)

                    Else
                        foundRows = myDB.EmpTimeClock.Select("uid=" & DetailRow.OUTuid)
                        EditRow = foundRows(0)
                    End If

                    EditRow.Emp_ID = DetailRow.Emp_ID
                    EditRow.uid = DetailRow.OUTuid
                    EditRow.ClockTime = DetailRow.OutTime
                    EditRow.INorOut = "Out"

                End If
            End If

        Next DetailRow
        ' The adapter inserts the added rows and writes the edited ones, and untouched rows stay
        ' unchanged.
        EmpTimeClockAdapter.Update(myDB)

        ' Refilling reloads the ids the database gave to new rows, so a second save updates them
        ' instead of inserting them again.
        FillEmployeeTimes()
    End Sub

    Private Sub EmpTimeClockDataGridView_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles EmpTimeClockDataGridView.CellContentClick

    End Sub

    Private Sub EmpTimeClockDataGridView_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles EmpTimeClockDataGridView.RowsRemoved

    End Sub

    Private Sub EmpTimeClockDataGridView_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles EmpTimeClockDataGridView.UserDeletingRow
        If MsgBox("Are you sure you want to delete this time period?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim uid As Integer
            ' A display row stands for up to two stored records, so both the In id and the Out id
            ' are checked. A value of 0 means there is no stored record for that side.
            uid = EmpTimeClockDataGridView("uid", e.Row.Index).Value
            If uid > 0 Then
                AppointmentUtilities.LogError(uid)
            End If

            uid = EmpTimeClockDataGridView("OUTuid", e.Row.Index).Value
            If uid > 0 Then
                AppointmentUtilities.LogError(uid)
            End If
            FillEmployeeTimes()
            Me.Refresh()
        Else
            ' Cancelling the event keeps the row in the grid when the user answers No.
            e.Cancel = True
        End If
    End Sub


    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        FillEmployeeTimes()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim sDateStr As String

        mbChanging = True
        mbAdding = False

        ' Each time picker is rebuilt on the date from ClockTimeDateTimePicker with its own time
        ' of day, and seconds are dropped. For example, an In of 8:05 AM on another day becomes
        ' 8:05 AM on the picked date.
        sDateStr = Format(ClockTimeDateTimePicker.Value, "yyyy-MM-dd")
        InTimeDateTimePicker.Value = sDateStr & " " & Format(InTimeDateTimePicker.Value, "h:mm tt")
        OutTimeDateTimePicker.Value = sDateStr & " " & Format(OutTimeDateTimePicker.Value, "h:mm tt")
        mdNewInTime = InTimeDateTimePicker.Value
        mdNewOutTime = OutTimeDateTimePicker.Value

        Panel1.Enabled = False
        ClockTimeDateTimePicker.Enabled = False
        EditPanel.Visible = True
        InTimeDateTimePicker.Focus()
    End Sub

    ''' <summary>
    ''' Works as a toggle. Pressed while adding, it finishes the add and saves; otherwise it starts
    ''' a new row.
    ''' </summary>
    Private Sub Button3_Click_1(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim sDateStr As String

        If mbAdding Then
            mbAdding = False
            ClockTimeDateTimePicker.Enabled = False
            Button1.Enabled = True
            Panel1.Enabled = True
            SaveEmployeeTimes()
            Exit Sub
        End If

        EditPanel.Visible = True
        mbAdding = True
        EmpTimeClockBindingSource.AddNew()
        ' Mono's AddNew leaves the position where it was; the new row is the last one.
        EmpTimeClockBindingSource.MoveLast()
        ' Stamps the selected employee on the new row, so the save writes it under that employee.
        EmpTimeClockBindingSource.Current.Item("Emp_ID") = miEmpID

        sDateStr = Format(ClockTimeDateTimePicker.Value, "yyyy-MM-dd")
        InTimeDateTimePicker.Value = sDateStr & " " & Format(InTimeDateTimePicker.Value, "h:mm tt")
        OutTimeDateTimePicker.Value = sDateStr & " " & Format(OutTimeDateTimePicker.Value, "h:mm tt")


        Panel1.Enabled = False
        ' Enabling the date picker lets its ValueChanged handler move both times whenever the date
        ' changes during an add.
        ClockTimeDateTimePicker.Enabled = True
        Button1.Enabled = False

    End Sub

    Private Sub ClockTimeDateTimePicker_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ClockTimeDateTimePicker.ValueChanged
        Dim sDateStr As String

        ' The picker is enabled only while adding, so changing the date at any other time leaves
        ' the times alone.
        If Me.ClockTimeDateTimePicker.Enabled Then
            sDateStr = Format(ClockTimeDateTimePicker.Value, "yyyy-MM-dd")
            InTimeDateTimePicker.Value = sDateStr & " " & Format(InTimeDateTimePicker.Value, "h:mm tt")
            OutTimeDateTimePicker.Value = sDateStr & " " & Format(OutTimeDateTimePicker.Value, "h:mm tt")
        End If

    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        'accept changes 
        If mbAdding Then
            mbAdding = False
            ClockTimeDateTimePicker.Enabled = False
            Button1.Enabled = True
            Panel1.Enabled = True
            ' The range is widened to include the new entry's date, so the refill after saving
            ' still shows it.
            If ClockTimeDateTimePicker.Value < StartDate.Value Then StartDate.Value = ClockTimeDateTimePicker.Value
            If ClockTimeDateTimePicker.Value > EndDate.Value Then EndDate.Value = ClockTimeDateTimePicker.Value
            SaveEmployeeTimes()
        Else
            mbChanging = False
            Button1.Enabled = True
            Panel1.Enabled = True
            SaveEmployeeTimes()
        End If
        EditPanel.Visible = False
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        'cancel changes 
        If mbChanging Then
            ' Restores the values captured when Button1 started the change.
            InTimeDateTimePicker.Value = mdNewInTime
            OutTimeDateTimePicker.Value = mdNewOutTime
        End If

        ' Removes the uncommitted row that Button3 added.
        If mbAdding Then EmpTimeClockBindingSource.RemoveCurrent()
        mbChanging = False
        mbAdding = False
        ClockTimeDateTimePicker.Enabled = False
        Button1.Enabled = True
        EditPanel.Visible = False
        Panel1.Enabled = True
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Nothing happens when no grid row is current.
        If EmpTimeClockDataGridView.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Are you sure you want to delete this time period?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim uid As Integer
            uid = EmpTimeClockDataGridView("uid", EmpTimeClockDataGridView.CurrentRow.Index).Value
            If uid > 0 Then
                AppointmentUtilities.LogError(uid)
            End If

            uid = EmpTimeClockDataGridView("OUTuid", EmpTimeClockDataGridView.CurrentRow.Index).Value
            If uid > 0 Then
                AppointmentUtilities.LogError(uid)
            End If
            FillEmployeeTimes()
            Me.Refresh()
        End If
    End Sub

    Private Sub TotalsReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TotalsReportToolStripMenuItem.Click
        Dim mf As New TimeClockReportForm()
        ' No employee id is passed here, only the current date range.
        mf.ShowTotalsReport(StartDate.Value, EndDate.Value)
        mf.ShowDialog()
    End Sub

    Private Sub DetailsReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DetailsReportToolStripMenuItem.Click
        If miEmpID = 0 Then Exit Sub
        Dim mf As New TimeClockReportForm
        mf.EmpPanel.Visible = True
        mf.ShowDetailReport(miEmpID, StartDate.Value, EndDate.Value)
        mf.ShowDialog()
    End Sub

    Private Sub AllEmployeeDetailsReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AllEmployeeDetailsReportToolStripMenuItem.Click
        Dim mf As New TimeClockReportForm
        ' Passes 0 where the single-employee report passes miEmpID.
        mf.ShowDetailReport(0, StartDate.Value, EndDate.Value)
        mf.ShowDialog()

    End Sub
End Class
End Namespace
