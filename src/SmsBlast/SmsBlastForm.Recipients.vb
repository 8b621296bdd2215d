' Builds the recipient list for an SMS blast and hands it to a second form. OnSubmitClick picks a
' loader from the Name of the selected tab page. Past its ResourceStrings.acec check, each loader
' builds a query string, refills SolvaRex.Client from the database and reworks each row in place:
' it formats the phone, copies visit totals from _clientLookupSet, looks up the employee name in
' SolvaRex.Employee and marks unwanted rows deleted. The submit handler then drops repeated
' phones, accepts the changes, saves SolvaRex.SmsBlastMsgt through _clientAdapter and shows a
' ClientSms.SmsBlastForm holding a merged copy of SolvaRex. Smaller handlers check or uncheck all
' clients, enable list views from their radio buttons, save messages, and open other forms or web
' pages.
Imports System.Data.OleDb
Imports DataAccess
Imports Localization
Imports Session
Imports SolvaRex
Imports Utilities

Namespace SmsBlast
Partial Public Class SmsBlastForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This Processes everything into the Client Datagrid
    ''' </summary>
    Private Sub OnSubmitClick(sender As Object, e As EventArgs) Handles Button12.Click
        ' When the acec check returns False the handler ends at once, so nothing is loaded, saved
        ' or shown. The loaders test their own acec values in the same sense.
        ' RemoveDuplicatePhones and LoadVisitRecipients test theirs the other way, exiting when
        ' the result is True.
        If ResourceStrings.acec(656) = False Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim sqlstring = ""
        ' Branches are chosen by the tab page's Name, so renaming a page in the designer changes
        ' which loader runs. Any page not named here falls through to LoadVisitRecipients.
        If TabControl1.TabPages(TabControl1.SelectedIndex).Name = "MainTab" Then
            sqlstring = ResourceStrings.aced(139788)
            sqlstring = sqlstring + ResourceStrings.aced(140202)
            sqlstring = sqlstring + ResourceStrings.aced(140352)

            Dim EmpIDs As String = ""

            ' With rbselemp checked, the Tag of each checked employee item is joined with "|", so
            ' tags 4 and 9 give "4|9". If the radio is off or no item is checked, EmpIDs stays
            ' empty and each client takes the first-transaction branch below.
            If rbselemp.Checked Then
                For Each item As ListViewItem In LVEmp.Items
                    If item.Checked Then
                        If EmpIDs.Length = 0 Then
                            EmpIDs += CStr(item.Tag)
                        Else
                            EmpIDs = EmpIDs + "|" + CStr(item.Tag)
                        End If
                    End If
                Next
            End If

            ' Splitting an empty EmpIDs yields one empty string, but empids2 is read only in the
            ' branch where EmpIDs is not empty.
            Dim empids2 = EmpIDs.Split("|"c)

            ' With CheckBox1 unchecked, the start bound becomes 1-1-1999, which in practice leaves
            ' only the end date limiting the range. The change is also shown in the FutureDate
            ' control.
            If CheckBox1.Checked = False Then FutureDate.Value = "1-1-1999"

            ' Both dates are written as quoted MM-dd-yyyy text, and both comparisons include the
            ' boundary day.
            sqlstring = sqlstring + " TxnDate >= '" + Format(FutureDate.Value, "MM-dd-yyyy") + "' AND TxnDate <= '" + Format(LastDate.Value, "MM-dd-yyyy") + "' "
            sqlstring = sqlstring + " AND Client.PhoneIsValid = 'True' "
            ' The target table is emptied before the loop because rows are merged into it one at a
            ' time, and the phone check below looks for rows already merged.
            SolvaRex.Client.Clear()

            ' The query fills a separate dataset so each row can be tested before only the
            ' accepted ones are merged into SolvaRex.
            Dim uds As New SolvaRexDataSet

            uds.Merge(DatabaseHelper.FillPbDataSet(sqlstring, "Client"))

            ' i1 starts at 1 and goes up after each merge, so the loop ends once AppState.RowLimit
            ' rows are merged. With a limit of 3, the third merge makes i1 equal 4 and exits.
            Dim i1 = 1
            For Each row As SolvaRexDataSet.ClientRow In uds.Client.Rows

                ' DataSet.Merge takes a row array, so each row is wrapped in a one-element array
                ' so that only that row is merged.
                Dim rowdim(0) As SolvaRexDataSet.ClientRow
                rowdim(0) = row
                ' busychecked decides whether this client is merged. Only an employee match or the
                ' rbAllEmp radio sets it True, and a phone already in SolvaRex.Client sets it back
                ' to False.
                Dim busychecked = False
                If row.RowState <> DataRowState.Deleted Then
                    row.checked = True
                End If
                ' The area code is put in parentheses before the number: Area3 "555" and Phone3
                ' "1234567" give "(555)1234567". The duplicate check below and
                ' RemoveDuplicatePhones compare this formatted value.
                row.Phone3 = "(" & row.Area3 & ")" & row.Phone3
                ' Transactions come from SolvaRex.Txn, not from the query just run, so a client
                ' with no rows there takes the rbAllEmp branch at the end.
                Dim txnrows As SolvaRexDataSet.TxnRow() = CType(SolvaRex.Txn.Select("Client_ID = " + row.Client_ID.ToString), SolvaRexDataSet.TxnRow())
                Dim Clientrows As SolvaRexDataSet.ClientRow() = CType(_clientLookupSet.Client.Select("Client_ID = " + row.Client_ID.ToString), SolvaRexDataSet.ClientRow())
                If Clientrows.Length > 0 Then
                    row.TotalVisits = Clientrows(0).TotalVisits
                Else
                    row.TotalVisits = 0
                End If
                If txnrows.Length > 0 Then
                    ' Without an employee filter, only the first matching transaction's employee
                    ' is used for Emp_ID and EmpName.
                    If EmpIDs.Length = 0 Then

                        If txnrows(0).IsEntryEmployeeNull() Then
                            ' A null EntryEmployee is written back as 0 into SolvaRex.Txn
                            ' itself, not just read as 0.
                            txnrows(0).EntryEmployee = 0
                        End If
                        row.Emp_ID = txnrows(0).EntryEmployee
                        Dim emprows As SolvaRexDataSet.EmployeeRow() = CType(SolvaRex.Employee.Select("Emp_ID = " + row.Emp_ID.ToString), SolvaRexDataSet.EmployeeRow())
                        ' When the employee id is missing from SolvaRex.Employee, the client is
                        ' kept only if rbAllEmp is checked, and then with an empty name.
                        If emprows.Length > 0 Then
                            row.EmpName = emprows(0).Name + ""
                            busychecked = True
                        Else
                            If rbAllEmp.Checked = True Then
                                row.EmpName = ""
                                busychecked = True
                            End If
                        End If
                    Else

                        ' With an employee filter, each transaction is tested against each
                        ' selected id, and every match appends a name. A client served by selected
                        ' employees A and B gets "A, B", and Emp_ID ends as the last match. The
                        ' same name is appended again for each further matching transaction.
                        For Each rowt As SolvaRexDataSet.TxnRow In txnrows
                            If rowt.IsEntryEmployeeNull() Then
                                rowt.EntryEmployee = 0
                            End If
                            Dim cont1 = ""
                            For Each cont1 In empids2
                                If CStr(rowt.EntryEmployee) = cont1 Then
                                    busychecked = True
                                    row.Emp_ID = rowt.EntryEmployee
                                    Dim emprows As SolvaRexDataSet.EmployeeRow() = CType(SolvaRex.Employee.Select("Emp_ID = " + row.Emp_ID.ToString), SolvaRexDataSet.EmployeeRow())
                                    If emprows.Length > 0 Then
                                        If row.EmpName.Length = 0 Then
                                            row.EmpName = emprows(0).Name + ""
                                        Else
                                            row.EmpName = row.EmpName + ", " + emprows(0).Name + ""
                                        End If

                                    End If
                                End If
                            Next
                        Next

                    End If
                Else

                    ' Clients without transactions in SolvaRex.Txn are kept only under rbAllEmp.
                    If rbAllEmp.Checked = True Then
                        row.EmpName = ""
                        busychecked = True
                    End If
                End If
                ' A null Emp_ID is replaced by 0 so the row carries a number into SolvaRex.
                If row.RowState <> DataRowState.Deleted Then
                    If row.IsEmp_IDNull() Then
                        row.Emp_ID = 0
                    End If
                End If

                ' If a client with the same formatted phone was already merged, this row is
                ' skipped, so the first client reached for a phone is the one kept.
                Dim clifilter As SolvaRexDataSet.ClientRow() = CType(SolvaRex.Client.Select("Phone3 = '" + row.Phone3 + "'"), SolvaRexDataSet.ClientRow())
                If clifilter.Length > 0 Then
                    busychecked = False
                End If
                If busychecked = True Then
                    SolvaRex.Merge(rowdim)
                    i1 = i1 + 1
                    If i1 > AppState.RowLimit Then Exit For
                End If

            Next

        ElseIf TabControl1.TabPages(TabControl1.SelectedIndex).Name = "NewRetail" Then
            LoadSmsRecipients()
        ElseIf TabControl1.TabPages(TabControl1.SelectedIndex).Name = "BirthdayTab" Then
            LoadEmailRecipients()
        Else
            LoadVisitRecipients()
        End If

        ' RemoveDuplicatePhones runs after every branch, including the main tab, which has already
        ' blocked repeats while merging.
        RemoveDuplicatePhones()
        ' AcceptChanges removes rows marked deleted and makes the rest unchanged. The count and
        ' the copy handed to the next form therefore hold only the kept rows.
        SolvaRex.Client.AcceptChanges()

        ' EndEdit commits any pending edit on the message binding before Update writes
        ' SolvaRex.SmsBlastMsgt through _clientAdapter.
        SmsBlastMsgtBindingSource.EndEdit()
        _clientAdapter.Update(SolvaRex.SmsBlastMsgt)
        Me.Cursor = Cursors.Default
        ' The list form gets a merged copy of SolvaRex and a reference to this form through
        ' _mainForm. ShowDialog blocks until it is closed.
        Dim vaval As New ClientSms.SmsBlastForm

        vaval.SolvaRex.Merge(SolvaRex)

        vaval.TotalLabel.Text = "Total In List " + SolvaRex.Client.Rows.Count.ToString
        vaval._mainForm = Me
        vaval.ShowDialog()

    End Sub

    ''' <summary>
    ''' Builds a query from resource pieces, then appends the client type, the checked service or
    ''' retail items, the checked employees and a date range. It then reworks each loaded row: it
    ''' removes the client from GetFirstClientId, sets the SMS status, visit total, phone format and
    ''' employee name, and marks for deletion any rows to be dropped.
    ''' </summary>
    Private Sub LoadEmailRecipients()
        If ResourceStrings.acec(660) = False Then Exit Sub
        Dim isemail As Boolean = True
        Dim sqlstring = ResourceStrings.aced(141098)
        Dim cSearchCriteria As String = ""
        sqlstring = ResourceStrings.aced(141116)
        sqlstring = sqlstring + ResourceStrings.aced(141630)
        If isemail Then
            sqlstring = sqlstring + ResourceStrings.aced(141972)
        Else
            sqlstring = sqlstring + ResourceStrings.aced(142006)
        End If

        ' Index 0 adds no type filter. Otherwise the ClientType_ID of ClientTypeBindingSource's
        ' current item is appended as an unquoted number.
        If ComboBox2.SelectedIndex <> 0 Then
            cSearchCriteria = cSearchCriteria + " AND Txn.ClientType = " & ClientTypeBindingSource.Current("ClientType_ID") & ""
        End If

        Dim rbVr = ""
        ' Index 0 of TabControl4 filters on the service list and any other index on the retail
        ' list. The first checked Tag uses one prefix and later ones another, each closed with
        ' ")". The terms are wrapped and added only when at least one item is checked.
        If TabControl4.SelectedIndex = 0 Then
            cSearchCriteria = cSearchCriteria + ResourceStrings.aced(142210)
            If RadioButton7.Checked Then
                For Each item As ListViewItem In Servicelv3.Items
                    If item.Checked Then
                        If rbVr.Length = 0 Then
                            rbVr = rbVr + ResourceStrings.aced(142264) + CStr(item.Tag) + ")"
                        Else
                            rbVr = rbVr + ResourceStrings.aced(142302) + CStr(item.Tag) + ")"
                        End If
                    End If
                Next
            End If
        Else
            cSearchCriteria = cSearchCriteria + ResourceStrings.aced(142346)
            If RadioButton12.Checked Then
                For Each item As ListViewItem In Retaillv3.Items
                    If item.Checked Then
                        If rbVr.Length = 0 Then
                            rbVr = rbVr + ResourceStrings.aced(142264) + CStr(item.Tag) + ")"
                        Else
                            rbVr = rbVr + ResourceStrings.aced(142302) + CStr(item.Tag) + ")"
                        End If
                    End If
                Next
            End If
        End If
        If rbVr.Length > 0 Then cSearchCriteria = cSearchCriteria + ResourceStrings.aced(142400) + rbVr + ResourceStrings.aced(28346)

        ' The item criteria are appended and cSearchCriteria is emptied, so the same variable can
        ' collect the employee terms.
        sqlstring = sqlstring + cSearchCriteria
        cSearchCriteria = ""

        If RadioButton14.Checked Then
            For Each item As ListViewItem In emplv3.Items
                If item.Checked Then
                    If cSearchCriteria.Length = 0 Then
                        cSearchCriteria = cSearchCriteria + ResourceStrings.aced(142416) + CStr(item.Tag) + ")"
                    Else
                        cSearchCriteria = cSearchCriteria + ResourceStrings.aced(142454) + CStr(item.Tag) + ")"
                    End If
                End If
            Next
        End If
        If cSearchCriteria.Length > 0 Then sqlstring = sqlstring + ResourceStrings.aced(142400) + cSearchCriteria + ResourceStrings.aced(28346)

        SolvaRex.Client.Clear()
        ' The start is moved back one day and the end forward one day before formatting, so a
        ' range from the 3rd to the 5th is written with the 2nd and the 6th as bounds.
        sqlstring = sqlstring + ResourceStrings.aced(142498) + Format(nrStartDate.Value.AddDays(-1), ResourceStrings.aced(58642)) + ResourceStrings.aced(58678)
        sqlstring = sqlstring + ResourceStrings.aced(142548) + Format(nrEndDate.Value.AddDays(1), ResourceStrings.aced(58750)) + "' "
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet(sqlstring, "Client"))

        ' comp num
        Dim compid As Integer = 0
        ' The client returned by GetFirstClientId is removed from the list in the loop below.
        compid = AppointmentUtilities.GetFirstClientId()

        For Each row As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
            If row.Client_ID = compid Then
                row.Delete()
            Else

                ' A null Email becomes "" so later string work on it does not meet a null.
                If row.IsEmailNull Then row.Email = ""
                ' Clients with UseSMS get the "OK to send" status, and their Email field is
                ' overwritten with the result of GetSmsPhoneNumber. All others are marked "Can not
                ' Send" but stay in the list.
                If row.UseSMS Then
                    row.SMS = "OK to send"
                    If isemail Then
                        row.Email = AppointmentUtilities.GetSmsPhoneNumber(row.Client_ID)
                    End If
                Else
                    row.SMS = "Can not Send"
                End If

                Dim vrows As SolvaRexDataSet.ClientRow() = CType(_clientLookupSet.Client.Select("Client_ID = " + row.Client_ID.ToString), SolvaRexDataSet.ClientRow())
                If vrows.Length > 0 Then
                    row.TotalVisits = vrows(0).TotalVisits
                Else
                    row.TotalVisits = 0
                End If
                ' The phone uses the same "(area)number" format as the main tab so
                ' RemoveDuplicatePhones compares like with like.
                row.Phone3 = "(" & row.Area3 & ")" & row.Phone3
                If row.IsEmp_IDNull() Then
                    row.Emp_ID = 0
                End If

                ' If no employee row matches, EmpName keeps whatever value the query loaded.
                Dim emprows As SolvaRexDataSet.EmployeeRow() = CType(SolvaRex.Employee.Select("Emp_ID = " + row.Emp_ID.ToString), SolvaRexDataSet.EmployeeRow())
                If emprows.Length > 0 Then
                    row.EmpName = emprows(0).Name + ""
                End If

                If isemail = False Then
                    If row.Email.Contains("@vendorsite.example") = False Then
                        row.Delete()
                    End If
                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Sorts the current client rows by a resource sort expression and marks deleted each row whose
    ''' Phone3 equals the one before it. This relies on the sort placing equal phones next to each
    ''' other, and the first row of each run is kept. Select uses current rows only, so rows already
    ''' deleted by a loader are not compared.
    ''' </summary>
    Private Sub RemoveDuplicatePhones()
        If ResourceStrings.acec(664) Then Exit Sub
        Dim rows As SolvaRexDataSet.ClientRow() = CType(SolvaRex.Client.Select("", ResourceStrings.aced(142612)), SolvaRexDataSet.ClientRow())
        Dim lastPhone As String = ""
        For Each row As SolvaRexDataSet.ClientRow In rows
            If lastPhone = row.Phone3 Then
                row.Delete()
            Else
                lastPhone = row.Phone3
            End If
        Next
    End Sub

    ''' <summary>
    ''' Works like LoadEmailRecipients but reads its own controls: StartDate, ClientTypeComboBox,
    ''' TabControl2 with LVService or LVRetail, and lvemp2. The date criterion is placed before the
    ''' item filters.
    ''' </summary>
    Private Sub LoadSmsRecipients()
        If ResourceStrings.acec(668) = False Then Exit Sub
        Dim isemail As Boolean = True
        Dim sqlstring = ResourceStrings.aced(141098)
        Dim cSearchCriteria As String = ""
        sqlstring = ResourceStrings.aced(142628)
        sqlstring = sqlstring + ResourceStrings.aced(141630)
        If isemail Then
            sqlstring = sqlstring + ResourceStrings.aced(143140)
        Else
            sqlstring = sqlstring + ResourceStrings.aced(142006)
        End If

        ' Only a lower date bound is added, one day before StartDate. This loader adds no end
        ' date.
        cSearchCriteria = cSearchCriteria + ResourceStrings.aced(143180) + Format(StartDate.Value.AddDays(-1), ResourceStrings.aced(58642)) + ResourceStrings.aced(91094)

        If ClientTypeComboBox.SelectedIndex <> 0 Then
            cSearchCriteria = cSearchCriteria + " AND Txn.ClientType = " & ClientTypeBindingSource.Current("ClientType_ID") & ""
        End If

        Dim rbVr = ""
        ' Index 0 of TabControl2 uses LVService under rbselectedservice, and any other index uses
        ' LVRetail under RadioButton1. The terms are built the same way as in LoadEmailRecipients.
        If TabControl2.SelectedIndex = 0 Then
            cSearchCriteria = cSearchCriteria + ResourceStrings.aced(142210)
            If rbselectedservice.Checked Then
                For Each item As ListViewItem In LVService.Items
                    If item.Checked Then
                        If rbVr.Length = 0 Then
                            rbVr = rbVr + ResourceStrings.aced(142264) + CStr(item.Tag) + ")"
                        Else
                            rbVr = rbVr + ResourceStrings.aced(142302) + CStr(item.Tag) + ")"
                        End If
                    End If
                Next
            End If
        Else
            cSearchCriteria = cSearchCriteria + ResourceStrings.aced(142346)
            If RadioButton1.Checked Then
                For Each item As ListViewItem In LVRetail.Items
                    If item.Checked Then
                        If rbVr.Length = 0 Then
                            rbVr = rbVr + ResourceStrings.aced(142264) + CStr(item.Tag) + ")"
                        Else
                            rbVr = rbVr + ResourceStrings.aced(142302) + CStr(item.Tag) + ")"
                        End If
                    End If
                Next
            End If
        End If
        If rbVr.Length > 0 Then cSearchCriteria = cSearchCriteria + ResourceStrings.aced(142400) + rbVr + ResourceStrings.aced(28346)

        sqlstring = sqlstring + cSearchCriteria
        cSearchCriteria = ""

        If RadioButton3.Checked Then
            For Each item As ListViewItem In lvemp2.Items
                If item.Checked Then
                    If cSearchCriteria.Length = 0 Then
                        cSearchCriteria = cSearchCriteria + ResourceStrings.aced(142416) + CStr(item.Tag) + ")"
                    Else
                        cSearchCriteria = cSearchCriteria + ResourceStrings.aced(142454) + CStr(item.Tag) + ")"
                    End If
                End If
            Next
        End If
        If cSearchCriteria.Length > 0 Then sqlstring = sqlstring + ResourceStrings.aced(142400) + cSearchCriteria + ResourceStrings.aced(28346)

        SolvaRex.Client.Clear()
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet(sqlstring, "Client"))

        ' comp num
        Dim compid As Integer = 0
        ' The client from GetFirstClientId is removed in the loop, as in the other loaders.
        compid = AppointmentUtilities.GetFirstClientId()

        For Each row As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
            If row.Client_ID = compid Then
                row.Delete()
            Else

                If row.IsEmailNull Then row.Email = ""
                If row.UseSMS Then
                    row.SMS = "OK to send"
                    If isemail Then
                        row.Email = AppointmentUtilities.GetSmsPhoneNumber(row.Client_ID)
                    End If
                Else
                    row.SMS = "Can not Send"
                End If

                Dim vrows As SolvaRexDataSet.ClientRow() = CType(_clientLookupSet.Client.Select("Client_ID = " + row.Client_ID.ToString), SolvaRexDataSet.ClientRow())
                If vrows.Length > 0 Then
                    row.TotalVisits = vrows(0).TotalVisits
                Else
                    row.TotalVisits = 0
                End If

                row.Phone3 = "(" & row.Area3 & ")" & row.Phone3

                If row.IsEmp_IDNull() Then
                    row.Emp_ID = 0
                End If

                Dim emprows As SolvaRexDataSet.EmployeeRow() = CType(SolvaRex.Employee.Select("Emp_ID = " + row.Emp_ID.ToString), SolvaRexDataSet.EmployeeRow())
                If emprows.Length > 0 Then
                    row.EmpName = emprows(0).Name + ""
                End If

                If isemail = False Then
                    If row.Email.Contains("@vendorsite.example") = False Then
                        row.Delete()
                    End If
                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Runs two queries. errorstring loads the client rows, limited by date, client type and a
    ''' visit-count range. sqlfilt2 loads clients that match the date, service or retail, and
    ''' employee filters. A loaded client is kept only if sqlfilt2 also returned it, and it then
    ''' takes Emp_ID and ReferredName from that match.
    ''' </summary>
    Private Sub LoadVisitRecipients()
        If ResourceStrings.acec(672) Then Exit Sub

        SolvaRex.Client.Clear()

        ' Despite its name, errorstring holds the main client query.
        Dim errorstring = ResourceStrings.aced(141098)
        Dim sqlfilt2 = ""
        errorstring = ResourceStrings.aced(143224)
        errorstring = errorstring + ResourceStrings.aced(143518)
        ' Dates are widened by one day on each side, as in LoadEmailRecipients.
        errorstring = errorstring + ResourceStrings.aced(143652) + Format(VStartDate.Value.AddDays(-1), ResourceStrings.aced(58642)) + ResourceStrings.aced(58678)
        errorstring = errorstring + ResourceStrings.aced(143702) + Format(VEndDate.Value.AddDays(1), ResourceStrings.aced(58750)) + "' "
        errorstring = errorstring + ResourceStrings.aced(143738)

        If VClientTypeCombo.SelectedIndex <> 0 Then
            errorstring = errorstring + " AND Txn.ClientType = " & ClientTypeBindingSource.Current("ClientType_ID") & ""
        End If

        errorstring = errorstring + ResourceStrings.aced(143794)
        ' Val reads only the leading number, and text that does not start with one gives 0. A
        ' minimum box of "2x" and an empty maximum box therefore give 2 and 0, and no client
        ' passes. The invariant culture keeps the decimal point in the written numbers from
        ' depending on the user's locale.
        errorstring = errorstring + " AND totalVisits >= " + Val(tbVMin.Text).ToString(Globalization.CultureInfo.InvariantCulture) + " AND totalVisits <= " + Val(MaxValueTextBox.Text).ToString(Globalization.CultureInfo.InvariantCulture) + " "
        errorstring = errorstring + ResourceStrings.aced(101564)

        sqlfilt2 = ResourceStrings.aced(144134)
        sqlfilt2 = sqlfilt2 + ResourceStrings.aced(144398)
        sqlfilt2 = sqlfilt2 + ResourceStrings.aced(143652) + Format(VStartDate.Value.AddDays(-1), ResourceStrings.aced(58642)) + ResourceStrings.aced(58678)
        sqlfilt2 = sqlfilt2 + ResourceStrings.aced(143702) + Format(VEndDate.Value.AddDays(1), ResourceStrings.aced(58750)) + "' "

        ''  Apply Services/ Retail Filters
        Dim rbVr = ""
        ' Index 0 of TabControl3 filters on ServiceView2 and any other index on RetailView3. The
        ' terms are added only when some item is checked.
        If Me.TabControl3.SelectedIndex = 0 Then

            sqlfilt2 = sqlfilt2 + ResourceStrings.aced(142210)

            If rbVselectedservice.Checked = True Then
                rbVr = ""
                For Each item As ListViewItem In ServiceView2.Items
                    If item.Checked Then
                        If rbVr.Length = 0 Then
                            rbVr = ResourceStrings.aced(142264) + CStr(item.Tag) + ")"
                        Else
                            rbVr = rbVr + ResourceStrings.aced(142302) + CStr(item.Tag) + ")"
                        End If
                    End If
                Next
                If rbVr.Length > 0 Then
                    sqlfilt2 = sqlfilt2 + ResourceStrings.aced(144634) + rbVr + ")"
                End If

            End If
        Else
            sqlfilt2 = sqlfilt2 + ResourceStrings.aced(142346)
            If RadioButton9.Checked = True Then
                rbVr = ""
                For Each item As ListViewItem In RetailView3.Items
                    If item.Checked Then
                        If rbVr.Length = 0 Then
                            rbVr = ResourceStrings.aced(142264) + CStr(item.Tag) + ")"
                        Else
                            rbVr = rbVr + ResourceStrings.aced(142302) + CStr(item.Tag) + ")"
                        End If
                    End If
                Next
                If rbVr.Length > 0 Then
                    sqlfilt2 = sqlfilt2 + ResourceStrings.aced(144634) + rbVr + ")"
                End If

            End If
        End If
        ' The employee terms use their own prefixes from ResourceStrings. They reuse rbVr after
        ' clearing it, so the item terms already appended are not affected.
        If RadioButton5.Checked = True Then
            rbVr = ""
            For Each item As ListViewItem In EmplistView1.Items
                If item.Checked Then
                    If rbVr.Length = 0 Then
                        rbVr = ResourceStrings.aced(144648) + CStr(item.Tag) + ")"
                    Else
                        rbVr = rbVr + ResourceStrings.aced(144682) + CStr(item.Tag) + ")"
                    End If
                End If
            Next
            If rbVr.Length > 0 Then
                sqlfilt2 = sqlfilt2 + ResourceStrings.aced(144634) + rbVr + ResourceStrings.aced(28346)
            End If

        End If

        ' Used only as a lookup by Client_ID and never merged into SolvaRex.
        Dim uds2 As New SolvaRexDataSet
        uds2.Merge(DatabaseHelper.FillPbDataSet(sqlfilt2, "Client"))

        ' Unlike uds2, these rows go straight into SolvaRex.Client, which was emptied at the start
        ' of this method.
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet(errorstring, "Client"))

        Dim compid As Integer = 0
        compid = AppointmentUtilities.GetFirstClientId()

        For Each row As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
            If row.Client_ID = compid Then
                row.Delete()
            Else

                ' The lookup is by Client_ID in uds2; when the client is missing there, the row is
                ' marked deleted.
                Dim uds2row As SolvaRexDataSet.ClientRow() = CType(uds2.Client.Select("Client_ID = " + row.Client_ID.ToString), SolvaRexDataSet.ClientRow())
                If uds2row.Length > 0 Then
                    ' The trimmed names are joined with one space: " Ann " and "Lee" give
                    ' "Ann Lee".
                    row.FullName = Trim(row.Fname.Trim + " " + row.Lname.Trim)

                    row.Phone3 = "(" & row.Area3 & ")" & row.Phone3

                    ' A null Emp_ID in the lookup row is set to 0 before it is copied, so
                    ' row.Emp_ID gets a number.
                    If uds2row(0).IsEmp_IDNull() Then
                        uds2row(0).Emp_ID = 0
                    End If

                    row.Emp_ID = uds2row(0).Emp_ID

                    If row.IsEmp_IDNull() Then row.Emp_ID = 0

                    Dim emprows As SolvaRexDataSet.EmployeeRow() = CType(SolvaRex.Employee.Select("Emp_ID = " + row.Emp_ID.ToString), SolvaRexDataSet.EmployeeRow())
                    If emprows.Length > 0 Then
                        row.EmpName = emprows(0).Name + ""
                    End If

                    ' ReferredName is copied only when the lookup row has one, so otherwise the
                    ' loaded value stays.
                    If uds2row(0).IsReferredNameNull = False Then
                        row.ReferredName = uds2row(0).ReferredName
                    End If
                Else
                    row.Delete()
                End If
            End If
        Next

    End Sub

    Private Sub OnReservedClick(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Sets checked on each client row that is not deleted. Reading or writing the fields of a
    ''' deleted row raises an exception, hence the state test.
    ''' </summary>
    Private Sub CheckAllClients(sender As Object, e As EventArgs)
        For Each Row As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
            If Row.RowState <> DataRowState.Deleted Then
                Row.checked = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears checked on each client row that is not deleted, using the same guard as
    ''' CheckAllClients.
    ''' </summary>
    Private Sub UncheckAllClients(sender As Object, e As EventArgs)
        For Each Row As SolvaRexDataSet.ClientRow In SolvaRex.Client.Rows
            If Row.RowState <> DataRowState.Deleted Then
                Row.checked = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens FileListing.FileListForm modally and waits until it closes.
    ''' </summary>
    Private Sub OpenSettingsDialog(sender As Object, e As EventArgs)
        Dim ctf As New FileListing.FileListForm
        ctf.ShowDialog()

    End Sub

    Private Sub OnPlaceholderOneClick(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnPlaceholderTwoClick(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' LVEmp can be used only while rbselemp is checked. OnSubmitClick likewise reads its checked
    ''' items only under that radio.
    ''' </summary>
    Private Sub OnSelectEmpRadioChanged(sender As Object, e As EventArgs) Handles rbselemp.CheckedChanged
        LVEmp.Enabled = rbselemp.Checked
    End Sub

    Private Sub SaveSmsBlastMessages(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' A toolstrip click leaves the focus in the box, and Mono does not take its typed value into the row, as .NET does: it goes to the row first.
        If Me.ActiveControl IsNot Nothing Then For Each b As Binding In Me.ActiveControl.DataBindings : b.WriteValue() : Next
        ' The same EndEdit and Update pair ends OnSubmitClick, so messages are saved the same way
        ' from both places.
        SmsBlastMsgtBindingSource.EndEdit()
        _clientAdapter.Update(SolvaRex.SmsBlastMsgt)
    End Sub

    ''' <summary>
    ''' Copies only the Client table into the new form's _clientDataSet, but binds its grid to this
    ''' form's ClientBindingSource, so the grid shows this form's rows. The total uses the row count
    ''' of SolvaRex.Client as it stands, including any rows marked deleted.
    ''' </summary>
    Private Sub ShowClientList(sender As Object, e As EventArgs)
        Dim vaval As New ClientSms.SmsBlastForm

        vaval._clientDataSet.Merge(SolvaRex.Client)

        vaval.ClientDataGridView2.DataSource = ClientBindingSource

        vaval.TotalLabel.Text = "Total In List " + SolvaRex.Client.Rows.Count.ToString
        vaval._mainForm = Me
        vaval.ShowDialog()
    End Sub

    Private Sub OnPlaceholderThreeClick(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Opens a web page through the shell. Any failure to start it is caught and ignored, so the
    ''' user sees nothing.
    ''' </summary>
    Private Sub OpenHelpLink(sender As Object, e As EventArgs)
        Try
            System.Diagnostics.Process.Start("http://account.vendorsite.example/Store/MediaGallery.aspx")
        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub OnServiceRadioChanged(sender As Object, e As EventArgs) Handles rbselectedservice.CheckedChanged
        LVService.Enabled = rbselectedservice.Checked
    End Sub

    Private Sub OnEmployeeRadioChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        lvemp2.Enabled = RadioButton3.Checked
    End Sub

    ''' <summary>
    ''' Selecting VisitTab opens a web page and then moves the selection back to the first page, so
    ''' VisitTab does not stay selected. Setting SelectedIndex raises this event again, and that
    ''' second pass changes nothing unless page 0 is itself VisitTab.
    ''' </summary>
    Private Sub OnHelpTabClick(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

        If TabControl1.TabPages(TabControl1.SelectedIndex).Name = "VisitTab" Then
            Try
                System.Diagnostics.Process.Start("http://www.vendorsite.example/FeaturesDash.aspx#Loyalty")
            Catch ex As System.Exception

            End Try
            TabControl1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Hides ZoomPanel and then calls RestoreListItems.
    ''' </summary>
    Private Sub OnZoomPanelClose(sender As Object, e As EventArgs) Handles Button3.Click
        ZoomPanel.Visible = False
        RestoreListItems()
    End Sub
End Class
End Namespace
