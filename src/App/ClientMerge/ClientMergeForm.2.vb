Imports ClientReports
Imports DataAccess
Imports Session
Imports SolvaRex
Imports Utilities

Namespace App.ClientMerge
Partial Public Class ClientMergeForm
    Inherits System.Windows.Forms.Form

    Private Sub QueueSmsForClient(ByVal e As SolvaRexDataSet.CertificateRow)
        BuildMatchList(e.Client_ID)
        e.SMS = _filterText
        Dim emails() As String = e.SMS.Split(",")
        Dim tmpemail As String = ""
        Dim str As String = ""
        For Each tmpemail In emails
            If tmpemail.Length > 0 Then
                str = "UPDATE Sales.tblClientAAASMS Set SMS = '" & tmpemail.Replace("'", "''") & "' WHERE Client_ID = " & _smsSenderId & "AND SMS = '" & e.Client_ID
                DatabaseHelper.TryExecuteCommand(str)
            End If
        Next
        str = "UPDATE Sales.tblClientAAASMS Set DoNotSend = 1 WHERE Client_ID = " & e.Client_ID
        DatabaseHelper.TryExecuteCommand(str)
    End Sub
    Private Sub QueueSmsForClientWithId(ByVal e As SolvaRexDataSet.CertificateRow, ByVal Keep_ID As Integer)
        BuildMatchList(e.Client_ID)
        e.SMS = _filterText
        Dim emails() As String = e.SMS.Split(",")
        Dim tmpemail As String = ""
        Dim str As String = ""
        For Each tmpemail In emails
            If tmpemail.Length > 0 Then
                str = "UPDATE Sales.tblClientAAASMS Set SMS = '" & tmpemail.Replace("'", "''") & "' WHERE Client_ID = " & Keep_ID & "AND SMS = '" & e.Client_ID
                DatabaseHelper.TryExecuteCommand(str)
            End If
        Next
        str = "UPDATE Sales.tblClientAAASMS Set DoNotSend = 1 WHERE Client_ID = " & e.Client_ID
        DatabaseHelper.TryExecuteCommand(str)
    End Sub
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not AppointmentUtilities.CheckScreenAccess("2200", Me) Then
            Me.Close()
        Else
            If Not AppState.IsExpanded Then
                TabControl1.TabPages.Remove(TabControl1.TabPages(4))
            End If
            LoadCodeList()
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
    Private Sub ProcessClientSelection(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetEmptyClientsbtn.Click
        Me.Cursor = Cursors.WaitCursor
        If _pageIndex = 0 Then
            SolvaRex.Client.Clear()

            SolvaRex.Merge(DatabaseHelper.FillPbDataSet("null as Dob,Min(UNIQUECOML) as Address,null as Channel,null as newletter,null as KeyCode,Min(UNIQUECOMS) as State,Min(UNIQUECOMz) as Zip from Setup.tblEmployee,sales.tblclient where 1=1 and isnull(UNIQUECOML,'')<>'' group by uniquecoml order by LastName", "dsTable"))
            SolvaRex.Merge(DatabaseHelper.FillPbDataSet("null as Dob,Min(Companyname) as Address,null as Channel,null as newletter,null as KeyCode,Min(Companystate) as State,Min(CompanyZip) as Zip  from Setup.tblEmployee,sales.tblclient where 1=1 and isnull(Companyname,'')<>'' group by Companyname order by LastName", "dsTable"))
            SolvaRex.Merge(DatabaseHelper.FillPbDataSet("null as Dob,Min(EmpAddress) as Address,Min(channel) as Channel,Min(NewsLetter) as NewsLetter,Min(KeyCode) as KeyCode,Min(EmpState) as State,Min(EmpZip) as Zip  from Setup.tblEmployee,sales.tblclient where 1=1 and  (isnull(EmpAddress,'')<>'') group by EmpAddress order by LastName", "dsTable"))
            SolvaRex.Merge(DatabaseHelper.FillPbDataSet("null as Dob,Min(Address) as Address,null as Channel,Min(NewsLetter) as NewsLetter,Min(KeyCode) as KeyCode,Min(State) as State,Min(zip) as Zip  from Setup.tblEmployee,sales.tblclient where 1=1 and (isnull(Address,'')<>'') group by Address order by LastName", "dsTable"))
            Label1.Text = SolvaRex.Client.Rows.Count & " - AAA'S were found"
            SetProgressMaximum(SolvaRex.Client.Rows.Count + 1)
            Dim tmprow As SolvaRexDataSet.CertificateRow
            For Each tmprow In SolvaRex.Client.Rows
                FormatFullName(tmprow)
                tmprow.IsAccount = DatabaseHelper.CountRecords("sales.tblClientAccount", "Client_ID = " & tmprow.Client_ID) > 0
                IncrementProgress()
            Next
            SetProgressMaximum(0)

            If SolvaRex.Client.Rows.Count > 0 Then
                ToggleSelectionMode()
            End If
        Else
            If SolvaRex.Client.Select("Checked = True").Length < 1 Then
                MsgBox("You need to select one client to start")
                Exit Sub
            End If
            If MsgBox("Are you about to delete all Checked Clients. ", vbYesNo) = MsgBoxResult.Yes Then

                Dim tmprow As SolvaRexDataSet.CertificateRow
                For Each tmprow In SolvaRex.Client.Rows
                    If tmprow.IsCheckedNull() Then
                        tmprow.Checked = False

                    End If
                    If tmprow.Checked Then
                        QueueSmsForClient(tmprow)
                    End If

                Next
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
        Dim tmprow As SolvaRexDataSet.CertificateRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = True
        Next
    End Sub

    Private Sub ClearAllClients(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeselectBtn.Click
        Dim tmprow As SolvaRexDataSet.CertificateRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = False
        Next
    End Sub

    Private Sub SelectAllClientRows(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tmprow As SolvaRexDataSet.CertificateRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = True
        Next
    End Sub

    Private Sub ClearAllClientRows(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim tmprow As SolvaRexDataSet.CertificateRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = False
        Next
    End Sub

    Private Sub ResetClientView(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        SolvaRex.Client.Clear()
        _pageIndex = 1
        Label1.Text = ""
        Label4.Text = ""
        ToggleSelectionMode()
    End Sub
    Private Sub SetProgressMaximum(ByVal e As Integer)
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = e
    End Sub
    Private Sub IncrementProgress()
        ProgressBar1.Value = ProgressBar1.Value + 1
    End Sub

    Private Sub LoadMergeByRadioSelection(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetMergeRecBtn.Click
        Me.Cursor = Cursors.WaitCursor
        Dim Str As String = ""
        Dim tmprow As SolvaRexDataSet.CertificateRow
        Dim AppointCount As Integer = 0
        If _pageIndex = 0 Then
            If RadioButton1.Checked Then

                SolvaRex.Client.Clear()
                Str = AUnique.ReturnClientSqlStart
                Str = Str & ",Area3,Phone3,HPhone,Address,DOB " & " from Sales.tblClient where HPhone = phone3 and isnull(isinactive,0) <> 1 "
                Str = Str & " group by Area3,Phone3,HPhone,Address,DOB"
                Str = Str & " having Count(phone3) > 1"
                Str = Str & " order by Area3,Phone3"
                SolvaRex.Merge(DatabaseHelper.FillPbDataSet(Str, "dsTable"))
                Label4.Text = SolvaRex.Client.Rows.Count & " - Home Line duplicates were found"
                SetProgressMaximum(SolvaRex.Client.Rows.Count + 1)
                For Each tmprow In SolvaRex.Client.Rows
                    FormatFullName(tmprow)
                    tmprow.EmpName = "(" & tmprow.Area3 & ")" & tmprow.Phone3
                    tmprow.IsAccount = DatabaseHelper.CountRecords("sales.tblClientAccount", "Client_ID = " & tmprow.Client_ID) > 0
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
                Str = Str & ",Area1,Phone1,HPhone,Address " & " from Sales.tblClient where HPhone = phone1 and isnull(isinactive,0) <> 1 "
                Str = Str & " group by Area1,Phone1,HPhone,Address"
                Str = Str & " having Count(*) > 1"
                Str = Str & " order by Area1,Phone1"

                SolvaRex.Merge(DatabaseHelper.FillPbDataSet(Str, "dsTable"))
                Label4.Text = SolvaRex.Client.Rows.Count & " - Work Line duplicates were found"
                SetProgressMaximum(SolvaRex.Client.Rows.Count + 1)
                For Each tmprow In SolvaRex.Client.Rows
                    FormatFullName(tmprow)
                    tmprow.EmpName = "(" & tmprow.Area1 & ")" & tmprow.Phone1
                    tmprow.IsAccount = DatabaseHelper.CountRecords("sales.tblClientAccount", "Client_ID = " & tmprow.Client_ID) > 0
                    AppointCount = AppointCount + 1
                    tmprow.Appt_ID = AppointCount
                    IncrementProgress()
                Next
                MergeClientGridView.Columns("EmpName").Visible = True
                MergeClientGridView.Columns("EmpName").HeaderText = "Work Phone"
            End If
            If RadioButton3.Checked Then

                SolvaRex.Client.Clear()
                Str = "Select Client.Client_ID,client.firstname+' '+client.LastName as ClientName, CID.EmailDefault as email,DOB as EmpName  "
                Str = Str & ",Area3,Phone3"
                Str = Str & " from Sales.tblClient Client left join tblClientEmail CID on Client.Client_ID = cid.Client_ID left Join tblClientEmailAddress EmA On EmA.EmailAddress_ID = CID.EmailDefault "
                Str = Str & " where DOB IN (select DOB from Sales.tblClient where isnull(isinactive,0) <> 1 and (Firstname = '' or Lastname = '') group by DOB)"
                Str = Str & "and Firstname <> '' and lastname <> '' and isnull(isinactive,0) <> 1 "

                SolvaRex.Merge(DatabaseHelper.FillPbDataSet(Str, "dsTable"))
                Label4.Text = SolvaRex.Client.Rows.Count & " - Possible Duplicates were found"
                SetProgressMaximum(SolvaRex.Client.Rows.Count + 1)
                For Each tmprow In SolvaRex.Client.Rows
                    FormatFullName(tmprow)
                    tmprow.Checked = False
                    tmprow.IsAccount = DatabaseHelper.CountRecords("sales.tblClientAccount", "Client_ID = " & tmprow.Client_ID & "and InvoiceDate > '" & Format(Now.AddDays(-365), "shortDate") & "'") > 0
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

    Private Sub MergeSelectedClients(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Cursor = Cursors.WaitCursor
        ClientBindingSource.EndEdit()
        Dim AppointCount As Integer = 0
        If _pageIndex = 0 Then
            If SolvaRex.Client.Select("Checked = True").Length < 2 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                _pageIndex = 1
                Dim tmprow As SolvaRexDataSet.CertificateRow
                Dim tmpTable As New SolvaRexDataSet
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
                Dim tmprow As SolvaRexDataSet.CertificateRow
                Dim TmpPAssIDTosend As Integer = CInt(SolvaRex.Client.Select("Checked = True")(0)("appointid"))
                For Each tmprow In SolvaRex.Client.Rows
                    If tmprow.IsCheckedNull() Then
                        tmprow.Checked = False
                    End If
                    If tmprow.Checked = False Then
                        QueueSmsForClientWithId(tmprow, TmpPAssIDTosend)
                    End If

                Next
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
    Private Sub LoadTransactionTotals(ByVal e As Integer)
        Dim str As String = "Select ImportID.* "
        str = str & ",CASE WHEN txnstartsale = 9 THEN tblProductBrand.Description ELSE pro.Name END AS Name" & vbCrLf &
            ",Case when txnstartsale = 9 then ImportID .Qty*cast(Cast(preferenceDetails.prefValue as nvarchar)+'1' as float)" & vbCrLf &
            "else ImportID .Qty*cl.Multiple_NewsLetter end" & vbCrLf &
            "as WQty,Pro.ImagePath,vbcc.FullName as UserName" & vbCrLf &
            "FROM sales.tblClientSaleTXNID ImportID" & vbCrLf &
            "left join tblclient cl on ImportID.Client_ID = cl.Client_ID" & vbCrLf &
            "left join tblProducts pro on txnstartsale <> 9 and ImportID.Item_ID = pro.Product_ID and pro.Display=1" & vbCrLf &
            "left join tblProductBrand on txnstartsale = 9 and ImportID.Item_ID = tblProductBrand.ProductBrand_ID" & vbCrLf &
            "LEFT JOIN Sales.vwBuyerClientUsersMerged vbcc ON ImportID.EmpCode = vbcc.UserCode" & vbCrLf
        str = str & "where ImportIDTxnID_fk = " & e & ")"
        str = str & " Order by TxnDate"

        Dim tmpTxnData As New SolvaRexDataSet
        tmpTxnData = DatabaseHelper.FillPbDataSet(str, "dsTable")
        SolvaRex.Transactions.Clear()
        SolvaRex.Merge(tmpTxnData.Transactions)
        Dim tmprow As SolvaRexDataSet.CertificateRow23
        Dim Total As Decimal = 0
        Dim TxnLc As Integer = 0
        Dim count As Integer = 0
        For Each tmprow In SolvaRex.Transactions.Rows
            If Not tmprow.IsAmountTenderedNull() Then
                Total = Total + CDec(tmprow.AmountTendered)
            End If

            tmprow.EmpCode = AppointmentUtilities.GetEmployeeName2(CInt("null" & tmprow.EmpCode))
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
        LoadTransactionTotals(CInt(ClientBindingSource.Current.Client_ID(0)))

    End Sub

    Private Sub OpenExportDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim reportForm As New ClientReportForm
        reportForm._clientData = SolvaRex
        reportForm.ShowDialog()
    End Sub

    Private Sub LoadFilteredClients(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Cursor = Cursors.WaitCursor
        Dim tmpGetEmpty As SolvaRexDataSet.CertificateRow
        Dim tmpSqlStr As String = ""

        tmpSqlStr = "Select *" &
            ",Case WHEN isnull(EmpEmail,'') <> '' then 0 else case WHEN isnull(EmailDefault.EmailAddress,'') <> '' then 1 else 0 end end as HasEmail" &
            ",EmpEmail as email"
        tmpSqlStr &= ",5 as IsAccount,EmpName" &
            ",Case when isnull(client.phone3,'') like '%0000000%' then '' else client.Area3+'-'+client.phone3 end as Phone3" &
            " FROM Setup.tblEmployee EmployeeID" &
            " join sales.tblclient client  on client.Client_ID = EmployeeID.Client_id" &
            " left join sales.tblClientEmail CID on Client.Client_ID = cid.Client_ID" &
            " Left join sales.tblClientEmailAddress EmailDefault on CID.EmailDefault = EmailDefault.EmailAddress_ID"

        tmpSqlStr &= " WHERE client.Company_ID = " & AppointmentUtilities.GetEmployeeId() & ")"
        If CheckBox1.Checked Then
            tmpSqlStr &= " and isnull(IsInactive,0) <> 1 and isnull(employeeid.UsesLogin,0) = 0 and invoicedate > '" & Format(SalesDate.Value, "shortDate") & "' "

        End If
        tmpSqlStr &= " and isnull(client.firstname,'') = '' and isnull(client.lastname,'') = '' and isnull(client.companyName,'') = '' "

        tmpSqlStr &= " GROUP BY client.client_id,employeeid.Emp_ID,EmpEmail,EmailDefault.EmailAddress,CellPhone,CellPhone2,Company_ID,DirectPhone,Cell,VoiceMail,EmpName,CellCarriers_ID)" &
            " order by CompleteName"

        SolvaRex.Client.Clear()
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet(tmpSqlStr, "dsTable"))

        For Each tmpGetEmpty In SolvaRex.Client.Rows
            If tmpGetEmpty.IsAddressNull() Then
                tmpGetEmpty.Address = ""
            End If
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
        Dim tmprow As SolvaRexDataSet.CertificateRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = True
        Next
    End Sub

    Private Sub MarkAllClientsUnchecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim tmprow As SolvaRexDataSet.CertificateRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = False
        Next
    End Sub

    Private Sub NotifyCheckedClients(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If MsgBox("Do you want to overright the existing NULL EmpEmail with the client email?", vbYesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            Dim tmprow As SolvaRexDataSet.CertificateRow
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
                        DatabaseHelper.TryExecuteCommand("Insert into sales.tblclientEmail (client_ID,CompanyID,EmpID,EmailAddress,CateID) Values(" & tmprow.Emp_ID & "AND SMS = '" & tmprow.Client_ID)

                    End If

                End If
            Next
            LoadFilteredClients(Me, New System.EventArgs)

        End If
    End Sub

    Private Sub ClearAssignedAddresses(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIncludeAssigned.CheckedChanged
        If cbIncludeAssigned.Checked = False Then
            Exit Sub
        End If
        Dim tmprow As SolvaRexDataSet.CertificateRow
        For Each tmprow In SolvaRex.Client.Rows
            If tmprow.IsAddressNull() Then
                tmprow.Address = ""
            End If
            If tmprow.Address.Length > 0 Then
                tmprow.Checked = Not cbIncludeAssigned.Checked

            End If
        Next
    End Sub

    Private Sub OnNoOp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

    End Sub

    Private Sub RemoveDuplicateClients(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemoveDupsBut1.Click

        'Looking for duplicate phones
        Dim tmprow As SolvaRexDataSet.CertificateRow

        Dim TmpClientTable As New SolvaRexDataSet
        TmpClientTable.Client.Clear()
        Dim str As String
        str = AUnique.ReturnClientSqlStart
        str = str & ",Area3,Phone3,HPhone,Address,DOB" & " from Sales.tblClient where (HPhone = phone3 Or HPhone = phone2) and isnull(isinactive,0) <> 1 "
        str = str & " group by Area3,Phone3,HPhone,Address,DOB"
        str = str & " having Count(phone3) > 1"
        str = str & " order by Area3,Phone3"

        TmpClientTable.Merge(DatabaseHelper.FillPbDataSet(str, "dsTable"))
        Dim linecount As Integer = 0
        Dim tmperCode As String = ""
        For Each tmprow In TmpClientTable.Client.Rows
            If tmprow.Area3 & tmprow.Phone3 <> tmperCode Then
                tmperCode = tmprow.Area3 & tmprow.Phone3
                linecount = 0
            End If
            If linecount > 0 Then
                DatabaseHelper.TryExecuteCommand("UPDATE sales.tblClient SET  IsInActive = 1 WHERE Client_ID = " & tmprow.Client_ID)
            End If
            linecount = linecount + 1
        Next
    End Sub

    Private Sub RefreshLoyaltyCount(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Cursor = Cursors.WaitCursor
        Dim tmprow As SolvaRexDataSet.CertificateRow
        Dim tmpSQLstr As String = ""

        tmpSQLstr = "select * from SALES.[dbo].[tblClient] where Client_ID in(" &
            "Select max(Client_ID)   from SALES.[dbo].[tblClient] " &
            "where ltrim(rtrim(Isnull(LastName,''))) <> '' and ltrim(rtrim(Isnull(FirstName,''))) <> ''" &
            "group by FirstName,LastName having Count(Client_id) >1)" &
            " and client_id not in (select client_ID from sales.tblClientLoyalty)"

        SolvaRex.Client.Clear()
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet(tmpSQLstr, "dsTable"))
        lbltotalLoyals.Text = "Total Loyality Codes:" & SolvaRex.Client.Rows.Count
        btnGenerateLoyalty.Enabled = (SolvaRex.Client.Rows.Count > 0)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MarkAllLoyaltyChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim tmprow As SolvaRexDataSet.CertificateRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = True
        Next
    End Sub

    Private Sub MarkAllLoyaltyUnchecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim tmprow As SolvaRexDataSet.CertificateRow
        For Each tmprow In SolvaRex.Client.Rows
            tmprow.Checked = False
        Next
    End Sub
    Public Function GenerateLoyaltyCode(ByVal e() As SolvaRexDataSet.CertificateRow) As String
        Dim CurrentAlpha As String
        Dim Count As Integer
        Dim str As String = ""
        CurrentAlpha = "a"
        Count = 1
        Do Until str <> ""


        Loop
        Return str
    End Function
    Private Sub AssignLoyaltyCodes(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerateLoyalty.Click
        Me.Cursor = Cursors.WaitCursor


        Dim currentClientList() As SolvaRexDataSet.CertificateRow
        Dim tmpclient As SolvaRexDataSet.CertificateRow
        Dim matchingClientloyaltyCode() As SolvaRexDataSet.CertificateRow

        Dim tmpClientTable As New SolvaRexDataSet
        Dim CurrentuseRLoyality As String = ""
        Dim CountTo9999 As Integer = 1
        Dim CurrentAlphaLoyality As String = "a"
        tmpClientTable = DatabaseHelper.FillPbDataSet("select * from sales.tblClientLoyalty", "dsTable")
        currentClientList = SolvaRex.Client.Select("", "Checked Asc")
        For Each tmpclient In currentClientList
            tmpclient.Loyalty = ""
            Dim varLoyaltyNotfound As Boolean = False
            Do Until varLoyaltyNotfound = True
                CurrentuseRLoyality = CurrentAlphaLoyality & Format(CountTo9999, "0000")
                matchingClientloyaltyCode = tmpClientTable.Client.Select("Loyalty  = '" & CurrentuseRLoyality & "'")
                If matchingClientloyaltyCode.Length = 0 Then
                    tmpclient.Loyalty = CurrentuseRLoyality
                    tmpclient.Checked = True
                    varLoyaltyNotfound = True
                End If
                CountTo9999 = CountTo9999 + 1
                If CountTo9999 = 10000 Then
                    ' Since we are using one alpha letter for 9999 client scenario its ok to increment if the spills over
                    CurrentAlphaLoyality = Chr(Asc(CurrentAlphaLoyality) + 1)
                    CountTo9999 = 1
                End If
                If CurrentAlphaLoyality > "z" Then
                    varLoyaltyNotfound = True
                End If
            Loop
        Next


        btnGenerateLoyalty.Enabled = False
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub SaveLoyaltyAssignments(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' This code will take all of the checked rows and set the Loyalty field
        Me.Cursor = Cursors.WaitCursor
        For Each Tmpclient As SolvaRexDataSet.CertificateRow In SolvaRex.Client.Rows
            If Tmpclient.Checked = True Then
                DatabaseHelper.TryExecuteCommand("UPDATE Sales.tblClient SET Loyalty = '" & Tmpclient.Loyalty.Replace("'", "''") & "' Where Client_ID = " & Tmpclient.Client_ID)
            End If
        Next
        SolvaRex.Client.Clear()
        Me.Cursor = Cursors.Default

    End Sub

End Class

End Namespace
