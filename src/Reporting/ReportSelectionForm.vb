' Loads services, retail items, client types and employees into the typed SolvaRex dataset and
' shows them in check-enabled list views. When OK is pressed, the current tab, date range, client
' type, checked items and sort option are turned into query text. That text refills the Client
' table, and the whole dataset is handed to a preview form. The radio buttons only enable or
' disable their list views; the OK handler reads their Checked state and the item checks itself. A
' displaying flag, cleared in a Finally block, stops a second report from starting while one is
' being built or shown.
Imports SolvaRex

Namespace Reporting
Public Class ReportSelectionForm

    Public _isReady As Boolean = False

#Region "Constructor"
    Public Sub New()

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

#Region "Form Load"
    Private Sub ReportSelectionForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each merge folds the returned tables into the form's dataset, so the lists below can
        ' only read rows already merged at this point.
        Me.SolvaRex.Merge(CType(DataAccess.DatabaseHelper.FillPbDataSet("", ""), DataSet))

        Me.SolvaRex.Merge(CType(DataAccess.DatabaseHelper.FillPbDataSet("", ""), DataSet))
        ' Each service row becomes a list item showing its description, with Service_ID kept in
        ' Tag; the OK handler reads that Tag back into the query.
        For Each r As SolvaRexDataSet.ServiceRow In Me.SolvaRex.Service.Rows
            Dim Item As System.Windows.Forms.ListViewItem
            Item = New System.Windows.Forms.ListViewItem(r.Description)
            Item.Tag = r.Service_ID
            LVService.Items.Add(Item)
        Next

        For Each r As SolvaRexDataSet.RetailRow In Me.SolvaRex.Retail.Rows
            ' A retail row is listed only when Visible is not null and the trimmed description is
            ' non-empty, so a description of only spaces is skipped.
            If Not r.IsVisibleNull Then
                If r.Description.Trim.Length() > 0 Then
                    Dim Item As System.Windows.Forms.ListViewItem
                    Item = New System.Windows.Forms.ListViewItem(r.Description)
                    Item.Tag = r.Retail_ID
                    LVRetail.Items.Add(Item)
                End If
            End If
        Next

        ' Adds a row with ID 0 labelled All Clients; the OK handler adds a client type condition
        ' only when SelectedValue is above 0, so choosing this row means no client type filter.
        Me.SolvaRex.ClientType.AddClientTypeRow(0, "All Clients")
        Me.SolvaRex.Merge(CType(DataAccess.DatabaseHelper.FillPbDataSet("", ""), DataSet))

        Me.SolvaRex.Merge(CType(DataAccess.DatabaseHelper.FillPbDataSet("", ""), DataSet))
        For Each r As SolvaRexDataSet.EmployeeRow In Me.SolvaRex.Employee.Rows
            Dim Item As System.Windows.Forms.ListViewItem
            Item = New System.Windows.Forms.ListViewItem(r.Name)
            Item.Tag = r.Emp_ID
            LVEmp.Items.Add(Item)
        Next
        ' Formatting Now with "d" and parsing it back with CDate drops the time of day, so the
        ' start date defaults to today at midnight.
        StartDate.Value = CDate(Format(Now, "d"))
    End Sub
#End Region

#Region "Select Any Service"
    Private Sub rbanyservice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbanyservice.CheckedChanged
    End Sub
#End Region

#Region "Select Service"
    Private Sub rbselectedservice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbselectedservice.CheckedChanged
        LVService.Enabled = rbselectedservice.Checked
    End Sub
#End Region

#Region "Select Technician"
    Private Sub rbselemp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbselemp.CheckedChanged
        LVEmp.Enabled = rbselemp.Checked
    End Sub
#End Region

#Region "CLOSE CLICK"
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region "get empcode function call"
    ''' <summary>
    ''' Looks up an employee with a DataTable filter expression such as "Emp_ID=5" and returns the
    ''' EmpCode of the first match, or an empty string when no row matches.
    ''' </summary>
    Private Function getEmpCode(ByVal EmpID As Integer) As String
        Dim ret As String = ""
        Dim d() As SolvaRexDataSet.EmployeeRow
        d = SolvaRex.Employee.Select("Emp_ID=" & EmpID)

        If d.Length > 0 Then
            ret = d(0).EmpCode
        End If

        Return ret
    End Function
