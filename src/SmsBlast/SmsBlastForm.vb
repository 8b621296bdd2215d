' Loads lookup data into the SolvaRex dataset when the form opens and fills several list views
' with employees, services and retail items, each keyed by its ID in the item's Tag. LoadForm sets
' up the tab and date controls, builds an adapter over SmsBlastMsgt and then calls LoadLists.
' CloseAndSave writes pending SmsBlastMsgt edits back through that same adapter field, which links
' loading to saving.
Imports Session
Imports Localization
Imports Utilities
Imports DataAccess
Imports SolvaRex

Namespace SmsBlast
Partial Public Class SmsBlastForm
    Inherits System.Windows.Forms.Form

    Private Sub LoadForm(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        If ResourceStrings.IsSet(648) Then Exit Sub

        If AppState.SysFlag9 = False Then
            ' Removing index 1 shifts any later tab pages down by one index.
            TabControl1.TabPages.Remove(TabControl1.TabPages(1))
        End If

        If AppState.IsQueued = True Then
            ' CDate throws if the stored string is not a valid date.
            FutureDate.Value = CDate(ResourceStrings.MsgE(138268))

        Else
            CheckBox1.Visible = True
            FutureDate.Visible = True
        End If

        'Default Useful Dates
        LastDate.Value = Now.AddMonths(-1)

        _clientLookupSet = DatabaseHelper.FillPbDataSet(ResourceStrings.MsgE(138292), ResourceStrings.MsgE(1960))

        SolvaRex.Merge(DatabaseHelper.FillPbDataSet(ResourceStrings.MsgE(138630), ResourceStrings.MsgE(27014)))

        ' LoadLists walks the Employee table again after another merge, to fill the other employee
        ' lists.
        For Each drow As SolvaRexDataSet.EmployeeRow In SolvaRex.Employee.Rows

            Dim eitem As ListViewItem

            eitem = New ListViewItem(drow.Name)
            eitem.Tag = drow.Emp_ID
            LVEmp.Items.Add(eitem)

        Next

        lblTextBalance.Text = ResourceStrings.MsgE(138792) & CInt(AppState.Rows - AppointmentUtilities.GetMonthlyVisits())

        ' The query is four stored fragments joined in order and sent as one fill.
        Dim strQuery As String = ""
        strQuery = ResourceStrings.MsgE(138850)
        strQuery += ResourceStrings.MsgE(139018)
        strQuery += ResourceStrings.MsgE(139264)
        strQuery += ResourceStrings.MsgE(139344)

        SolvaRex.Merge(DatabaseHelper.FillPbDataSet(strQuery, ResourceStrings.MsgE(91586)))

        ' If LoadForm exits early, this field stays Nothing, and CloseAndSave checks for that
        ' before calling Update.
        _clientAdapter = DatabaseHelper.CreateAdapterWithAllCommands(ResourceStrings.MsgE(139440))

        _clientAdapter.Fill(SolvaRex.SmsBlastMsgt)

        ' LoadLists has its own early exit, so the lists can stay empty even when the rest of the
        ' form has loaded.
        LoadLists()

    End Sub


    Private Sub LoadLists()
        If ResourceStrings.IsSet(652) Then Exit Sub

        SolvaRex.Merge(DatabaseHelper.FillPbDataSet(ResourceStrings.MsgE(139494), ResourceStrings.MsgE(139624)))

        SolvaRex.Merge(DatabaseHelper.FillPbDataSet(ResourceStrings.MsgE(139642), ResourceStrings.MsgE(60702)))

        For Each drow As SolvaRexDataSet.ServiceRow In SolvaRex.Service.Rows

            Dim seritem As ListViewItem

            seritem = New ListViewItem(drow.Description)
            seritem.Tag = drow.Service_ID
            LVService.Items.Add(seritem)

            ' Each list view gets its own Clone because a ListViewItem can belong to only one
            ' ListView at a time.
            ServiceView2.Items.Add(seritem.Clone)
            Servicelv3.Items.Add(seritem.Clone)
        Next

        For Each drow As SolvaRexDataSet.RetailRow In SolvaRex.Retail.Rows
            ' Items marked donotsell or with a blank description are left out of all three retail
            ' lists.
            If drow.donotsell = True Then Continue For
            If drow.Description.Trim.Length = 0 Then Continue For 'skip if desc is empty
            Dim eritem As ListViewItem

            eritem = New ListViewItem(drow.Description)
            eritem.Tag = drow.Retail_ID
            LVRetail.Items.Add(eritem)

            RetailView3.Items.Add(eritem.Clone)
            Retaillv3.Items.Add(eritem.Clone)

        Next


        ' This row, with ID 0, is added only to the in-memory ClientType table, before the next
        ' merge.
        SolvaRex.ClientType.AddClientTypeRow(0, ResourceStrings.MsgE(139778))

        SolvaRex.Merge(DatabaseHelper.FillPbDataSet(ResourceStrings.MsgE(64038), ResourceStrings.MsgE(64090)))



        For Each drow As SolvaRexDataSet.EmployeeRow In SolvaRex.Employee.Rows

            Dim eitem As ListViewItem

            eitem = New ListViewItem(drow.Name)
            eitem.Tag = drow.Emp_ID
            lvemp2.Items.Add(eitem)

            EmplistView1.Items.Add(eitem.Clone)
            emplv3.Items.Add(eitem.Clone)

        Next

    End Sub

    'close
    Private Sub CloseAndSave(sender As System.Object, e As System.EventArgs) Handles btn_close.Click
        ' This path returns Cancel whether or not Update writes any changes.
        Me.DialogResult = DialogResult.Cancel

        ' EndEdit commits the current row's edit first, so that Update sees it.
        SmsBlastMsgtBindingSource.EndEdit()

        If _clientAdapter IsNot Nothing Then _clientAdapter.Update(SolvaRex.SmsBlastMsgt)
    End Sub

    Private Sub ConfirmDialog(sender As System.Object, e As System.EventArgs)
        ' When the form is shown with ShowDialog, setting DialogResult closes it. Unlike
        ' CloseAndSave, this does not save SmsBlastMsgt.
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

End Class
End Namespace
