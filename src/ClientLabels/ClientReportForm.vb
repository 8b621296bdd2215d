' Filters clients by visit dates, birth dates, employee, client type and the email flag, then
' shows the matching clients as labels in a print preview or writes them to a quoted,
' comma-separated address file. Load must run first, because it fills the Employee and ClientType
' tables and the combo boxes that PrintLabels and ExportLabels read. Both of those methods build
' the same SQL from resource fragments and fill SolvaRex.Client. PrintLabels hands the rows to
' RenderLabels, while ExportLabels writes them through QuoteWrap. The label offsets are restored
' from user settings on Load and saved back on FormClosing.
Imports System.Math
Imports C1.Win.C1Report
Imports SolvaRex

Namespace ClientLabels
Public Class ClientReportForm
    ' The address file's field quote and field separator.
    Private Const quote As String = """"
    Private Const separator As String = ","
    ''' <summary>
    ''' The offsets are written into the settings before Save, so the next Load puts the same values
    ''' back into OffsetX and OffsetY.
    ''' </summary>
    Private Sub ClientReportForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.MySettings.Default.LabelOffsetX = OffsetX.Value
        My.MySettings.Default.LabelOffsetY = OffsetY.Value
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' If the access check returns False, the form closes at once and no data is loaded.
    ''' </summary>
    Private Sub ClientReportForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Utilities.AppointmentUtilities.CheckScreenAccess(Me.Name, Nothing) = False Then
            Me.Close()
        Else
            OffsetX.Value = My.MySettings.Default.LabelOffsetX
            OffsetY.Value = My.MySettings.Default.LabelOffsetY
            combolabel.Text = "Selected"
            ' "All Employees" sits at index 0, so employee names start at index 1; the query
            ' builders treat SelectedIndex > 0 as a chosen employee.
            ComboBox1.Items.Add("All Employees")
            SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM Employee", "Employee"))
            ' A row with value 0 is added before the merge, so choosing "All Visitors" gives
            ' SelectedValue 0, which the query builders skip as no client-type filter.
            SolvaRex.ClientType.AddClientTypeRow(0, "All Visitors")
            SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet(My.Resources.ClientTypeQuery, "ClientType"))

            For Each EmpName As SolvaRexDataSet.EmployeeRow In SolvaRex.Employee.Rows
                ComboBox1.Items.Add(EmpName.Name)
            Next
            CustPanel.Visible = True
            ' This is set after the list is filled, so "All Employees" is the default choice.
            ComboBox1.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Runs only when access is granted. The new report gets the Client rows as its recordset and
    ''' ClientLab itself is left unchanged; RenderLabels then applies the offsets and shows it.
    ''' </summary>
    Public Sub PrintLabels()
        If Utilities.AppointmentUtilities.CheckScreenAccess(Name, Nothing) = True Then
            Cursor.Current = Cursors.WaitCursor
            ' Fill adds rows to the table, so rows from an earlier run are cleared first.
            SolvaRex.Client.Clear()
            Dim SQL As String
            Dim EmpRows() As SolvaRexDataSet.EmployeeRow
            SQL = ""
            SQL = My.Resources.ClientQuery
            ' Each checked date option appends its fragment, and with none checked no date filter
            ' is added. The range is widened by one day on each side: a start of 5 March and an
            ' end of 10 March are written as 4 March and 11 March, in the culture's short date
            ' format "d".
            If rbFirstIn.Checked Then
                SQL = SQL & My.Resources.FromDate
                SQL = SQL & My.Resources.FirstInFrom & Microsoft.VisualBasic.Format(Me.StartDate.Value.AddDays(-1), "d") & My.Resources.Between
                SQL = SQL & My.Resources.FirstInTo & Microsoft.VisualBasic.Format(Me.EndDate.Value.AddDays(1), "d") & My.Resources.GrpEndDate
            End If

            If rbLastIn.Checked Then
                SQL = SQL & My.Resources.FromDate
                SQL = SQL & My.Resources.FromLastVisit & Microsoft.VisualBasic.Format(Me.StartDate.Value.AddDays(-1), "d") & My.Resources.Between
                SQL = SQL & My.Resources.LastInTo & Microsoft.VisualBasic.Format(Me.EndDate.Value.AddDays(1), "d") & My.Resources.GrpEndDate
            End If
            ' Only the start date is used here, moved one day later.
            If rbSince.Checked Then
                SQL = SQL & My.Resources.FromDate
                SQL = SQL & My.Resources.LastInTo & Microsoft.VisualBasic.Format(Me.StartDate.Value.AddDays(1), "d") & My.Resources.GrpEndDate
            End If

            ' Birth dates use the fixed MM/dd/yyyy format, not the culture format, and are not
            ' widened; rb_CheckedChanged shows the pickers in the same format.
            If rbBirthDate.Checked Then
                SQL = SQL & My.Resources.FromDate
                SQL = SQL & My.Resources.ClientType80 & Format(StartDate.Value, "MM/dd/yyyy") & My.Resources.BirthDateFromEnd
                SQL = SQL & My.Resources.AndBirthDate & Format(EndDate.Value, "MM/dd/yyyy")
                SQL = SQL & My.Resources.GrpNoEndDate
            End If

            ' Apostrophes are doubled to keep the DataTable.Select literal valid, so O'Neil
            ' becomes 'O''Neil'. Only the first match, EmpRows(0), is used. With rbAllClients
            ' checked the Emp_ID fragment is added, otherwise the Created_By fragment.
            If ComboBox1.SelectedIndex > 0 Then
                EmpRows = Me.SolvaRex.Employee.Select("Name='" & ComboBox1.Text.Replace("'", "''") & "' ")
                If rbAllClients.Checked = True Then
                    SQL = SQL & My.Resources.And_Emp_ID & CStr(EmpRows(0).Emp_ID) & My.Resources.GrpEndEmp
                Else
                    SQL = SQL & My.Resources.And_Created_By & CStr(EmpRows(0).Emp_ID) & My.Resources.GrpEndEmp
                End If
            End If


            ' Whether the query already holds the Where text decides between the And and Where
            ' versions of a fragment, so the query gets a single WHERE clause.
            If cbEmail.Checked Then
                If SQL.Contains(My.Resources.Where) Then
                    SQL = SQL & My.Resources.And_SendMail
                Else
                    SQL = SQL & My.Resources.Where_SendMail
                End If
            End If
            If ClientTypeComboBox.SelectedValue > 0 Then
                If SQL.Contains(My.Resources.Where) Then
                    SQL = SQL & My.Resources.And_Client_Type & CStr(ClientTypeComboBox.SelectedValue) & My.Resources.GrpEndparenthesis
                Else
                    SQL = SQL & My.Resources.Where_Client_Type & CStr(ClientTypeComboBox.SelectedValue) & My.Resources.GrpEndparenthesis
                End If
            End If
            ' The grouping fragment always comes last, after every filter.
            SQL = SQL & My.Resources.GroupByClient
            ' The adapter's command text is replaced on each run, and the rows are then read from
            ' SolvaRex.Client.
            Me.ClientAdapter.SelectCommand.CommandText = SQL
            Me.ClientAdapter.Fill(SolvaRex)
            Dim ClientLabel As New C1.C1Report.C1Report
            ClientLabel.CopyFrom(ClientLab)
            ClientLabel.DataSource.Recordset = SolvaRex.Client
            RenderLabels(ClientLabel)
            Cursor.Current = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Builds the same query as PrintLabels, but only after the user confirms a file name. It then
    ''' writes one line per client row.
    ''' </summary>
    Public Sub ExportLabels()
        If Utilities.AppointmentUtilities.CheckScreenAccess(Name, Nothing) = True Then
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim ClientRow As SolvaRexDataSet.ClientRow
                Cursor.Current = Cursors.WaitCursor
                SolvaRex.Client.Clear()
                Dim SQL As String
                Dim EmpRows() As SolvaRexDataSet.EmployeeRow
                SQL = ""
                SQL = My.Resources.ClientQuery
                If rbFirstIn.Checked Then
                    SQL = SQL & My.Resources.FromDate
                    SQL = SQL & My.Resources.FirstInFrom & Microsoft.VisualBasic.Format(Me.StartDate.Value.AddDays(-1), "d") & My.Resources.Between
                    SQL = SQL & My.Resources.FirstInTo & Microsoft.VisualBasic.Format(Me.EndDate.Value.AddDays(1), "d") & My.Resources.GrpEndDate
                End If

                If rbLastIn.Checked Then
                    SQL = SQL & My.Resources.FromDate
                    SQL = SQL & My.Resources.FromLastVisit & Microsoft.VisualBasic.Format(Me.StartDate.Value.AddDays(-1), "d") & My.Resources.Between
                    SQL = SQL & My.Resources.LastInTo & Microsoft.VisualBasic.Format(Me.EndDate.Value.AddDays(1), "d") & My.Resources.GrpEndDate
                End If
                If rbSince.Checked Then
                    SQL = SQL & My.Resources.FromDate
                    SQL = SQL & My.Resources.LastInTo & Microsoft.VisualBasic.Format(Me.StartDate.Value.AddDays(1), "d") & My.Resources.GrpEndDate
                End If

                If rbBirthDate.Checked Then
                    SQL = SQL & My.Resources.FromDate
                    SQL = SQL & My.Resources.ClientType80 & Format(StartDate.Value, "MM/dd/yyyy") & My.Resources.BirthDateFromEnd
                    SQL = SQL & My.Resources.AndBirthDate & Format(EndDate.Value, "MM/dd/yyyy")
                    SQL = SQL & My.Resources.GrpNoEndDate
                End If

                If ComboBox1.SelectedIndex > 0 Then
                    EmpRows = Me.SolvaRex.Employee.Select("Name='" & ComboBox1.Text.Replace("'", "''") & "' ")
                    If rbAllClients.Checked = True Then
                        SQL = SQL & My.Resources.And_Emp_ID & CStr(EmpRows(0).Emp_ID) & My.Resources.GrpEndEmp
                    Else
                        SQL = SQL & My.Resources.And_Created_By & CStr(EmpRows(0).Emp_ID) & My.Resources.GrpEndEmp
                    End If
                End If


                If cbEmail.Checked Then
                    If SQL.Contains(My.Resources.Where) Then
                        SQL = SQL & My.Resources.And_SendMail
                    Else
                        SQL = SQL & My.Resources.Where_SendMail
                    End If
                End If
                If ClientTypeComboBox.SelectedValue > 0 Then
                    If SQL.Contains(My.Resources.Where) Then
                        SQL = SQL & My.Resources.And_Client_Type & CStr(ClientTypeComboBox.SelectedValue) & My.Resources.GrpEndparenthesis
                    Else
                        SQL = SQL & My.Resources.Where_Client_Type & CStr(ClientTypeComboBox.SelectedValue) & My.Resources.GrpEndparenthesis
                    End If
                End If
                SQL = SQL & My.Resources.GroupByClient
                Me.ClientAdapter.SelectCommand.CommandText = SQL
                Me.ClientAdapter.Fill(SolvaRex)
                Dim ClientFile As New Logging.TextLogWriter(SaveFileDialog1.FileName, False)
                Dim Address As String
                Address = ""
                ' For example, Fname " Ann ", Lname "Lee", Address "1 Main St, Apt 2", City
                ' "Springfield", State "IL" and Zip "62701" give the line "Ann Lee","1 Main St Apt
                ' 2","Springfield IL 62701"; the comma inside the address is dropped by QuoteWrap.
                For Each ClientRow In SolvaRex.Client.Rows

                    ' Nulls are replaced with "" so that Trim can be called on every field below.
                    ' This writes into the rows of SolvaRex.Client.
                    If ClientRow.IsFnameNull Then ClientRow.Fname = ""
                    If ClientRow.IsLnameNull Then ClientRow.Lname = ""
                    If ClientRow.IsAddressNull Then ClientRow.Address = ""
                    If ClientRow.IsCityNull Then ClientRow.City = ""
                    If ClientRow.IsStateNull Then ClientRow.State = ""
                    If ClientRow.IsZipNull Then ClientRow.Zip = ""
                    ' Each output line holds three fields, in this order: full name, street
                    ' address, and city, state and zip. The fields are joined by separator and each
                    ' one is wrapped by QuoteWrap.
                    Address = QuoteWrap(ClientRow.Fname.Trim & " " & ClientRow.Lname.Trim) & separator & _
                                                        QuoteWrap(ClientRow.Address.Trim) & separator & _
                                                        QuoteWrap(ClientRow.City.Trim & " " & ClientRow.State.Trim & " " & ClientRow.Zip.Trim)
                    ClientFile.WriteLine(Address, False)
                Next
                ' The writer is closed once, after every row has been written.
                ClientFile.Close()
                Cursor.Current = Cursors.Default
            End If
        End If
    End Sub
    ''' <summary>
    ''' Removes quote, separator and apostrophe-space sequences from inside the value, then wraps the
    ''' result in quote. This keeps a value from splitting or closing its field early.
    ''' </summary>
    Private Function QuoteWrap(ByVal Addressline As String) As String
        ' Only an apostrophe followed by a space is removed, so O'Hara stays as it is but O' Hara
        ' becomes OHara. For example, Bob "B" O' Hara comes out as "Bob B OHara", with the
        ' wrapping quotes added at the end.
        QuoteWrap = Addressline.Replace("' ", "")
        QuoteWrap = QuoteWrap.Replace("' ", "")
        QuoteWrap = QuoteWrap.Replace(quote, "")
        QuoteWrap = QuoteWrap.Replace(separator, "")
        QuoteWrap = QuoteWrap.Replace("' ", "")
        QuoteWrap = quote & QuoteWrap & quote
    End Function
    ''' <summary>
    ''' The offsets are in inches, and multiplying by 1440 turns them into twips, so 0.25 gives a
    ''' margin of 360. The report is rendered before its document is handed to the preview, and
    ''' Refresh makes the pane show the new pages.
    ''' </summary>
    Private Sub RenderLabels(ByVal ClientLabel As C1.C1Report.C1Report)
        ClientLabel.Layout.MarginLeft = CDbl(OffsetX.Value * 1440)
        ClientLabel.Layout.MarginTop = CDbl(OffsetY.Value * 1440)
        ClientLabel.Render()
        C1PrintPreview1.Document = ClientLabel.Document
        C1PrintPreview1.Refresh()
    End Sub

    ''' <summary>
    ''' Swaps Panel1 for DatePanel and moves the preview 10 pixels below DatePanel. It then renders
    ''' the ClientLab template itself, with whatever data source ClientLab already has.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Panel1.Visible = False
        C1PrintPreview1.Top = DatePanel.Height + 10
        DatePanel.Visible = True
        RenderLabels(ClientLab)
    End Sub

    ''' <summary>
    ''' Changes are ignored while the form is not visible. Birth-date mode shows the pickers as
    ''' MM/dd/yyyy, the same format the birth-date query uses; other modes go back to the Long
    ''' format.
    ''' </summary>
    Private Sub rb_CheckedChanged(sender As Object, e As EventArgs) Handles rbBirthDate.CheckedChanged
        If Me.Visible Then
            If rbBirthDate.Checked = True Then
                StartDate.Format = DateTimePickerFormat.Custom
                StartDate.CustomFormat = "MM/dd/yyyy"
                EndDate.Format = DateTimePickerFormat.Custom
                EndDate.CustomFormat = "MM/dd/yyyy"
            Else
                StartDate.Format = DateTimePickerFormat.Long
                StartDate.CustomFormat = ""
                EndDate.Format = DateTimePickerFormat.Long
                EndDate.CustomFormat = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on Button4.Click, whatever its name says.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button4.Click
        PrintLabels()
    End Sub

    ''' <summary>
    ''' Since mode reads only StartDate, so EndDate is disabled and the start label is renamed.
    ''' </summary>
    Private Sub rbSince_CheckedChanged(sender As Object, e As EventArgs) Handles rbSince.CheckedChanged
        If rbSince.Checked Then
            EndDate.Enabled = False
            Label5.Text = "Since Date"
        Else
            EndDate.Enabled = True
            Label5.Text = "Start Date"
        End If
    End Sub

    ''' <summary>
    ''' This option adds no date fragment, so the date controls are disabled. The query builders
    ''' also check it to choose the Emp_ID or the Created_By employee filter.
    ''' </summary>
    Private Sub rbAllClients_CheckedChanged(sender As Object, e As EventArgs) Handles rbAllClients.CheckedChanged
        If rbAllClients.Checked Then
            StartDate.Enabled = False
            EndDate.Enabled = False
            DateTitle.Enabled = False
        Else
            StartDate.Enabled = True
            EndDate.Enabled = True
            DateTitle.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Does the reverse of Button1_Click and shows the label settings panel.
    ''' </summary>
    Private Sub ButtonLabel_Click(sender As Object, e As EventArgs) Handles ButtonLabel.Click
        DatePanel.Visible = False
        Panel1.Visible = True
    End Sub

    ''' <summary>
    ''' Prints whatever document the preview last received.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        C1PrintPreview1.PreviewPane.Print()
    End Sub

    ''' <summary>
    ''' Runs on Button2.Click, whatever its name says.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ExportLabels()
    End Sub
End Class
End Namespace