#End Region

#Region "OK CLICK : Display Report"
    ''' <summary>
    ''' Shared re-entry guard for the OK handler; it is reset in Finally, so an exception during
    ''' building or preview does not leave the button permanently ignored.
    ''' </summary>
    Dim displaying As Boolean = False
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        If displaying Then Return

        Dim cmd As String
        displaying = True
        Cursor = Cursors.WaitCursor
        Try
        Dim whereClause As String = "SELECT 0 AS Fac_id,U.Unique_id,E.Inv_id,ES.Unique_id,PA.Unique_id,PU.Unique_id,PP.Unique_id,MIN(ES.StartDate) AS StartDate "
        cmd = ""

        whereClause = ""
        whereClause = whereClause & ""
        whereClause = whereClause & ""

        If TabControl1.SelectedIndex = 0 Then
            cmd = ""
        Else
            cmd = ""
        End If
        ' Both bounds are moved one day outward from the picked dates, so picking the 10th to the
        ' 20th compares due dates against the 9th and the 21st.
        cmd = cmd & "And Convert(Date, I.Due_Date) >= '" & Format(StartDate.Value.AddDays(-1), "") & "' "
        cmd = cmd & "And Convert(Date, I.Due_Date) <= '" & Format(EndDate.Value.AddDays(+1), "") & "' "

        If ClientTypeComboBox.SelectedValue > 0 Then
            cmd = cmd & "AND U.ClientType_ID = " & CStr(ClientTypeComboBox.SelectedValue) & " "
        End If
        whereClause = whereClause & cmd
        cmd = ""

        ' Checked items are joined into one group, for example "AND (PU.Service_ID = 3 OR
        ' PU.Service_ID = 7 ". The closing parenthesis is added only when at least one item was
        ' checked, so with nothing checked no filter is added.
        If TabControl1.SelectedIndex = 0 Then
            If rbselectedservice.Checked Then
                For Each r As ListViewItem In LVService.Items
                    If r.Checked Then
                        If cmd.Length = 0 Then
                            cmd = cmd & "AND (PU.Service_ID = " & CStr(r.Tag) & " "
                        Else
                            cmd = cmd & "OR PU.Service_ID = " & CStr(r.Tag) & " "
                        End If
                    End If
                Next
            End If
        Else

            ' The retail tab builds the same kind of group, but it puts the Retail_ID values from
            ' the item Tags into the PU.Service_ID condition.
            If RadioButton1.Checked Then
                For Each r As ListViewItem In LVRetail.Items
                    If r.Checked Then
                        If cmd.Length = 0 Then
                            cmd = cmd & "AND (PU.Service_ID = " & CStr(r.Tag) & " "
                        Else
                            cmd = cmd & "OR PU.Service_ID = " & CStr(r.Tag) & " "
                        End If
                    End If
                Next
            End If
        End If
        If cmd.Length > 0 Then
            whereClause = whereClause & "" & cmd & ") "
        End If

        cmd = ""

        ' Checked employees form a second OR group on ES.EmpID, built and closed the same way as
        ' the item group. Because cmd is reset first, the two groups stay separate.
        If rbselemp.Checked Then
            For Each r As ListViewItem In LVEmp.Items
                If r.Checked Then
                    If cmd.Length = 0 Then
                        cmd = cmd & "AND (ES.EmpID = " & CStr(r.Tag) & " "
                    Else
                        cmd = cmd & "OR ES.EmpID = " & CStr(r.Tag) & " "
                    End If
                End If
            Next
        End If
        If cmd.Length > 0 Then
            whereClause = whereClause & "" & cmd & ") "
        End If

        ' The chosen sort option selects both the GROUP BY list and the ORDER BY. Only the
        ' employee option adds ES.EmpId to the grouping, and if no option is checked neither
        ' clause is appended.
        If rbName.Checked Then
            whereClause = whereClause & "Group by U.FullName,Buycounter,U.ClientCode,U.Address1,U.Address2,U.City,U.State,U.Zip,U.area,U.phone,U.area3,U.phone3,U.spouse, U.Gcode,U.AccNo ,I.Invoice_No ,U.Lname,U.Fname,U.Unique_id,E.Inv_id,ES.Unique_id,PA.Unique_id,PU.Unique_id,PP.Unique_id "
            whereClause = whereClause & "Order By U.LName, U.FName "
        ElseIf rbphone.Checked Then
            whereClause = whereClause & "Group by U.FullName,Buycounter,U.ClientCode,U.Address1,U.Address2,U.City,U.State,U.Zip,U.area,U.phone,U.area3,U.phone3,U.spouse, U.Gcode,U.AccNo ,I.Invoice_No ,U.Lname,U.Fname,U.Unique_id,E.Inv_id,ES.Unique_id,PA.Unique_id,PU.Unique_id,PP.Unique_id "
            whereClause = whereClause & "Order by U.Phone "
        ElseIf rbLastin.Checked Then
            whereClause = whereClause & "Group by U.FullName,Buycounter,U.ClientCode,U.Address1,U.Address2,U.City,U.State,U.Zip,U.area,U.phone,U.area3,U.phone3,U.spouse, U.Gcode,U.AccNo ,I.Invoice_No ,U.Lname,U.Fname,U.Unique_id,E.Inv_id,ES.Unique_id,PA.Unique_id,PU.Unique_id,PP.Unique_id "
            whereClause = whereClause & "Order by U.lastUsed Desc "
        ElseIf rbService.Checked Then
            whereClause = whereClause & "Group by U.FullName,Buycounter,U.ClientCode,U.Address1,U.Address2,U.City,U.State,U.Zip,U.area,U.phone,U.area3,U.phone3,U.spouse, U.Gcode,U.AccNo ,I.Invoice_No ,U.Lname,U.Fname,U.Unique_id,E.Inv_id,ES.Unique_id,PA.Unique_id,PU.Unique_id,PP.Unique_id "
            whereClause = whereClause & "Order by PU.Service_Id "
        ElseIf rbEmp.Checked Then
            whereClause = whereClause & "Group by ES.EmpId,U.FullName ,Buycounter,U.ClientCode,U.Address1,U.Address2,U.City,U.State,U.Zip,U.area,U.phone,U.area3,U.phone3,U.spouse, U.Gcode,U.AccNo ,I.Invoice_No ,U.Lname,U.Fname,U.Unique_id,E.Inv_id,ES.Unique_id,PA.Unique_id,PU.Unique_id,PP.Unique_id "
            whereClause = whereClause & "Order by ES.EmpId "
        End If
        ' Clearing Client before the merge leaves only the rows from this run, so repeated OK
        ' presses do not pile up old clients.
        SolvaRex.Client.Clear()
        SolvaRex.Merge(CType(DataAccess.DatabaseHelper.FillPbDataSet(whereClause, ""), DataSet))

        For Each r As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
            ' Typed row properties throw when the column is null, so nulls are replaced before
            ' they are read. Phone3 then becomes area, space, number, for example "555 1234567".
            If r.IsPhone3Null Then r.Phone3 = ""
            If r.IsArea3Null Then r.Area3 = ""
            r.Phone3 = "" & r.Area3 & " " & r.Phone3
            r.FullName = r.Lname & "" & r.Fname
        Next

        ' The preview receives the whole dataset, including the lists loaded at startup.
        ' ShowDialog blocks, so the Finally block runs only after the preview closes.
        Dim dte As New ClientReports2.ReportPreviewForm
        dte.ClientData = SolvaRex
        dte.Remarks = "Selected Period " & Format(StartDate.Value, "yyyy-MMM-dd") & " To " & Format(EndDate.Value, "yyyy-MMM-dd")
        dte.ShowDialog()
        Finally
            displaying = False
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "CANCEL CLICK"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
#End Region

#Region "Display by Services, Retail Tabs"
    ''' <summary>
    ''' Only the label text changes with the tab; the employee filter is still applied on either tab
    ''' when rbselemp is checked.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then
            Label4.Text = "Select Technicians (Mandatory) :"
        Else
            Label4.Text = "Select Technicians (Coming Soon) : "
        End If
    End Sub
#End Region

#Region "Retail Product Selection Handle"
    ''' <summary>
    ''' Enables the retail list only while RadioButton1 is checked, which is also the condition the
    ''' OK handler uses to read retail checks.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        LVRetail.Enabled = RadioButton1.Checked
    End Sub
#End Region

#Region "Employee Select"
    Private Sub lvemp_selectedindexchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVEmp.SelectedIndexChanged
    End Sub
#End Region

End Class
End Namespace
