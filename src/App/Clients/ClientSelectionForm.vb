' Lets the user filter clients by date range, client type, services or retail items, and
' employees, then shows the matching clients. On load, lookup tables are merged into the form's
' dataset and the service, retail and employee list views are filled from it. Button12 builds
' command text from resource fragments and the current selections, reloads the Client table and
' post-processes each row. ShowEmails must be set before the form loads, because it changes the
' load-time captions, the per-row handling after each search, and what OK copies into Phone3.
Imports DataAccess
Imports Localization
Imports SolvaRex
Imports Utilities

Namespace App.Clients
Public Class ClientSelectionForm
    ''' <summary>
    ''' When True, SMS clients get their SMS phone number put into Email and no client is filtered
    ''' out. When False, clients whose Email lacks a resource substring are deleted after each
    ''' search.
    ''' </summary>
    Public ShowEmails As Boolean = False
    Private Sub ClientSelectionForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both merges must come before the loops below, which read the Service and Retail tables.
        Me.SolvaRex.Merge(DatabaseHelper.FillPbDataSet(ResourceStrings.aced(139494), ResourceStrings.aced(139624)))
        Me.SolvaRex.Merge(DatabaseHelper.FillPbDataSet(ResourceStrings.aced(139642), ResourceStrings.aced(60702)))
        For Each service As SolvaRexDataSet.ServiceRow In Me.SolvaRex.Service.Rows
            Dim listitem As New ListViewItem(service.Description)
            listitem.Tag = service.Service_ID
            Me.LVService.Items.Add(listitem)
        Next
        For Each service As SolvaRexDataSet.RetailRow In Me.SolvaRex.Retail.Rows
            ' Rows with no description, and rows with a blank or all-space description, get no
            ' list entry.
            If service.IsDescriptionNull() Then Continue For
            If service.Description.Trim.Length > 0 Then
                Dim listitem As New ListViewItem(service.Description)
                listitem.Tag = service.Retail_ID
                Me.LVRetail.Items.Add(listitem)
            End If
        Next
        ' The row with ID 0 is added before the next merges. Button12 adds a client-type clause
        ' only when SelectedValue is greater than 0, so this row works as the no-filter choice.
        Me.SolvaRex.ClientType.AddClientTypeRow(0, ResourceStrings.aced(139778))
        Me.SolvaRex.Merge(DatabaseHelper.FillPbDataSet(ResourceStrings.aced(64038), ResourceStrings.aced(64090)))
        Me.SolvaRex.Merge(DatabaseHelper.FillPbDataSet(ResourceStrings.aced(398498), ResourceStrings.aced(27014)))
        For Each employee As SolvaRexDataSet.EmployeeRow In Me.SolvaRex.Employee.Rows
            Dim listitem As New ListViewItem(employee.Name)
            listitem.Tag = employee.Emp_ID
            Me.EmployeeList.Items.Add(listitem)
        Next


        If Me.ShowEmails Then
            Me.Text = "Message to any Client"
            Me.ClientDataGridView.Columns("Email").HeaderText = "Phone Number"
        End If
    End Sub

    Private Sub rbanyservice_CheckedChanged(sender As Object, e As EventArgs) Handles rbanyservice.CheckedChanged
    End Sub

    Private Sub rbselectedservice_CheckedChanged(sender As Object, e As EventArgs) Handles rbselectedservice.CheckedChanged
        ' Services can be ticked only while "selected service" is chosen. Button12 also ignores
        ' the ticks when that option is off.
        Me.LVService.Enabled = Me.rbselectedservice.Checked
    End Sub

    Private Sub rbselemp_CheckedChanged(sender As Object, e As EventArgs) Handles rbselemp.CheckedChanged
        Me.EmployeeList.Enabled = Me.rbselemp.Checked
    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim cmd As String = ResourceStrings.aced(141098)
        Dim addon As String = ""
        cmd = ResourceStrings.aced(398644)

        cmd = cmd & ResourceStrings.aced(141630)
        If Me.ShowEmails Then
            cmd = cmd & ResourceStrings.aced(141972)
        Else
            cmd = cmd & ResourceStrings.aced(142006)
        End If

        If Me.TabControl1.SelectedIndex = 0 Then
            addon = ResourceStrings.aced(142210)
        Else
            addon = ResourceStrings.aced(142346)
        End If

        ' The bounds passed are the day before the start and the day after the end. For example, a
        ' start of day 10 and an end of day 12 give bounds of day 9 and day 13.
        addon = addon & ResourceStrings.aced(143180) & Format(StartDate.Value.AddDays(-1), ResourceStrings.aced(58642)) & ResourceStrings.aced(58678)
        addon = addon & ResourceStrings.aced(143702) & Format(EndDate.Value.AddDays(1), ResourceStrings.aced(58750)) & ResourceStrings.aced(60514)
        If Me.ClientTypeComboBox.SelectedValue > 0 Then
            addon = addon & ResourceStrings.aced(398890) & CStr(Me.ClientTypeComboBox.SelectedValue) & ResourceStrings.aced(57468)
        End If
        cmd = cmd & addon
        ' Reset so that each later segment starts empty. The first ticked item gets one prefix and
        ' each further item gets a joining prefix. For example, tags 3 then 7 give the opening
        ' fragment with 3, followed by the joining fragment with 7.
        addon = ""
        ' Tab 0 filters by services and any other tab filters by retail items. Only the list that
        ' matches the tab is read.
        If Me.TabControl1.SelectedIndex = 0 Then
            If Me.rbselectedservice.Checked Then
                For Each listitem As ListViewItem In Me.LVService.Items
                    If listitem.Checked Then
                        If addon.Length = 0 Then
                            addon = addon & ResourceStrings.aced(142264) & CStr(listitem.Tag) & ResourceStrings.aced(57468)
                        Else
                            addon = addon & ResourceStrings.aced(142302) & CStr(listitem.Tag) & ResourceStrings.aced(57468)
                        End If
                    End If
                Next
            End If
        Else
            If Me.RadioButton1.Checked Then
                For Each listitem As ListViewItem In Me.LVRetail.Items
                    If listitem.Checked Then
                        If addon.Length = 0 Then
                            addon = addon & ResourceStrings.aced(142264) & CStr(listitem.Tag) & ResourceStrings.aced(57468)
                        Else
                            addon = addon & ResourceStrings.aced(142302) & CStr(listitem.Tag) & ResourceStrings.aced(57468)
                        End If
                    End If
                Next
            End If
        End If
        ' A clause is appended only if at least one item was ticked. With nothing ticked, no item
        ' filter is applied.
        If addon.Length > 0 Then cmd = cmd & ResourceStrings.aced(142400) & addon & ResourceStrings.aced(28346)
        addon = ""

        ' The employee filter is built the same way but with its own prefixes, and it applies on
        ' either tab.
        If Me.rbselemp.Checked Then
            For Each listitem As ListViewItem In Me.EmployeeList.Items
                If listitem.Checked Then
                    If addon.Length = 0 Then
                        addon = addon & ResourceStrings.aced(142416) & CStr(listitem.Tag) & ResourceStrings.aced(57468)
                    Else
                        addon = addon & ResourceStrings.aced(142454) & CStr(listitem.Tag) & ResourceStrings.aced(57468)
                    End If
                End If
            Next
        End If
        If addon.Length > 0 Then cmd = cmd & ResourceStrings.aced(142400) & addon & ResourceStrings.aced(28346)

        ' The Client table is cleared first, so each search replaces the previous results instead
        ' of adding to them.
        Me.SolvaRex.Client.Clear()
        Me.SolvaRex.Merge(DatabaseHelper.FillPbDataSet(cmd, ResourceStrings.aced(1960)))

        For Each c As SolvaRexDataSet.ClientRow In Me.SolvaRex.Client.Rows
            ' A null Email is set to an empty string so that the Email reads and the Contains
            ' check below work on a string.
            If c.IsEmailNull() Then c.Email = ""
            ' SMS is set to one of two resource strings depending on UseSMS.
            If c.UseSMS Then
                c.SMS = ResourceStrings.aced(142588)
                If Me.ShowEmails Then c.Email = AppointmentUtilities.GetSmsPhoneNumber(c.Client_ID)
            Else
                c.SMS = ResourceStrings.aced(142598)
            End If
            If Me.ShowEmails = False Then
                If c.Email.Contains(ResourceStrings.aced(142606)) = False Then c.Delete()
            End If
        Next

    End Sub

    ''' <summary>
    ''' In ShowEmails mode, Email may now hold the SMS number, and it is copied into Phone3.
    ''' Appending an empty string turns a null value into an empty string.
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Me.ShowEmails Then
            For Each c As SolvaRexDataSet.ClientRow In Me.SolvaRex.Client
                c.Phone3 = c.Email & ""
            Next
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If Me.TabControl1.SelectedIndex = 0 Then
            Me.Label4.Text = "Transactions By AnyEmployee"
        Else
            Me.Label4.Text = "Client Purchase Retail By AnyEmployee"
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' Retail items can be ticked only while RadioButton1 is checked. Button12 reads them only
        ' in that case.
        Me.LVRetail.Enabled = Me.RadioButton1.Checked

    End Sub

    Private Sub rbAllEmp_CheckedChanged(sender As Object, e As EventArgs) Handles rbAllEmp.CheckedChanged

    End Sub
End Class
End Namespace
