' Builds and shows the schedule-related reports on this form. Each Load method sets ReportCode
' and, on first load only (guarded by _isLoaded), sets up the panel and filter controls. It then
' builds a SQL query from resource-string fragments plus the chosen dates and employee, clears and
' fills the shared SolvaRex dataset, binds one of its tables as a report's recordset and calls
' ShowReport. SolvaRex2 holds the employee list behind ComboBox1 and the name-to-ID lookups.
' Private helpers adjust filled rows before binding: they combine descriptions, resolve names and
' symbols, and generate 15-minute time slots.
Imports C1.C1Report
Imports DataAccess
Imports Localization
Imports Session
Imports SolvaRex
Imports Utilities

Namespace Reports
    Partial Public Class ReportForm
        Inherits System.Windows.Forms.Form

        Public Sub LoadStandingApptReport()
            ' The access check runs only while ReportCode is still 0. Every loader sets ReportCode
            ' to a nonzero code, so later reloads skip it. If access is denied, the form closes
            ' and nothing below runs.
            If ReportCode = 0 Then If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.aced(100054), Nothing) Then Close() : Exit Sub
            _activeReport = StandApptReport
            ReportCode = 26
            Dim Basestr As String = ""

            ' Control setup runs only on the first load, so reloads keep the user's dates,
            ' employee choice and sort buttons. It also keeps ComboBox1 from getting a second copy
            ' of the employee names.
            If Not _isLoaded Then
                ' Places the panel just above the sort group box with a 5-pixel gap. For example,
                ' SortGroupBox.Top 200 and panel height 60 give a Top of 135.
                StandingPanel.Top = SortGroupBox.Top - StandingPanel.Height - 5
                StandingPanel.Left = 15
                StandingPanel.BorderStyle = BorderStyle.Fixed3D
                StandingPanel.Visible = True
                SortGroupBox.Visible = True
                DatePanel.Enabled = True
                StartDate.Value = Today
                EndDate.Value = Today.AddYears(1)
                combolabel.Text = "Employee:"
                ComboBox1.Items.Add("All Employees")
                EmpNameAdapter.Fill(SolvaRex2)
                ' Index 0 of ComboBox1 is "All Employees", followed by employees in table order.
                ' The lookups below match on the selected name text, not on the index.
                For Each EmpRcd As SolvaRexDataSet.EmployeeRow In SolvaRex2.Employee.Rows
                    ComboBox1.Items.Add(EmpRcd.Name)
                Next
                CustPanel.Visible = True
                ComboBox1.SelectedIndex = 0
                SortButton0.Text = "Date"
                SortButton1.Text = "Employee"
                SortButton2.Text = ResourceStrings.aced(17884)
                SortButton3.Text = "Inactive Emp"
                SortButton1.Visible = True
                SortButton2.Visible = True
                SortButton3.Visible = True
                _sortKey0 = ""
                _sortKey1 = "(Appointments)"
                _filterText = ResourceStrings.aced(100100)
                _clientText = ResourceStrings.aced(2392)
            End If

            Basestr = ResourceStrings.aced(100112)
            Basestr += ResourceStrings.aced(100578)
            ' The date range is widened by one day on each side. A StartDate on the 10th gives a
            ' lower bound on the 9th, and an EndDate on the 20th gives an upper bound of midnight
            ' on the 21st.
            Basestr = Basestr & ResourceStrings.aced(100958) & Format(StartDate.Value.AddDays(-1), "yyyy-MM-dd") & ResourceStrings.aced(101012) & Format(EndDate.Value.AddDays(1), "yyyy-MM-dd") & " 00:00:00')" + vbCr
            Basestr += " AND Appointments.Cancelled = 0 "
            ' Val reads only leading numeric text, so an empty or non-numeric box gives 0. That
            ' matches the unchecked case.
            If cbStanding.Checked Then
                Basestr = Basestr & " AND Org_Loc.Standing >= " & Val(tbStanding.Text) & " "
            Else
                Basestr += " AND Org_Loc.Standing >= 0 "
            End If
            ' Index 0 means all employees, so no employee condition is added.
            If ComboBox1.SelectedIndex > 0 Then
                Dim EmpID = ""
                Dim EmpRcd() As SolvaRexDataSet.EmployeeRow
                ' Quotes are doubled so a name with an apostrophe still works as a DataTable
                ' filter. The name must exist in SolvaRex2.Employee, or EmpRcd(0) throws. If
                ' two employees share a name, the first match supplies the ID.
                EmpRcd = CType(SolvaRex2.Employee.Select("Name = '" & ComboBox1.Text.Replace("'", "''") & "'"), SolvaRexDataSet.EmployeeRow())
                EmpID = EmpRcd(0).Emp_ID
                Basestr &= " AND Appointments.EmpPerf_ID = " & EmpID & " "
            End If

            ' ORDER BY must come last, after every optional AND condition has been appended.
            Basestr = Basestr + "ORDER BY Appointments.Apptdate, Q1.Name, Client.Fname, Client.Lname;"
            AppointmentAdapter.SelectCommand.CommandText = Basestr
            ' Clearing first keeps rows from a previously shown report out of the table this
            ' report binds to.
            SolvaRex.Clear()
            AppointmentAdapter.Fill(SolvaRex, "ApptEmail")
            StandApptReport.DataSource.Recordset = SolvaRex.ApptEmail
            ShowReport(StandApptReport)
        End Sub

        ''' <summary>
        ''' Uses no date, employee or sort input. The query is built entirely from resource text,
        ''' and this loader neither checks access nor sets _activeReport.
        ''' </summary>
        Public Sub LoadEmployeeSchedule()
            ReportCode = 52
            Dim Basestr As String = ""
            If Not _isLoaded Then
                SortGroupBox.Visible = False
                DatePanel.Enabled = False
            End If

            Basestr = ResourceStrings.aced(101640)
            Basestr += ResourceStrings.aced(101914)
            Basestr += ResourceStrings.aced(102094)
            ' The header shows the current time, formatted with a format string from resources.
            EmpSchedule.Fields("ReportHeader").Text = Format(Now, ResourceStrings.aced(1816))
            SolvaRex.Clear()
            ' Fills through DatabaseHelper into a separate dataset and merges the result into the
            ' cleared SolvaRex, rather than using one of the form's adapters.
            SolvaRex.Merge(DatabaseHelper.FillPbDataSet(Basestr, "EmpWorkSchedule"))
            EmpSchedule.DataSource.Recordset = SolvaRex.EmpWorkSchedule
            ShowReport(EmpSchedule)
        End Sub

        Public Sub LoadEmployeeStanding()
            If ReportCode = 0 Then If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.aced(100054), Nothing) Then Close() : Exit Sub
            _activeReport = EmployeeStanding
            ReportCode = 48
            Dim Basestr As String = ""
            If Not _isLoaded Then
                SortGroupBox.Visible = False
                DatePanel.Enabled = True
                StartDate.Value = Today
                EndDate.Value = Today.AddYears(1)
            End If

            Basestr = ResourceStrings.aced(102310)
            Basestr += ResourceStrings.aced(102496)
            ' Keeps only employees with at least one EmpSchedule row in the range. The range is
            ' widened by one day on each side, as in the standing appointment report.
            Basestr += "where Q1.Emp_ID in (SELECT DISTINCT Emp_ID FROM EmpSchedule WHERE (Apptdate >= '" & Format(StartDate.Value.AddDays(-1), "yyyy-MM-dd") & " 00:00:00' AND Apptdate <= '" & Format(EndDate.Value.AddDays(+1), "yyyy-MM-dd") & " 00:00:00')" + vbCr
            Basestr += ResourceStrings.aced(102738)
            Basestr += ResourceStrings.aced(102868)
            AppointmentAdapter.SelectCommand.CommandText = Basestr
            SolvaRex.Clear()
            AppointmentAdapter.Fill(SolvaRex, ResourceStrings.aced(17884))
            EmployeeStanding.DataSource.Recordset = SolvaRex.Employee
            ShowReport(EmployeeStanding)
        End Sub

        ''' <summary>
        ''' Covers a single day: only StartDate is used, and the end date controls are hidden.
        ''' </summary>
        Public Sub LoadApptSchedule()
            If ReportCode = 0 Then If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.aced(100054), Nothing) Then Close() : Exit Sub
            ReportCode = 13
            If Not _isLoaded Then
                StartDate.Value = Today
                Label3.Visible = False
                EndDate.Visible = False
                combolabel.Text = "Employee:"
                ComboBox1.Items.Add("All Employees")
                EmpNameAdapter.Fill(SolvaRex2)
                For Each SelectedRcd As SolvaRexDataSet.EmployeeRow In SolvaRex2.Employee.Rows
                    ComboBox1.Items.Add(SelectedRcd.Name)
                Next
                CustPanel.Visible = True
                ComboBox1.SelectedIndex = 0

                SortGroupBox.Visible = False
                PanelClient.Visible = False
                EndDate.Visible = False
                Label7.Visible = False
                Label2.Text = "Date"
            End If
            ' Enabled on every call, even though the rest of the setup runs only once.
            DatePanel.Enabled = True
            Dim BaseStr As String = ""
            BaseStr = ResourceStrings.aced(102990)
            BaseStr += ResourceStrings.aced(103396)
            BaseStr += ResourceStrings.aced(78596)
            ' The next line continues this into a half-open range, from midnight of StartDate up
            ' to, but not including, midnight of the following day.
            BaseStr += "WHERE Apptdate >= '" & Format(StartDate.Value, "yyyy-MM-dd") + " 00:00:00'  " + vbCr
            BaseStr += "AND Apptdate < '" & Format(StartDate.Value.AddDays(1), "yyyy-MM-dd") + " 00:00:00' " + vbCr
            If ComboBox1.SelectedIndex > 0 Then
                Dim EmpRcd() As SolvaRexDataSet.EmployeeRow
                Dim Empname = ComboBox1.Text.Replace("'", "''")
                EmpRcd = CType(SolvaRex2.Employee.Select("Name = '" & Empname & "'"), SolvaRexDataSet.EmployeeRow())
                ' The employee condition sits between the date range and the closing fragment,
                ' which is appended next.
                BaseStr &= ResourceStrings.aced(103976) & EmpRcd(0).Emp_ID & ResourceStrings.aced(28346)
            End If
            BaseStr += ResourceStrings.aced(104022)

            Dim Empstr = ""
            SolvaRex.Clear()
            EmpSchedAdapter.SelectCommand.CommandText = BaseStr
            ' The loop below reads the filled SolvaRex.EmployeeAppointment rows.
            EmpSchedAdapter.Fill(SolvaRex)
            ' Descriptions are combined before the loop, so the Service column gets the full text.
            AppendEmployeeDescriptions()
            ' EEmp holds the last employee ID seen, and slots are generated whenever the ID
            ' changes. The rows must therefore be grouped by employee; if one employee's rows were
            ' split up, that employee would get a second set of slots.
            Dim EEmp = 0
            For Each Rcd As SolvaRexDataSet.EmployeeAppointmentRow In SolvaRex.EmployeeAppointment.Rows
                If EEmp <> Rcd.Emp_ID Then
                    FillEmployeeTimeSlots(Rcd.Name)
                    EEmp = Rcd.Emp_ID
                End If
                ' ApptDate is reformatted with a resource format string and parsed back. This
                ' gives a value comparable to Tme, which FillEmployeeTimeSlots builds the same
                ' way.
                Dim ApptTme As Date = CDate(Format(Rcd.ApptDate, ResourceStrings.aced(1816)))
                Dim EndTme As Date = ApptTme.AddMinutes(Rcd.duration)
                ' Selects this employee's slots that start inside the appointment. A 10:00
                ' appointment lasting 45 minutes matches the 10:00, 10:15 and 10:30 slots; the
                ' first gets the details and the other two get "* *".
                Empstr = "Emp='" & Rcd.Name.Replace("'", "''") & "' AND Tme>='" & ApptTme & "' AND Tme<" & "'" & EndTme & "'"
                Dim ApptLstRcds() As SolvaRexDataSet.EmpAptListingRow = CType(SolvaRex.EmpAptListing.Select(Empstr), SolvaRexDataSet.EmpAptListingRow())
                ' An appointment with no matching slot, such as one outside the generated hours,
                ' does not appear in the report.
                If ApptLstRcds.Length > 0 Then
                    ' A null description is replaced with "" in the row itself, because the
                    ' Service column is typed as a string.
                    If Rcd.IsDescriptionNull Then Rcd.Description = ""
                    ApptLstRcds(0).Service = Rcd.Description
                    ApptLstRcds(0).Client = Trim(Rcd.Fname) + " " + Trim(Rcd.Lname)
                    ApptLstRcds(0).Notes = Rcd.notes
                End If
                For I = 1 To ApptLstRcds.Length - 1
                    ApptLstRcds(I).Service = "* *"
                    ApptLstRcds(I).Client = "* *"
                Next
            Next
            ApptSched.DataSource.Recordset = SolvaRex.EmpAptListing
            ShowReport(ApptSched)
        End Sub

        ''' <summary>
        ''' Adds one row every 15 minutes for the named employee on StartDate. The start time is
        ''' parsed from AppState.Caption and the end time from AppState.LastMessage. From 09:00 to
        ''' 17:00 this gives 32 rows, the last at 16:45. If the end is not after the start, no rows
        ''' are added.
        ''' </summary>
        Private Sub FillEmployeeTimeSlots(Emp As String)
            Dim Current As Date
            Dim Till As Date
            Dim AptDate As String
            Dim AptRcd As SolvaRexDataSet.EmpAptListingRow
            AptDate = Format(StartDate.Value, "yyyy-MM-dd")
            Current = CDate(Format(StartDate.Value, "d") + " " + AppState.Caption)
            Till = CDate(Format(StartDate.Value, "d") + " " + AppState.LastMessage)
            Dim IncrementValue As TimeSpan = New TimeSpan(0, 15, 0)
            Do While Current < Till
                AptRcd = SolvaRex.EmpAptListing.NewEmpAptListingRow
                AptRcd.Emp = Emp
                ' Tme is built with the same format round trip as ApptTme in LoadApptSchedule, so
                ' the filter comparisons line up.
                AptRcd.Tme = CDate(Format(Current, ResourceStrings.aced(1816)))
                SolvaRex.EmpAptListing.AddEmpAptListingRow(AptRcd)
                Current = Current.Add(IncrementValue)
            Loop
        End Sub

        Public Sub LoadApptCallList()
            If ReportCode = 0 Then If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.aced(104156), Nothing) Then Close() : Exit Sub
            _activeReport = InvSoldReport
            ReportCode = 11
            If Not _isLoaded Then
                ' On first load the call list defaults to tomorrow.
                StartDate.Value = Today.AddDays(1)
                EndDate.Value = Today.AddDays(1)
                combolabel.Text = "Employee:"
                ComboBox1.Items.Add("All Employees")
                EmpNameAdapter.Fill(SolvaRex2)
                For Each SelectedRcd As SolvaRexDataSet.EmployeeRow In SolvaRex2.Employee.Rows
                    ComboBox1.Items.Add(SelectedRcd.Name)
                Next
                CustPanel.Visible = True
                ComboBox1.SelectedIndex = 0
            End If
            DatePanel.Enabled = True

            Dim QueryStr As String = ""
            ' The sort buttons are relabeled and shown on every call, not only on the first load.
            SortButton0.Text = ResourceStrings.aced(104196)
            SortButton1.Text = "by Name"
            SortButton2.Text = ResourceStrings.aced(104232)
            SortButton2.Visible = True
            _sortKey0 = "by Date"
            _sortKey1 = "Appointments Made on"
            _filterText = ""
            SortGroupBox.Visible = True
            PanelClient.Visible = False
            EndDate.Visible = False
            Label7.Visible = False
            Label2.Text = "Date"
            QueryStr = ResourceStrings.aced(81012)
            QueryStr += ResourceStrings.aced(78596)
            ' Together with the next line, this gives a one-day half-open range that starts at
            ' midnight of StartDate.
            QueryStr = QueryStr & ResourceStrings.aced(78612) & Format(StartDate.Value, "yyyy-MM-dd") & " 00:00:00'  " + vbCr
            QueryStr = QueryStr & ResourceStrings.aced(78662) & Format(StartDate.Value.AddDays(1), "yyyy-MM-dd") & " 00:00:00' " + vbCr
            If ComboBox1.SelectedIndex > 0 Then
                Dim EmpRcd1() As SolvaRexDataSet.EmployeeRow = CType(SolvaRex2.Employee.Select("Name = '" & ComboBox1.Text.Replace("'", "''") & "'"), SolvaRexDataSet.EmployeeRow())
                QueryStr &= ResourceStrings.aced(104378) & EmpRcd1(0).Emp_ID & ResourceStrings.aced(28346)
            End If
            ' The sort order follows the checked button. If neither of the first two buttons is
            ' checked, the third ordering is used.
            If SortButton0.Checked Then
                QueryStr += ResourceStrings.aced(104426)
            ElseIf SortButton1.Checked Then
                QueryStr += ResourceStrings.aced(104486)
            Else
                QueryStr += ResourceStrings.aced(104570)
            End If
            SolvaRex.Clear()
            AppointmentAdapter.SelectCommand.CommandText = QueryStr
            AppointmentAdapter.Fill(SolvaRex)
            ' Also deletes the rows whose sequence is not 1, so it must run before binding and
            ' before the count.
            FillEmployeeSymbols()
            ApptCallListReport.DataSource.Recordset = SolvaRex.ApptEmail
            ' Select() with no arguments returns only current rows, so rows deleted by
            ' FillEmployeeSymbols are not counted.
            CountSummary = ResourceStrings.aced(104640) & SolvaRex.ApptEmail.Select().Length
            ShowReport(ApptCallListReport)
        End Sub

        ''' <summary>
        ''' Only rows with a non-empty pdesc change. A null Description counts as "". For example,
        ''' "Cut" with pdesc " Note " becomes "Cut - Note" followed by the resource suffix.
        ''' </summary>
        Private Sub AppendPrivateDescriptions()
            For Each Rcd As SolvaRexDataSet.ApptEmailRow In SolvaRex.ApptEmail.Rows
                If Rcd.pdesc.Length > 0 Then Rcd.Description = If(Rcd.IsDescriptionNull, "", Rcd.Description) + " - " + Rcd.pdesc.Trim + ResourceStrings.aced(28346)
            Next
        End Sub

        ''' <summary>
        ''' OrigEntryBy values of 0 or below get an empty name instead of a lookup.
        ''' </summary>
        Private Sub FillOriginalEntryNames()
            For Each Rcd As SolvaRexDataSet.ApptEmailRow In SolvaRex.ApptEmail.Rows
                If Rcd.OrigEntryBy > 0 Then
                    Rcd.OrigEntryByEmp = AppointmentUtilities.GetEmployeeName(Rcd.OrigEntryBy)
                Else
                    Rcd.OrigEntryByEmp = ""
                End If
            Next
        End Sub

        ''' <summary>
        ''' The status symbol is set on every row before filtering. Rows with a non-null sequence
        ''' other than 1 are deleted, so only first-in-sequence rows and rows without a sequence
        ''' remain.
        ''' </summary>
        Private Sub FillEmployeeSymbols()
            For Each Rcd As SolvaRexDataSet.ApptEmailRow In SolvaRex.ApptEmail.Rows
                Rcd.ESymbol = AppointmentUtilities.GetClientStatus(Rcd.Client_ID)
                If Not Rcd.IsSequenceNull Then
                    If Rcd.sequence <> 1 Then Rcd.Delete()
                End If
            Next
        End Sub

        ''' <summary>
        ''' Does nothing unless the Client table has the first resource-named column. When a second
        ''' resource-named column is also present and non-null, its value is appended with " - " and
        ''' the suffix. Rows whose first resource-named column is null are then deleted.
        ''' </summary>
        Private Sub MergeClientNotes()
            If SolvaRex.Client.Columns.Contains(ResourceStrings.aced(104684)) Then
                For Each Rcd As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
                    If SolvaRex.Client.Columns.Contains(ResourceStrings.aced(104702)) Then
                        If Not (Rcd.IsNull(ResourceStrings.aced(104702))) Then Rcd(ResourceStrings.aced(2392)) = Rcd(ResourceStrings.aced(2392)) & " - " & Rcd(ResourceStrings.aced(104702)) & ResourceStrings.aced(28346)
                    End If

                    If Rcd.IsNull(ResourceStrings.aced(104684)) Then Rcd.Delete()
                Next
            End If
        End Sub

        ''' <summary>
        ''' Same combining rule as AppendPrivateDescriptions, applied to EmployeeAppointment rows.
        ''' </summary>
        Private Sub AppendEmployeeDescriptions()
            For Each Rcd As SolvaRexDataSet.EmployeeAppointmentRow In SolvaRex.EmployeeAppointment.Rows
                If Rcd.pdesc.Length > 0 Then Rcd.Description = If(Rcd.IsDescriptionNull, "", Rcd.Description) + " - " + Rcd.pdesc.Trim + ResourceStrings.aced(28346)
            Next
        End Sub

        Public Sub LoadDeletedApptReport()
            If ReportCode = 0 Then If Not AppointmentUtilities.CheckScreenAccess("Standard Reports", Nothing) Then Close() : Exit Sub
            ' _hasDateFilter makes a call return at once while another run of this loader or
            ' LoadMakeAppointmentReport is in progress. The flag is cleared on the last line.
            If _hasDateFilter Then Exit Sub
            _hasDateFilter = True

            _activeReport = InvSoldReport
            ReportCode = 20
            If Not _isLoaded Then
                StartDate.Value = Today
                EndDate.Value = Today
                combolabel.Text = "Employee:"
                ComboBox1.Items.Add("All Employees")
                EmpNameAdapter.Fill(SolvaRex2)
                For Each SelectedEmp As SolvaRexDataSet.EmployeeRow In SolvaRex2.Employee.Rows
                    ComboBox1.Items.Add(SelectedEmp.Name)
                Next
                CustPanel.Visible = True
                ComboBox1.SelectedIndex = 0
            End If
            DatePanel.Enabled = True
            Dim QueryStr As String = ""
            SortButton0.Text = ResourceStrings.aced(104196)
            SortButton1.Text = "by Name"
            SortButton2.Text = ResourceStrings.aced(104716)
            SortButton2.Visible = True
            _sortKey0 = "by Date"
            _sortKey1 = "Appointments Made on"
            _filterText = ""
            QueryStr = ResourceStrings.aced(106020)
            QueryStr += ResourceStrings.aced(106432)
            QueryStr += ResourceStrings.aced(106598)
            QueryStr += ResourceStrings.aced(106666)
            QueryStr += ResourceStrings.aced(106746)
            QueryStr += ResourceStrings.aced(106972)
            QueryStr += ResourceStrings.aced(107100)
            QueryStr += ResourceStrings.aced(78596)
            QueryStr = QueryStr & ResourceStrings.aced(107208) & Format(StartDate.Value, "yyyy-MM-dd") & " 00:00:00'  " + vbCr
            ' The upper bound is midnight after EndDate, so EndDate is included. With StartDate
            ' equal to EndDate, the report covers one full day.
            QueryStr = QueryStr & ResourceStrings.aced(107254) & Format(EndDate.Value.AddDays(1), "yyyy-MM-dd") & " 00:00:00' " + vbCr
            If ComboBox1.SelectedIndex > 0 Then
                Dim EmpRcd() As SolvaRexDataSet.EmployeeRow = CType(SolvaRex2.Employee.Select("Name = '" & ComboBox1.Text.Replace("'", "''") & "'"), SolvaRexDataSet.EmployeeRow())
                QueryStr &= ResourceStrings.aced(103976) & EmpRcd(0).Emp_ID & ResourceStrings.aced(28346)
            End If

            SolvaRex.Clear()
            AppointmentAdapter.SelectCommand.CommandText = QueryStr
            AppointmentAdapter.Fill(SolvaRex)
            ' Descriptions are combined before binding, so every layout shows the combined text.
            AppendPrivateDescriptions()

            ' All three layouts bind the same ApptEmail table; the checked sort button decides
            ' which layout is shown.
            If SortButton0.Checked Then
                delappt.DataSource.Recordset = SolvaRex.ApptEmail
                ShowReport(delappt)
            ElseIf SortButton1.Checked Then
                delApptNameReport.DataSource.Recordset = SolvaRex.ApptEmail
                ShowReport(delApptNameReport)
            Else
                DeletedApptEmpReport.DataSource.Recordset = SolvaRex.ApptEmail
                ShowReport(DeletedApptEmpReport)
            End If
            _hasDateFilter = False
        End Sub

        Public Sub LoadMakeAppointmentReport()
            If ReportCode = 0 Then If Not AppointmentUtilities.CheckScreenAccess("Standard Reports", Nothing) Then Close() : Exit Sub
            If _hasDateFilter Then Exit Sub
            _hasDateFilter = True

            _activeReport = InvSoldReport
            ReportCode = 45
            If Not _isLoaded Then
                StartDate.Value = Today
                EndDate.Value = Today
                combolabel.Text = "Employee:"
                ComboBox1.Items.Add("All Employees")
                EmpNameAdapter.Fill(SolvaRex2)
                For Each SelectedEmp As SolvaRexDataSet.EmployeeRow In SolvaRex2.Employee.Rows
                    ComboBox1.Items.Add(SelectedEmp.Name)
                Next
                CustPanel.Visible = True
                ComboBox1.SelectedIndex = 0
                ' These field texts are set once, on the first load.
                makeappt.Fields(ResourceStrings.aced(107300)).Text = ResourceStrings.aced(107316)
                makeappt2.Fields(ResourceStrings.aced(107300)).Text = ResourceStrings.aced(107438)
            End If
            DatePanel.Enabled = True
            Dim QueryStr As String = ""
            SortButton0.Text = "by Date"
            SortButton1.Text = "by Name"
            SortButton2.Text = "by Employee"
            SortButton2.Visible = True
            _sortKey0 = "by Date"
            _sortKey1 = "Appointments Made on"
            _filterText = ""
            QueryStr = ResourceStrings.aced(107630)
            QueryStr += ResourceStrings.aced(108186)
            QueryStr += ResourceStrings.aced(78596)
            QueryStr = QueryStr & ResourceStrings.aced(108552) & Format(StartDate.Value, "yyyy-MM-dd") & " 00:00:00'  " + vbCr
            QueryStr = QueryStr & ResourceStrings.aced(108596) & Format(EndDate.Value.AddDays(1), "yyyy-MM-dd") & " 00:00:00' " + vbCr
            If ComboBox1.SelectedIndex > 0 Then
                Dim EmpRcd() As SolvaRexDataSet.EmployeeRow
                EmpRcd = CType(SolvaRex2.Employee.Select("Name = '" & ComboBox1.Text.Replace("'", "''") & "'"), SolvaRexDataSet.EmployeeRow())
                QueryStr &= ResourceStrings.aced(103976) & EmpRcd(0).Emp_ID & ResourceStrings.aced(28346)
            End If

            SolvaRex.Clear()
            AppointmentAdapter.SelectCommand.CommandText = QueryStr
            AppointmentAdapter.Fill(SolvaRex)
            AppendPrivateDescriptions()

            ' When AppState.IsSecure is false, all three layouts hide the client choice and entry
            ' label and widen both margins to 1440 twips, which is one inch. Nothing here restores
            ' these settings on a later secure call.
            If Not AppState.IsSecure Then
                makeappt2.Fields("ClientChoice").Visible = False
                makeappt2.Fields("EntryLabel").Visible = False
                makeappt2.Layout.MarginLeft = 1440
                makeappt2.Layout.MarginRight = 1440

                Makeappt3.Fields("ClientChoice").Visible = False
                Makeappt3.Fields("EntryLabel").Visible = False
                Makeappt3.Layout.MarginLeft = 1440
                Makeappt3.Layout.MarginRight = 1440

                makeappt.Fields("ClientChoice").Visible = False
                makeappt.Fields("EntryLabel").Visible = False
                makeappt.Layout.MarginLeft = 1440
                makeappt.Layout.MarginRight = 1440
            Else
                ' Entry names are resolved only in the secure case, the only case where the entry
                ' fields stay visible.
                FillOriginalEntryNames()
            End If
            If SortButton0.Checked Then
                makeappt2.DataSource.Recordset = SolvaRex.ApptEmail
                ShowReport(makeappt2)
            ElseIf SortButton1.Checked Then
                Makeappt3.DataSource.Recordset = SolvaRex.ApptEmail
                ShowReport(Makeappt3)
            Else
                makeappt.DataSource.Recordset = SolvaRex.ApptEmail
                ShowReport(makeappt)
            End If
            _hasDateFilter = False
        End Sub
    End Class
End Namespace
