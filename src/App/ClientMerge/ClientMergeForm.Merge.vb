' Drives the client clean-up screen: it loads candidate clients into the shared Client table of
' the SolvaRex dataset, lets staff tick rows, then writes the outcome back with SQL commands.
' Merging moves the records a dropped client owns onto the client kept and marks the dropped
' client inactive by setting InvClient to False; blank-name clients get the same treatment toward
' _smsSenderId. The field _pageIndex makes the load and merge buttons two-step, 0 for loading or
' choosing and 1 for acting, and ToggleSelectionMode flips it. Other tabs queue e-mails to ticked
' clients and hand out loyalty codes, which are saved in a separate step.
Imports ClientReports
Imports DataAccess
Imports Session
Imports SolvaRex
Imports Utilities

Namespace App.ClientMerge
Partial Public Class ClientMergeForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the tables holding this client's records through BuildMatchList, keeps that list in
    ''' the row's SMS column, repoints those records to _smsSenderId, then marks the client
    ''' inactive. The list ends with a comma, so "Appt,Txn," splits into Appt, Txn and an empty
    ''' entry that the length test skips.
    ''' </summary>
    Private Sub QueueSmsForClient(ByVal e As SolvaRexDataSet.ClientRow)
        BuildMatchList(e.Client_ID)
        e.SMS = _filterText
        Dim emails() As String = e.SMS.Split(",")
        Dim tmpemail As String = ""
        Dim str As String = ""
        For Each tmpemail In emails
            If tmpemail.Length > 0 Then
                str = "UPDATE " & tmpemail & " Set Client_ID = " & _smsSenderId & " WHERE Client_ID = " & e.Client_ID
                DatabaseHelper.TryExecuteCommand(str)
            End If
        Next
        ' The client row itself is not deleted; setting InvClient to False drops it from the lists
        ' here that filter on Nz(InvClient,True) <> False.
        str = "UPDATE Client Set InvClient = False WHERE Client_ID = " & e.Client_ID
        DatabaseHelper.TryExecuteCommand(str)
    End Sub
    ''' <summary>
    ''' Same move as QueueSmsForClient, except the records go to Keep_ID, the client chosen to keep
    ''' in MergeSelectedClients.
    ''' </summary>
    Private Sub QueueSmsForClientWithId(ByVal e As SolvaRexDataSet.ClientRow, ByVal Keep_ID As Integer)
        BuildMatchList(e.Client_ID)
        e.SMS = _filterText
        Dim emails() As String = e.SMS.Split(",")
        Dim tmpemail As String = ""
        Dim str As String = ""
        For Each tmpemail In emails
            If tmpemail.Length > 0 Then
                str = "UPDATE " & tmpemail & " Set Client_ID = " & Keep_ID & " WHERE Client_ID = " & e.Client_ID
                DatabaseHelper.TryExecuteCommand(str)
            End If
        Next
        str = "UPDATE Client Set InvClient = False WHERE Client_ID = " & e.Client_ID
        DatabaseHelper.TryExecuteCommand(str)
    End Sub
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Screen code 2200 is checked first; without access the form closes and none of the set-up
        ' below runs.
        If Not AppointmentUtilities.CheckScreenAccess("2200", Me) Then
            Me.Close()
        Else
            If Not AppState.IsExpanded Then
                ' Outside expanded mode the fifth tab is removed, so any later tabs shift down one
                ' index.
                TabControl1.TabPages.Remove(TabControl1.TabPages(4))
            End If
            LoadCodeList()
            ' The loops start at 1, so column 0 stays editable while the other columns of each
            ' grid become read-only.
            For I = 1 To MergeClientGridView.Columns.Count - 1
                MergeClientGridView.Columns(I).ReadOnly = True
            Next
            For I = 1 To DataGridView3.Columns.Count - 1
                DataGridView3.Columns(I).ReadOnly = True
            Next
            If AppState.IsExpanded Then
                BtnRemoveDupsBut1.Visible = True

            End If
        End If
    End Sub
    ''' <summary>
    ''' Flips _pageIndex between 0 and 1 and relabels the empty-clients button to match; returning
    ''' to 0 also shows the selection panel again. The transaction list of the last selected client
    ''' is cleared in both directions.
    ''' </summary>
    Private Sub ToggleSelectionMode()
        If _pageIndex = 0 Then
            _pageIndex = 1
            GetEmptyClientsbtn.Text = "Stop Looking"
        Else
            _pageIndex = 0
            GetEmptyClientsbtn.Text = "Get Empty Clients"
            Panel1.Visible = True
        End If
        SolvaRex.Transactions.Clear()
    End Sub
    ''' <summary>
    ''' The first click (_pageIndex 0) lists active clients with both names blank and, if any are
    ''' found, switches to mode 1; the next click deactivates the ticked ones after a confirmation.
    ''' Nz(InvClient,True) counts a client with no InvClient value as active.
    ''' </summary>
    Private Sub ProcessClientSelection(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetEmptyClientsbtn.Click
        Me.Cursor = Cursors.WaitCursor
        If _pageIndex = 0 Then
            SolvaRex.Client.Clear()

            SolvaRex.Merge(DatabaseHelper.FillPbDataSet("SELECT * FROM Client WHERE Nz(Fname,'') = '' AND Nz(Lname,'') = '' AND Nz(InvClient,True) <> False ORDER BY Client_ID", "Client"))
            Label1.Text = SolvaRex.Client.Rows.Count & " - AAA'S were found"
            ' The maximum is one more than the row count, so the per-row increments stay within
            ' it. Example: 5 rows give a maximum of 6 and the bar ends at 5.
            SetProgressMaximum(SolvaRex.Client.Rows.Count + 1)
            Dim tmprow As SolvaRexDataSet.ClientRow
            For Each tmprow In SolvaRex.Client.Rows
                FormatFullName(tmprow)
                tmprow.IsAccount = DatabaseHelper.CountRecords("OnAccount", "Client_ID = " & tmprow.Client_ID) > 0
                IncrementProgress()
            Next
            SetProgressMaximum(0)

            ' With nothing found the mode stays 0, so the next click searches again.
            If SolvaRex.Client.Rows.Count > 0 Then
                ToggleSelectionMode()
            End If
        Else
            ' DataTable.Select does not return rows whose Checked is null, so only ticked rows
            ' count here.
            If SolvaRex.Client.Select("Checked = True").Length < 1 Then
                MsgBox("You need to select one client to start")
                Exit Sub
            End If
            If MsgBox("Are you about to delete all Checked Clients. ", vbYesNo) = MsgBoxResult.Yes Then

                Dim tmprow As SolvaRexDataSet.ClientRow
                For Each tmprow In SolvaRex.Client.Rows
                    ' A null Checked is set to False first, because reading the typed Checked
                    ' property of a null cell throws.
                    If tmprow.IsCheckedNull() Then
                        tmprow.Checked = False

                    End If
                    If tmprow.Checked Then
                        QueueSmsForClient(tmprow)
                    End If

                Next
                ' The processed clients leave the list and must be reloaded to be seen again;
                ' ToggleSelectionMode then returns to mode 0.
                SolvaRex.Client.Clear()
                AppState.IsFirstRun = True
                AppState.IsDemo = True
                AppState.IsOffline = True

                ToggleSelectionMode()
            End If
        End If
        Me.Cursor = Cursors.Default
        SetProgressMaximum(0)
    End Sub

    Private Sub SelectAllClients(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectBtn.Click
        Dim tmprow As SolvaRexDataSet.ClientRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = True
        Next
    End Sub

    Private Sub ClearAllClients(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeselectBtn.Click
        Dim tmprow As SolvaRexDataSet.ClientRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = False
        Next
    End Sub

    Private Sub SelectAllClientRows(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tmprow As SolvaRexDataSet.ClientRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = True
        Next
    End Sub

    Private Sub ClearAllClientRows(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim tmprow As SolvaRexDataSet.ClientRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Any tab change empties the list; forcing _pageIndex to 1 first makes the toggle land on mode
    ''' 0 with the selection panel shown.
    ''' </summary>
    Private Sub ResetClientView(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        SolvaRex.Client.Clear()
        _pageIndex = 1
        Label1.Text = ""
        Label4.Text = ""
        ToggleSelectionMode()
    End Sub
    ''' <summary>
    ''' Value is zeroed before the maximum changes, so the bar restarts empty; a maximum of 0 clears
    ''' the bar after a run.
    ''' </summary>
    Private Sub SetProgressMaximum(ByVal e As Integer)
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = e
    End Sub
    ''' <summary>
    ''' Each call adds one; callers set the maximum to at least the number of calls, since a Value
    ''' past Maximum throws.
    ''' </summary>
    Private Sub IncrementProgress()
        ProgressBar1.Value = ProgressBar1.Value + 1
    End Sub

    ''' <summary>
    ''' Loads duplicate candidates for the chosen match type, only in mode 0; in mode 1 the click
    ''' just resets the cursor and bar.
    ''' </summary>
    Private Sub LoadMergeByRadioSelection(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetMergeRecBtn.Click
        Me.Cursor = Cursors.WaitCursor
        Dim Str As String = ""
        Dim tmprow As SolvaRexDataSet.ClientRow
        Dim AppointCount As Integer = 0
        If _pageIndex = 0 Then
            If RadioButton1.Checked Then

                SolvaRex.Client.Clear()
                ' One row per home phone shared by more than one active client. Each Min is taken
                ' over the group separately, so Client_ID is the group's smallest ID while the
                ' names and e-mail are each the group's smallest values, which need not come from
                ' that same client.
                Str = AUnique.ReturnClientSqlStart
                Str = Str & ",Nz(Area3,'') AS Area3,Phone3 " & " from Client where Nz(Phone3,'') <> '' and Nz(InvClient,True) <> False "
                Str = Str & " group by Area3,Phone3"
                Str = Str & " having Count(Phone3) > 1"
                Str = Str & " order by Area3,Phone3"
                SolvaRex.Merge(DatabaseHelper.FillPbDataSet(Str, "Client"))
                Label4.Text = SolvaRex.Client.Rows.Count & " - Home Line duplicates were found"
                SetProgressMaximum(SolvaRex.Client.Rows.Count + 1)
                For Each tmprow In SolvaRex.Client.Rows
                    FormatFullName(tmprow)
                    ' EmpName and Appt_ID serve as display columns: EmpName shows the phone as
                    ' "(area)number" and Appt_ID a running row number 1, 2, 3.
                    tmprow.EmpName = "(" & tmprow.Area3 & ")" & tmprow.Phone3
                    ' IsAccount is true when the client has at least one OnAccount row.
                    tmprow.IsAccount = DatabaseHelper.CountRecords("OnAccount", "Client_ID = " & tmprow.Client_ID) > 0
                    AppointCount = AppointCount + 1
                    tmprow.Appt_ID = AppointCount
                    IncrementProgress()
                Next
                MergeClientGridView.Columns("EmpName").Visible = True
                MergeClientGridView.Columns("EmpName").HeaderText = "Home Phone"
            End If

            If RadioButton2.Checked Then

                SolvaRex.Client.Clear()
                Str = AUnique.ReturnClientSqlStart
                ' Same grouping as the home-phone search, on Area1 and Phone1; Count(*) gives the
                ' same result as counting the phone, because blank phones are filtered out first.
                Str = Str & ",Nz(Area1,'') AS Area1,Phone1 " & " from Client where Nz(Phone1,'') <> '' and Nz(InvClient,True) <> False "
                Str = Str & " group by Area1,Phone1"
                Str = Str & " having Count(*) > 1"
                Str = Str & " order by Area1,Phone1"

                SolvaRex.Merge(DatabaseHelper.FillPbDataSet(Str, "Client"))
                Label4.Text = SolvaRex.Client.Rows.Count & " - Work Line duplicates were found"
                SetProgressMaximum(SolvaRex.Client.Rows.Count + 1)
                For Each tmprow In SolvaRex.Client.Rows
                    FormatFullName(tmprow)
                    tmprow.EmpName = "(" & tmprow.Area1 & ")" & tmprow.Phone1
                    tmprow.IsAccount = DatabaseHelper.CountRecords("OnAccount", "Client_ID = " & tmprow.Client_ID) > 0
                    AppointCount = AppointCount + 1
                    tmprow.Appt_ID = AppointCount
                    IncrementProgress()
                Next
                MergeClientGridView.Columns("EmpName").Visible = True
                MergeClientGridView.Columns("EmpName").HeaderText = "Work Phone"
            End If
            If RadioButton3.Checked Then

                SolvaRex.Client.Clear()
                ' Unlike the phone searches, this returns each matching client rather than one row
                ' per group: any active client whose "Fname Lname" equals a name pair held by more
                ' than one active client with both names filled. Ordering by Lname, Fname,
                ' Client_ID keeps each set of namesakes together, lowest ID first.
                Str = "Select Client_ID, Fname, Lname, Email, Nz(Area3,'') AS Area3, Nz(Phone3,'') AS Phone3 from Client"
                Str = Str & " where (Fname & ' ' & Lname) IN (select Fname & ' ' & Lname from Client where Nz(InvClient,True) <> False and Nz(Fname,'') <> '' and Nz(Lname,'') <> '' group by Fname, Lname having Count(*) > 1)"
                Str = Str & " and Nz(InvClient,True) <> False order by Lname, Fname, Client_ID"

                SolvaRex.Merge(DatabaseHelper.FillPbDataSet(Str, "Client"))
                Label4.Text = SolvaRex.Client.Rows.Count & " - Possible Duplicates were found"
                SetProgressMaximum(SolvaRex.Client.Rows.Count + 1)
                For Each tmprow In SolvaRex.Client.Rows
                    FormatFullName(tmprow)
                    ' Rows start unticked so the merge step begins with no choice made.
                    tmprow.Checked = False
                    tmprow.IsAccount = DatabaseHelper.CountRecords("OnAccount", "Client_ID = " & tmprow.Client_ID) > 0
                    AppointCount = AppointCount + 1
                    tmprow.Appt_ID = AppointCount
                    tmprow.EmpName = "(" & tmprow.Area3 & ")" & tmprow.Phone3
                    IncrementProgress()

                Next
                MergeClientGridView.Columns("EmpName").Visible = True
                MergeClientGridView.Columns("EmpName").HeaderText = "Home Phone"

            End If

        Else

        End If
        Me.Cursor = Cursors.Default
        SetProgressMaximum(0)
    End Sub

    ''' <summary>
    ''' Two-step merge. In mode 0 at least two ticked clients narrow the list to just those rows and
    ''' switch to mode 1; in mode 1 exactly one ticked client is the one kept, and each unticked row
    ''' is folded into it.
    ''' </summary>
    Private Sub MergeSelectedClients(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Cursor = Cursors.WaitCursor
        ' EndEdit commits a tick still being edited in the grid so the Select calls below see it.
        ClientBindingSource.EndEdit()
        Dim AppointCount As Integer = 0
        If _pageIndex = 0 Then
            If SolvaRex.Client.Select("Checked = True").Length < 2 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                _pageIndex = 1
                Dim tmprow As SolvaRexDataSet.ClientRow
                Dim tmpTable As New SolvaRexDataSet
                ' The ticked rows are copied into a fresh dataset before the table is cleared,
                ' then merged back, leaving only them in the list. Example: ticking rows 2 and 5
                ' of eight leaves two rows, renumbered 1 and 2 in Appt_ID.
                Dim tmpRows() = SolvaRex.Client.Select("Checked = True")
                tmpTable.Merge(tmpRows)
                SolvaRex.Client.Clear()
                SolvaRex.Merge(tmpTable)
                For Each tmprow In SolvaRex.Client.Rows
                    tmprow.Checked = False
                    AppointCount = AppointCount + 1
                    tmprow.Appt_ID = AppointCount
                Next
                Panel1.Visible = False
            End If

        Else
            If SolvaRex.Client.Select("Checked = True").Length < 1 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            If SolvaRex.Client.Select("Checked = True").Length > 1 Then
                MsgBox("You can only select one client to be the client to keep.  If all clients that you select are the same upon steping through you can update one by one.")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            If MsgBox("Are you about to delete the primary client marked unchecked.", vbYesNo) = MsgBoxResult.Yes Then
                Dim tmprow As SolvaRexDataSet.ClientRow
                ' Client_ID of the single ticked row, the client that receives the others'
                ' records.
                Dim TmpPAssIDTosend As Integer = CInt(SolvaRex.Client.Select("Checked = True")(0)("Client_ID"))
                For Each tmprow In SolvaRex.Client.Rows
                    If tmprow.IsCheckedNull() Then
                        tmprow.Checked = False
                    End If
                    ' Only unticked rows are merged away; the kept client is skipped because its
                    ' box is ticked.
                    If tmprow.Checked = False Then
                        QueueSmsForClientWithId(tmprow, TmpPAssIDTosend)
                    End If

                Next
                ' After the merge the list is emptied and the mode returns to 0 with the selection
                ' panel shown.
                SolvaRex.Client.Clear()
                AppState.IsFirstRun = True
                AppState.IsDemo = True
                AppState.IsOffline = True
                ToggleSelectionMode()
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ResetToSelectionPanel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Panel1.Visible = True
        SolvaRex.Client.Clear()
        SolvaRex.Transactions.Clear()
        Label4.Text = ""
        _pageIndex = 0
    End Sub

    Private Sub OnClientGridCellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles MergeClientGridView.CellContentClick

    End Sub
    ''' <summary>
    ''' Loads the transactions of the client given by ID into the shared Transactions table, oldest
    ''' first, replacing what was there. EmpCode comes from the highest EmployeeId on each
    ''' transaction's lines, or an empty string when it has none.
    ''' </summary>
    Private Sub LoadTransactionTotals(ByVal e As Integer)
        Dim str As String = "SELECT TxnID, Client_ID, Txndate AS TxnDate, Department, Amount, AmountTendered, Points, PointsUsed, Nz((SELECT Max(EmployeeId) FROM TxnLine WHERE TxnLine.TxnID = Txn.TxnID), '') AS EmpCode FROM Txn "
        str = str & "where Client_ID = " & e
        str = str & " Order by TxnDate"

        Dim tmpTxnData As New SolvaRexDataSet
        tmpTxnData = DatabaseHelper.FillPbDataSet(str, "Transactions")
        SolvaRex.Transactions.Clear()
        SolvaRex.Merge(tmpTxnData.Transactions)
        Dim tmprow As SolvaRexDataSet.TransactionsRow
        Dim Total As Decimal = 0
        Dim TxnLc As Integer = 0
        Dim count As Integer = 0
        For Each tmprow In SolvaRex.Transactions.Rows
            If Not tmprow.IsAmountTenderedNull() Then
                Total = Total + CDec(tmprow.AmountTendered)
            End If

            ' Prefixing "0" lets an empty code convert: "" becomes 0 and "12" becomes 12, then the
            ' ID is replaced by the employee's name.
            tmprow.EmpCode = AppointmentUtilities.GetEmployeeName2(CInt("0" & tmprow.EmpCode))
            If TxnLc <> tmprow.TxnID Then
                TxnLc = tmprow.TxnID
                count = count + 1
            End If

        Next

    End Sub
    Private Sub OnClientSelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MergeClientGridView.SelectionChanged
        'Should set amount of transactions - amount of transactions
        ' and total amount of money spent 
        'load txnid source
        If ClientBindingSource.Current Is Nothing Then
            Exit Sub
        End If
        LoadTransactionTotals(CInt(ClientBindingSource.Current("Client_ID")))

    End Sub

    Private Sub OpenExportDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The report form receives the whole dataset, so it sees the Client list as currently
        ' loaded on this screen.
        Dim reportForm As New ClientReportForm
        reportForm._clientData = SolvaRex
        reportForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Lists active clients that have an e-mail address, in name order, and ticks them for mailing.
    ''' </summary>
    Private Sub LoadFilteredClients(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Cursor = Cursors.WaitCursor
        Dim tmpGetEmpty As SolvaRexDataSet.ClientRow
        Dim tmpSqlStr As String = ""

        tmpSqlStr = "SELECT * FROM Client WHERE Nz(InvClient,True) <> False AND Nz(Email,'') <> ''"
        If CheckBox1.Checked Then
            ' With the date filter on, only clients never in, or last in before the picked date,
            ' are kept; the date goes in as an Access literal in month/day/year order.
            tmpSqlStr &= " and (Lastin Is Null Or Lastin < #" & Format(SalesDate.Value, "MM/dd/yyyy") & "#) "

        End If
        tmpSqlStr &= " ORDER BY Lname, Fname"

        SolvaRex.Client.Clear()
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet(tmpSqlStr, "Client"))

        For Each tmpGetEmpty In SolvaRex.Client.Rows
            ' A null Address is made empty first so its length can be read.
            If tmpGetEmpty.IsAddressNull() Then
                tmpGetEmpty.Address = ""
            End If
            ' With the address box ticked, only clients with no address are ticked; otherwise each
            ' listed client is.
            If cbIncludeAssigned.Checked Then
                If tmpGetEmpty.Address.Length = 0 Then
                    tmpGetEmpty.Checked = True
                Else
                    tmpGetEmpty.Checked = False
                End If
            Else
                tmpGetEmpty.Checked = True
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ToggleSalesDateEnabled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        SalesDate.Enabled = CheckBox1.Checked
    End Sub

    Private Sub MarkAllClientsChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim tmprow As SolvaRexDataSet.ClientRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = True
        Next
    End Sub

    Private Sub MarkAllClientsUnchecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim tmprow As SolvaRexDataSet.ClientRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Queues an e-mail for each ticked client after a confirmation that defaults to No. When the
    ''' address box is ticked, a client with an address is unticked first and gets no e-mail. The
    ''' list is then reloaded, which re-applies the tick rule of LoadFilteredClients.
    ''' </summary>
    Private Sub NotifyCheckedClients(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If MsgBox("Do you want to overright the existing NULL EmpEmail with the client email?", vbYesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            Dim tmprow As SolvaRexDataSet.ClientRow
            For Each tmprow In SolvaRex.Client.Rows
                If tmprow.Checked Then 'Make sure that the row is checked
                    If cbIncludeAssigned.Checked Then
                        'If they selected the box to not assign any rows with addresses then that needs to happen, it could cause issues 
                        ' if the address box was not checked accidentally 
                        If tmprow.IsAddressNull() Then
                            tmprow.Address = ""
                        End If
                        If tmprow.Address.Length > 0 Then
                            tmprow.Checked = False
                        End If
                    End If
                    If tmprow.Checked Then 'Check again if they were not intending to include an address in which case it should be true still!
                        QueueClientEmail(tmprow)

                    End If

                End If
            Next
            LoadFilteredClients(Me, New System.EventArgs)

        End If
    End Sub

    ''' <summary>
    ''' Only turning the box on has an effect: clients with an address are unticked. Turning it off
    ''' leaves the ticks as they are.
    ''' </summary>
    Private Sub ClearAssignedAddresses(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIncludeAssigned.CheckedChanged
        If cbIncludeAssigned.Checked = False Then
            Exit Sub
        End If
        Dim tmprow As SolvaRexDataSet.ClientRow
        For Each tmprow In SolvaRex.Client.Rows
            If tmprow.IsAddressNull() Then
                tmprow.Address = ""
            End If
            If tmprow.Address.Length > 0 Then
                tmprow.Checked = Not cbIncludeAssigned.Checked

            End If
        Next
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

    End Sub

    ''' <summary>
    ''' Runs the home-phone duplicate query and walks its rows in order, deactivating a row only
    ''' when its Area3 and Phone3 equal those of the row just before it; the first row of each run
    ''' is kept.
    ''' </summary>
    Private Sub RemoveDuplicateClients(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemoveDupsBut1.Click

        'Looking for duplicate phones
        Dim tmprow As SolvaRexDataSet.ClientRow

        Dim TmpClientTable As New SolvaRexDataSet
        TmpClientTable.Client.Clear()
        Dim str As String
        str = AUnique.ReturnClientSqlStart
        str = str & ",Nz(Area3,'') AS Area3,Phone3" & " from Client where Nz(Phone3,'') <> '' and Nz(InvClient,True) <> False "
        str = str & " group by Area3,Phone3"
        str = str & " having Count(phone3) > 1"
        str = str & " order by Area3,Phone3"

        TmpClientTable.Merge(DatabaseHelper.FillPbDataSet(str, "Client"))
        Dim linecount As Integer = 0
        Dim tmperCode As String = ""
        For Each tmprow In TmpClientTable.Client.Rows
            If tmprow.Area3 & tmprow.Phone3 <> tmperCode Then
                tmperCode = tmprow.Area3 & tmprow.Phone3
                linecount = 0
            End If
            If linecount > 0 Then
                DatabaseHelper.TryExecuteCommand("UPDATE Client SET InvClient = False WHERE Client_ID = " & tmprow.Client_ID)
            End If
            linecount = linecount + 1
        Next
    End Sub

    ''' <summary>
    ''' For each first-and-last-name pair shared by more than one client with both names filled,
    ''' takes the highest Client_ID, and lists that client only if it has no loyalty code yet.
    ''' Example: namesakes with IDs 4, 9 and 12 give client 12, listed when its Loyalty is blank.
    ''' </summary>
    Private Sub RefreshLoyaltyCount(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Cursor = Cursors.WaitCursor
        Dim tmprow As SolvaRexDataSet.ClientRow
        Dim tmpSQLstr As String = ""

        tmpSQLstr = "select * from Client where Client_ID in(" &
            "Select max(Client_ID) from Client " &
            "where Trim(Nz(Lname,'')) <> '' and Trim(Nz(Fname,'')) <> '' " &
            "group by Fname,Lname having Count(Client_ID) >1)" &
            " and Nz(Loyalty,'') = ''"

        SolvaRex.Client.Clear()
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet(tmpSQLstr, "Client"))
        lbltotalLoyals.Text = "Total Loyality Codes:" & SolvaRex.Client.Rows.Count
        ' The generate button is enabled only when there is at least one client to code.
        btnGenerateLoyalty.Enabled = (SolvaRex.Client.Rows.Count > 0)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MarkAllLoyaltyChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim tmprow As SolvaRexDataSet.ClientRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = True
        Next
    End Sub

    Private Sub MarkAllLoyaltyUnchecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim tmprow As SolvaRexDataSet.ClientRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = False
        Next
    End Sub
    Public Function GenerateLoyaltyCode(ByVal e() As SolvaRexDataSet.ClientRow) As String
        Dim CurrentAlpha As String
        Dim Count As Integer
        Dim str As String = ""
        CurrentAlpha = "a"
        Count = 1
        Do Until str <> ""


        Loop
        Return str
    End Function
    ''' <summary>
    ''' Gives each listed client the next loyalty code not already held in the database, as one
    ''' letter plus four digits: a0001, a0002 and so on. Codes are set only on the in-memory rows;
    ''' SaveLoyaltyAssignments writes them.
    ''' </summary>
    Private Sub AssignLoyaltyCodes(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerateLoyalty.Click
        Me.Cursor = Cursors.WaitCursor


        Dim currentClientList() As SolvaRexDataSet.ClientRow
        Dim tmpclient As SolvaRexDataSet.ClientRow
        Dim matchingClientloyaltyCode() As SolvaRexDataSet.ClientRow

        Dim tmpClientTable As New SolvaRexDataSet
        Dim CurrentuseRLoyality As String = ""
        Dim CountTo9999 As Integer = 1
        Dim CurrentAlphaLoyality As String = "a"
        ' Existing codes are read once; codes handed out in this run are not added to this table,
        ' and they stay distinct from each other because the counter only moves forward.
        tmpClientTable = DatabaseHelper.FillPbDataSet("select * from Client where Nz(Loyalty,'') <> ''", "Client")
        ' An empty filter selects every row; sorting by Checked ascending puts unticked rows
        ' before ticked ones.
        currentClientList = SolvaRex.Client.Select("", "Checked Asc")
        For Each tmpclient In currentClientList
            tmpclient.Loyalty = ""
            Dim varLoyaltyNotfound As Boolean = False
            Do Until varLoyaltyNotfound = True
                ' Format pads the counter to four digits, so 7 gives "a0007". Example: with a0001
                ' and a0002 already taken, the first client gets a0003 and the next a0004.
                CurrentuseRLoyality = CurrentAlphaLoyality & Format(CountTo9999, "0000")
                matchingClientloyaltyCode = tmpClientTable.Client.Select("Loyalty  = '" & CurrentuseRLoyality & "'")
                If matchingClientloyaltyCode.Length = 0 Then
                    tmpclient.Loyalty = CurrentuseRLoyality
                    tmpclient.Checked = True
                    varLoyaltyNotfound = True
                End If
                CountTo9999 = CountTo9999 + 1
                ' After a9999 the letter advances and the count restarts, giving b0001.
                If CountTo9999 = 10000 Then
                    ' Since we are using one alpha letter for 9999 client scenario its ok to increment if the spills over
                    CurrentAlphaLoyality = Chr(Asc(CurrentAlphaLoyality) + 1)
                    CountTo9999 = 1
                End If
                ' Once the letter passes z the search stops and the client keeps the empty code
                ' set above, without being ticked here.
                If CurrentAlphaLoyality > "z" Then
                    varLoyaltyNotfound = True
                End If
            Loop
        Next


        ' The button stays disabled until RefreshLoyaltyCount lists clients again.
        btnGenerateLoyalty.Enabled = False
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub SaveLoyaltyAssignments(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' This code will take all of the checked rows and set the Loyalty field
        Me.Cursor = Cursors.WaitCursor
        ' Only ticked rows are written; AssignLoyaltyCodes ticks each row it codes. Single quotes
        ' are doubled so the code stays one SQL string literal.
        For Each Tmpclient As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
            If Tmpclient.Checked = True Then
                DatabaseHelper.TryExecuteCommand("UPDATE Client SET Loyalty = '" & Tmpclient.Loyalty.Replace("'", "''") & "' Where Client_ID = " & Tmpclient.Client_ID)
            End If
        Next
        ' The list is emptied after saving, so it must be refreshed to see the clients still
        ' without a code.
        SolvaRex.Client.Clear()
        Me.Cursor = Cursors.Default

    End Sub

End Class

End Namespace
