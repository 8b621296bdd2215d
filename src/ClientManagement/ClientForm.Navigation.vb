' Handles the client form's navigation, editing and side actions: printing a next-appointment
' ticket, switching the edit panel between editing and saving, checking loyalty and phone numbers
' against other rows of the loaded Client table, arranging the grid's phone columns, and opening
' related dialogs. Most handlers read the current client's key from Client_IDTextBox and write
' through BindingParent into mCerts. Saves go through ClientAdapter.Update(mCerts), and its
' RowUpdated handler fills in a new row's key and FullName. Shared AppState fields carry flags
' between these handlers and other forms; for example, IsDemo is set by a successful save and
' cleared by OpenDialogAndReload after it reloads. Position changes drive ToggleEditMode, which
' alternates between editing and saving through FocusResetValue.
Imports Localization
Imports Utilities
Imports Session
Imports SolvaRex
Imports Dialogs5
Imports Dialogs8
Imports Reports
Imports LoyaltyPoints
Imports ClientSelection
Imports TicketManagement
Imports ClientTypeUi
Imports DataAccess
Imports ServiceHistoryDialogs
Imports App.ClientMerge

Namespace ClientManagement
Partial Public Class ClientForm
    Inherits System.Windows.Forms.Form

#Region " Travel Ticket"
    ''' <summary>
    ''' Prints the current client's next-appointment ticket. The confirm dialog chooses the flag
    ''' passed to LoadSaleDetails, the result is merged into a fresh dataset, and the report fields
    ''' and margins are filled from it. The ticket goes to the printer named in AppState.Notes. The
    ''' current printer is saved before printing and restored afterwards, and the Catch around
    ''' printing lets the restore still run when printing fails.
    ''' </summary>
    Private Sub PrintNextApptReport(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTravelTicket.Click

        Dim ok As Boolean
        Dim bf As ConfirmDialog
        Dim fo10 As New SolvaRexDataSet
        bf = New ConfirmDialog
        ok = False
        ' OK passes True to LoadSaleDetails, and Yes passes False. Cancel returns before anything
        ' is loaded or printed. Any other result continues with False.
        Select Case bf.ShowDialog
            Case Windows.Forms.DialogResult.OK
                ok = True
            Case Windows.Forms.DialogResult.Yes
            Case Windows.Forms.DialogResult.Cancel
                Return
        End Select

        ' CInt throws if the key box is empty or not numeric, so a client must be loaded first.
        fo10.Merge(AppointmentUtilities.LoadSaleDetails(CInt(Client_IDTextBox.Text), ok))

        AppointmentUtilities.SaveCurrentPrinter()
        ' When either flag is set, the report is cleared and its layout is copied from
        ' NewApptReportoldPos58 before the data source is attached, so the field assignments below
        ' apply to that layout.
        If AppState.IsReviewed Or AppState.IsArchived Then
            AppointmentUtilities.SendDefaultMessage()
            NextApptReportold.Clear()
            NextApptReportold.CopyFrom(NewApptReportoldPos58)
        End If

        NextApptReportold.DataSource.Recordset = fo10.ApptEmail

        ConfigureNextApptReport(AppState.IsWrapped, AppState.Filter, AppState.Zoom, AppState.Page)
        NextApptReportold.Fields("ReceiptName").Text = AppState.State & ResourceStrings.GetString(16418) & AppState.FilterText & ResourceStrings.GetString(16418) & ResourceStrings.GetString(57462) & AppState.SearchText & ResourceStrings.GetString(57468) & AppState.SelectedCode
        NextApptReportold.Fields("Footer").Text = AppState.Extension
        NextApptReportold.Fields(ResourceStrings.GetString(179058)).Text = AppState.Keyword
        NextApptReportold.Fields("lblWork").Text = Trim(BindingParent.Current("description") & "") & ResourceStrings.GetString(23544) & Trim(BindingParent.Current("Client_ID") & "")

        ' Only the first ApptEmail row is read. Indexing Rows(0) raises an exception when the load
        ' returned no rows.
        If fo10.ApptEmail.Rows(0).IsNull("ApptDate") Then
            NextApptReportold.Fields("lblScheduled").Text = "Not Scheduled for another time"
            NextApptReportold.Fields("barcode1").Text = ""
        Else
            ' The barcode text is an asterisk followed by the appointment's Comments value. An
            ' unscheduled client gets an empty barcode and the fixed "Not Scheduled" label.
            NextApptReportold.Fields("lblScheduled").Text = "Scheduled For " & Format(fo10.ApptEmail.Rows(0)("ApptDate"), "General Date")
            NextApptReportold.Fields("barcode1").Text = "*" & CStr(fo10.ApptEmail.Rows(0)("Comments"))
        End If

        ' Multiplies by 1440, the number of twips in an inch, so an offset setting of 0.25 gives a
        ' margin of 360.
        NextApptReportold.Layout.MarginLeft = CDbl(My.MySettings.Default.ReceiptOffsetX * 1440)
        NextApptReportold.Layout.MarginTop = CDbl(My.MySettings.Default.ReceiptOffsetY * 1440)

        NextApptReportold.Render()
        Try
            ' An empty printer name skips printing entirely, but the report has already been
            ' rendered.
            If AppState.Notes.Length > 0 Then
                NextApptReportold.Document.PrinterSettings.PrinterName = AppState.Notes
                NextApptReportold.Document.Print()
            End If
        Catch ex As Exception
            MsgBox("Error Printing Ticket - " & ex.Message)
        End Try
        AppointmentUtilities.RestoreSavedPrinter()

    End Sub

#End Region

    Private Sub TabPage2_Click(sender As Object, e As EventArgs) Handles TabPage2.Click

    End Sub

    ''' <summary>
    ''' Records the new position and enables the parent picker only for root clients. It then
    ''' chooses the edit state. Right after an add (AddingNewRow), it passes 0 so the panel opens
    ''' for typing the new client. Otherwise it passes 1, which saves pending changes through Update
    ''' and locks the panel.
    ''' </summary>
    Private Sub OnPositionChanged(sender As Object, e As EventArgs) Handles BindingParent.PositionChanged
        _lastPosition = BindingParent.Position
        If Client_IDTextBox.Text.Trim.Length > 0 Then
            cboParent.Enabled = IsRootClient(CInt(Client_IDTextBox.Text))
        End If

        If AddingNewRow Then
            AddingNewRow = False
            ToggleEditMode(0)
        Else
            Button7.Enabled = True
            ToggleEditMode(1)
        End If

    End Sub

    Private Sub ServiceHistoryDataGridView_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles ServiceHistoryDataGridView.CellContentClick
    End Sub

    ''' <summary>
    ''' The name always goes to EmpNameTextBox. The row's Emp_ID and EmpName are written only when
    ''' the combo has a selected value.
    ''' </summary>
    Private Sub OnEmpNameSelected(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted
        EmpNameTextBox.Text = ComboBox1.Text
        If Not ComboBox1.SelectedValue Is Nothing Then
            BindingParent.Current("Emp_ID") = ComboBox1.SelectedValue
            BindingParent.Current("EmpName") = ComboBox1.Text
        End If
    End Sub

    ''' <summary>
    ''' The trimmed text at focus time is the baseline that ValidateLoyaltyNumber compares against
    ''' and restores.
    ''' </summary>
    Private Sub OnLoyaltyEnter(sender As Object, e As EventArgs) Handles LoyaltyTextBox.GotFocus
        _previousLoyaltyNo = LoyaltyTextBox.Text.Trim
    End Sub

    ''' <summary>
    ''' A non-empty value that is not exactly 5 characters is warned about but kept. A changed value
    ''' is then looked up in the loaded Client rows. If the first row with the same Loyalty belongs
    ''' to another client, the box reverts to the value it had on entry and takes the focus back.
    ''' </summary>
    Private Sub ValidateLoyaltyNumber(sender As Object, e As EventArgs) Handles LoyaltyTextBox.LostFocus
        LoyaltyTextBox.Text = LoyaltyTextBox.Text.Trim
        If LoyaltyTextBox.Text.Trim.Length > 0 And LoyaltyTextBox.Text.Trim.Length <> 5 Then
            MsgBox("The Length of the Commission Card is 5")
            LoyaltyTextBox.Focus()
        End If
        If LoyaltyTextBox.Text.Trim.Length > 0 Then
            If LoyaltyTextBox.Text.Trim <> _previousLoyaltyNo Then
                ' Single quotes are doubled so that a value such as O'1 stays a literal inside the
                ' Select filter expression.
                Dim ct() As SolvaRexDataSet.ClientRow = mCerts.Client.Select("Loyalty='" & LoyaltyTextBox.Text.Trim.Replace("'", "''") & "'")
                If ct.Length > 0 Then
                    If ct(0).Client_ID <> CDbl(Client_IDTextBox.Text) Then
                        MsgBox(ResourceStrings.GetString(179526) & LoyaltyTextBox.Text.Trim & " Is used by {" & ct(0).FullName & "} Please enter a valid Commission Card Number")
                        LoyaltyTextBox.Text = _previousLoyaltyNo
                        LoyaltyTextBox.Focus()
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub LoyaltyTextBox_TextChanged(sender As Object, e As EventArgs) Handles LoyaltyTextBox.TextChanged
    End Sub

    ''' <summary>
    ''' Resets the parent to 0 when the client is chosen as its own parent, or when the current
    ''' client is not a root client according to IsRootClient.
    ''' </summary>
    Private Sub ResetParentIfInvalid(sender As Object, e As EventArgs) Handles cboParent.SelectionChangeCommitted
        If cboParent.SelectedValue = Client_IDTextBox.Text Then
            cboParent.SelectedValue = 0
            Exit Sub
        End If
        If Not IsRootClient(CInt(Client_IDTextBox.Text)) Then
            cboParent.SelectedValue = 0
        End If
    End Sub

    Private Sub SelectFoundItem(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
#Region " Search Class"
        Dim sf As New ClientSelectForm

        If sf.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Moves the navigator to the row whose Client_ID matches the one the search dialog
            ' returned.
            BindingNavigator1.BindingSource.Position = BindingNavigator1.BindingSource.Find("Client_ID", sf._selectedClientId)

        End If
#End Region
    End Sub

    Private Sub OpenEditorWindow(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
#Region " Tickets Form"
        Dim TicketsF As TicketListForm
        ' Reuses the open BrowseAppts form when one exists, otherwise creates one. Its ticket link
        ' is cleared and its selection is set from GetFirstClientId before the reload, so the list
        ' opens on that id.
        TicketsF = CType(AppointmentUtilities.FindOpenForm("BrowseAppts"), TicketListForm)
        If TicketsF Is Nothing Then
            TicketsF = New TicketListForm
        End If
        TicketsF._ticketForm = Nothing
        TicketsF._selectedTxnId = AppointmentUtilities.GetFirstClientId()
        TicketsF.ReloadTickets()
        TicketsF.Show()
        TicketsF.BringToFront()

#End Region
    End Sub

    ''' <summary>
    ''' Phone columns are shown only when the box is checked and the NewPhone access check passes.
    ''' The result is stored in the shared AppState.IsPosted and applied to all six columns.
    ''' </summary>
    Private Sub ApplyPhoneColumnLayout(sender As Object, e As EventArgs) Handles cbShowPhone.CheckedChanged

        If cbShowPhone.Checked Then
            If Not AppointmentUtilities.CheckScreenAccess("NewPhone", Nothing) Then
                AppState.IsPosted = False
            Else
                AppState.IsPosted = True
            End If
        Else
            AppState.IsPosted = False
        End If
        DataGridView1.Columns("NewPhone").Visible = AppState.IsPosted
        DataGridView1.Columns("Phone2").Visible = AppState.IsPosted
        DataGridView1.Columns("HomePhone").Visible = AppState.IsPosted
        DataGridView1.Columns("Phone1").Visible = AppState.IsPosted
        DataGridView1.Columns("Phone3").Visible = AppState.IsPosted
        DataGridView1.Columns("WorkPhone").Visible = AppState.IsPosted
        ' Phone2 and HomePhone take NewPhone's width, while Phone3 and WorkPhone take Phone1's
        ' width, so each pair lines up.
        DataGridView1.Columns("Phone2").Width = DataGridView1.Columns("NewPhone").Width
        DataGridView1.Columns("HomePhone").Width = DataGridView1.Columns("NewPhone").Width
        DataGridView1.Columns("Phone3").Width = DataGridView1.Columns("Phone1").Width
        DataGridView1.Columns("WorkPhone").Width = DataGridView1.Columns("Phone1").Width
        ' The picker index chooses which pair sits at display positions 5 and 6, and the other two
        ' pairs move to 14–17. Index 0 puts Phone1 and NewPhone first, 1 puts WorkPhone and
        ' HomePhone, and 2 puts Phone3 and Phone2. An index of -1 leaves the order unchanged.
        Select Case cboPhone.SelectedIndex
            Case 0
                DataGridView1.Columns("NewPhone").DisplayIndex = 6
                DataGridView1.Columns("Phone2").DisplayIndex = 15
                DataGridView1.Columns("HomePhone").DisplayIndex = 17

                DataGridView1.Columns("Phone1").DisplayIndex = 5
                DataGridView1.Columns("Phone3").DisplayIndex = 14
                DataGridView1.Columns("WorkPhone").DisplayIndex = 16
            Case 1
                DataGridView1.Columns("NewPhone").DisplayIndex = 17
                DataGridView1.Columns("Phone2").DisplayIndex = 15
                DataGridView1.Columns("HomePhone").DisplayIndex = 6

                DataGridView1.Columns("Phone1").DisplayIndex = 16
                DataGridView1.Columns("Phone3").DisplayIndex = 14
                DataGridView1.Columns("WorkPhone").DisplayIndex = 5
            Case 2
                DataGridView1.Columns("NewPhone").DisplayIndex = 15
                DataGridView1.Columns("Phone2").DisplayIndex = 6
                DataGridView1.Columns("HomePhone").DisplayIndex = 17

                DataGridView1.Columns("Phone1").DisplayIndex = 14
                DataGridView1.Columns("Phone3").DisplayIndex = 5
                DataGridView1.Columns("WorkPhone").DisplayIndex = 16

        End Select

    End Sub

    Private Sub ParentAdapter_RowUpdated(sender As Object, e As OleDb.OleDbRowUpdatedEventArgs) Handles ParentAdapter.RowUpdated

    End Sub

    Private Sub OnClientRowUpdated(sender As Object, e As OleDb.OleDbRowUpdatedEventArgs) Handles ClientAdapter.RowUpdated
        ' A new client's key is read on the adapter's connection right after its insert (as ClientEditForm does), so
        ' Client_IDTextBox holds it when the save hands it on.
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            ' @@IDENTITY returns the last identity value generated on that connection, which is
            ' why the command reuses e.Command.Connection.
            e.Row("Client_ID") = CInt(New OleDb.OleDbCommand("SELECT @@IDENTITY", e.Command.Connection).ExecuteScalar())
        End If
        ' The list and the name label show the name the command stored.
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType <> StatementType.Delete Then e.Row("FullName") = Trim(e.Row("Fname").ToString & " " & e.Row("Lname").ToString)
    End Sub

    Private Sub cboReferral_MouseDown(sender As Object, e As MouseEventArgs) Handles cboReferral.MouseDown

    End Sub

    Private Sub cboReferral_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboReferral.SelectedIndexChanged

    End Sub

    Private Sub OnAddNewClick(sender As Object, e As EventArgs) Handles ToolStripButton1.Click

        ' A toolstrip click leaves the focus in the box, and Mono does not take its typed value into the row, as .NET does: it goes to the row first.
        If Me.ActiveControl IsNot Nothing Then For Each b As Binding In Me.ActiveControl.DataBindings : b.WriteValue() : Next
        ' Switches to the second tab before the checks, so the details are visible even when the
        ' add is refused.
        TabControl1.SelectedIndex = 1
        If AppState.Tier = 0 Then
            ' At tier 0, the form closes once the table holds more than 200 rows. For example, 201
            ' rows shows the reminder and closes the form, while 200 rows still allows the add.
            If mCerts.Client.Rows.Count > 200 Then
                Dim f As New ReminderForm
                f.MessageLabel.Text = "Sorry only 200 Clients allowed in NO SEARCH Mode"
                f.MessageLabel.Visible = True
                f.ShowDialog()
                Me.Close()
                Exit Sub
            End If

        End If
        If HasClientName() Then
            BindingParent.AddNew()
            ' As the navigator's Add: the new row becomes the current one (Mono's AddNew leaves the position where it was).
            BindingParent.MoveLast()
            ' The referral prompt is raised with the navigator's add button as its sender, the
            ' same as a navigator add.
            ShowReferralPrompt(BindingNavigatorAddNewItem, e)
        Else
            MsgBox("Please Fill in the first Name, Last Name and Click on AddRecord to add a new client.")
        End If
    End Sub

    ''' <summary>
    ''' The start date is set to today before the report runs for the current client. The report
    ''' call can dispose the form, so the dialog is shown only if the form is still alive.
    ''' </summary>
    Private Sub ShowStartDateDialog(sender As Object, e As EventArgs) Handles PrintHistorybtn.Click
        Dim TicketRegister As New ReportForm
        TicketRegister.StartDate.Value = Today
        TicketRegister.RunClientHistoryReport(CInt(Client_IDTextBox.Text))
        If TicketRegister.IsDisposed = False Then TicketRegister.ShowDialog()
    End Sub

    ''' <summary>
    ''' Find returns -1 when no row has that Client_ID. In that case the position is left where it
    ''' was.
    ''' </summary>
    Public Sub SelectClientById(Client_ID As Integer)
        Dim i As Integer = BindingParent.Find("Client_ID", Client_ID)
        If i >= 0 Then BindingParent.Position = i

    End Sub

    Private Sub ChangePointBalance(sender As Object, e As EventArgs) Handles Button7.Click

        ' Without CommisionCard access the click does nothing.
        If Not AppointmentUtilities.CheckScreenAccess("CommisionCard", Nothing) Then Exit Sub

        Dim PopV As New LoyaltyPointAdjustForm
        PopV.ClientId = CInt(Client_IDTextBox.Text)

        If PopV.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The balance the dialog has stored is saved with any edit still pending in the table,
            ' which Update then marks unchanged.
            AppState.Index = PopV.NewBalance
            ' The new balance passes through AppState.Index into the bound box and is written to
            ' the row before EndEdit and Update save it.
            PointBalanceTextBox.Text = AppState.Index
            ' Under Mono a value written to a bound box reaches the row only when written back.
            PointBalanceTextBox.DataBindings("Text").WriteValue()
            BindingParent.EndEdit()
            ClientAdapter.Update(mCerts)
        End If

    End Sub

    ''' <summary>
    ''' Skipped while SuppressBinding is set, so day and month lists filled by code do not trigger a
    ''' save. After SaveBirthDate runs, the flag is cleared.
    ''' </summary>
    Private Sub OnRefreshTick(sender As Object, e As EventArgs) Handles BDay.SelectedIndexChanged, bMonth.SelectedIndexChanged
        If SuppressBinding Then Exit Sub
        SaveBirthDate()
        SuppressBinding = False
    End Sub

    Private Sub OnEmptyEventD(sender As Object, e As EventArgs) Handles tbphone1.GotFocus, tbphone2.GotFocus, tbphone3.GotFocus

    End Sub

    Private Sub HandleKeyPressFilter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbphone1.KeyPress, tbphone2.KeyPress, tbphone3.KeyPress
        ' A True result from IsPhoneKeyAllowed sets Handled, which suppresses the keystroke.
        e.Handled = AppointmentUtilities.IsPhoneKeyAllowed(CStr(e.KeyChar), Me, sender)
        ' KeyPress fires before the character is inserted, so this test sees the text as it was
        ' before this key. The resource-named property is then set to 8 or 7.
        If InStr(sender.Text, "3") <> 0 Then
            CallByName(sender, ResourceStrings.GetString(179796), CallType.Let, 8)
        Else
            CallByName(sender, ResourceStrings.GetString(179796), CallType.Let, 7)
        End If
    End Sub

    ''' <summary>
    ''' After formatting the number, the handler picks the area box that matches the sender's Phone
    ''' value, defaulting to tbarea1. It then checks three column pairs in turn: AreaCode/Phone,
    ''' ConfirmArea/ConfirmPhone and Area3/Phone3. A later pair is checked only when the earlier
    ''' ones found no other client. On the first match, answering No clears the box and refocuses
    ''' it. sender is used late-bound throughout.
    ''' </summary>
    Private Sub ConfirmDuplicateClients(sender As Object, e As EventArgs) Handles tbphone1.LostFocus, tbphone2.LostFocus, tbphone3.LostFocus
        sender.Text = AppointmentUtilities.FormatPhoneNumber(sender.Text)
        CallByName(sender, ResourceStrings.GetString(179796), CallType.Let, 8)
        If sender.Text.Trim.Length > 0 Then
            Dim rw() As SolvaRexDataSet.ClientRow, s, fp As String
            s = tbarea1.Text
            If sender.Phone = ResourceStrings.GetString(165446) Then
                s = tbarea2.Text
            ElseIf sender.Phone = ResourceStrings.GetString(165484) Then
                s = tbarea3.Text
            Else

            End If

            ' Rows whose recID equals the current client are excluded. For example, area 905,
            ' phone 555-1234 and client 12 give AreaCode='905' And Phone ='555-1234' And
            ' recID<>12.
            fp = "AreaCode='" & s & "' And  Phone ='" & sender.Text.Trim & "' And recID<>" & Client_IDTextBox.Text
            rw = mCerts.Client.Select(fp)
            If rw.Length > 0 Then
                If MsgBox(ResourceStrings.GetString(179916) & rw(0).Fname.Trim & ResourceStrings.GetString(23544) & rw(0).Lname.Trim & "" & vbCrLf & vbCrLf _
                          & "Is Currently Set to this Phone Nuber. Do you want to Continue.", MsgBoxStyle.YesNo, "Use The Same Phone Number.") = MsgBoxResult.Yes Then
                Else
                    sender.Text = ""
                    sender.Focus()
                End If
            Else
                fp = "ConfirmArea='" & s & "' And  ConfirmPhone ='" & sender.Text.Trim & "' And recID<>" & Client_IDTextBox.Text
                rw = mCerts.Client.Select(fp)
                If rw.Length > 0 Then
                    If MsgBox(ResourceStrings.GetString(179916) & rw(0).Fname.Trim & ResourceStrings.GetString(23544) & rw(0).Lname.Trim & "" & vbCrLf & vbCrLf _
                              & "Is Currently Set to this Phone Nuber. Do you want to Continue.", MsgBoxStyle.YesNo, "Use The Same Phone Number.") = MsgBoxResult.Yes Then
                    Else
                        sender.Text = ""
                        sender.Focus()
                    End If
                Else

                    fp = "Area3='" & s & "' And  Phone3 ='" & sender.Text.Trim & "' And recID<>" & Client_IDTextBox.Text
                    rw = mCerts.Client.Select(fp)
                    If rw.Length > 0 Then
                        If MsgBox(ResourceStrings.GetString(179916) & rw(0).Fname.Trim & ResourceStrings.GetString(23544) & rw(0).Lname.Trim & "" & vbCrLf & vbCrLf _
                                  & "Is Currently Set to this Phone Nuber. Do you want to Continue.", MsgBoxStyle.YesNo, "Use The Same Phone Number.") = MsgBoxResult.Yes Then
                        Else
                            sender.Text = ""
                            sender.Focus()
                        End If
                    End If

                End If
            End If

        End If

    End Sub

    Private Sub HandleNumericKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbarea1.KeyPress, tbarea2.KeyPress, tbarea3.KeyPress
        ' Area-code boxes filter keys through IsSignedKeyAllowed. A True result suppresses the
        ' key, just as in the phone boxes.
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(CStr(e.KeyChar), Me, sender, True)
    End Sub

    Private Sub tbphone2_TextChanged(sender As Object, e As EventArgs) Handles tbphone2.TextChanged

    End Sub

    ''' <summary>
    ''' FocusResetValue alternates between the two states, and an argument of 0 or more forces which
    ''' state is taken. State 0 opens the panel and stores 1, so the next call saves. Any other
    ''' value saves through EndEdit and Update, then locks the panel.
    ''' </summary>
    Private Sub ToggleEditMode(Optional ByVal i As Integer = -1)

        If i >= 0 Then
            FocusResetValue = i
        End If
        If FocusResetValue = 0 Then
            FocusResetValue = 1
            EditPanel.Enabled = True
            tbFname.Focus()
            Edit_Button.Text = "Edit"

        Else
            FocusResetValue = 0
            BindingParent.EndEdit()
            Dim u As Integer = ClientAdapter.Update(mCerts)

            ' Only when Update changed at least one row does this set IsDemo (read by
            ' OpenDialogAndReload), store the client id in Warnings, refresh the client names and
            ' reload the parent list for that id. Otherwise Warnings is reset to 0.
            If u > 0 Then
                AppState.IsDemo = True
                AppState.Warnings = CInt(Client_IDTextBox.Text)
                AppointmentUtilities.RefreshClientNames(False)
                LoadParentClient(AppState.Warnings)
            Else
                AppState.Warnings = 0
            End If

            EditPanel.Enabled = False
            tb_none.Focus()
            Edit_Button.Text = "Details"

        End If
    End Sub

    Private Sub OnEditButtonClick(sender As Object, e As EventArgs) Handles Edit_Button.Click
        ' With no argument, i is -1, so the stored FocusResetValue decides and each click flips
        ' between editing and saving.
        ToggleEditMode()
    End Sub

    Private Sub OnEmptyEventF(sender As Object, e As EventArgs) Handles BindingNavigatorMoveNextItem.Click, BindingNavigatorMoveFirstItem.Click, BindingNavigatorMovePreviousItem.Click, BindingNavigatorMoveLastItem.Click, BindingNavigatorAddNewItem.Click
        ' Mono's navigator does not validate the focused box before it acts, as .NET's does: its typed value goes to the row first.
        If Me.ActiveControl IsNot Nothing Then For Each b As Binding In Me.ActiveControl.DataBindings : b.WriteValue() : Next
    End Sub

    Private Sub OnPhoneToggleClick(sender As Object, e As EventArgs) Handles cboPhone.SelectedIndexChanged
        ' Reapplies the whole column layout whenever the phone-order picker changes.
        ApplyPhoneColumnLayout(Me, New EventArgs)
    End Sub

    Private Sub ReloadClientTypes(sender As Object, e As EventArgs) Handles Button3.Click
        Dim cd As New ClientTypeForm

        cd.ShowDialog()
        ' After the type dialog closes, the table is rebuilt. A blank type with key 0 is added
        ' first so the lists keep an empty choice, and the freshly filled types are then merged
        ' in.
        mCerts.ClientType.Clear()
        mCerts.ClientType.AddClientTypeRow(0, "")
        mCerts.Merge(DatabaseHelper.FillPbDataSet(ResourceStrings.GetString(64038), ResourceStrings.GetString(64090)))

    End Sub

    Private Sub tbphone3_TextChanged(sender As Object, e As EventArgs) Handles tbphone3.TextChanged

    End Sub

    Private Sub tbNotes_TextChanged(sender As Object, e As EventArgs) Handles tbNotes.TextChanged

    End Sub

    Private Sub EditNotes(sender As Object, e As EventArgs) Handles ZoomNotes.Click
        ' Edits the notes in a larger dialog. The text is copied back only on OK. Any exception
        ' from the dialog is swallowed without a message.
        Dim b As New l.NotesEditorDialog
        b.Text = "Client Comments"
        b.NoteText = tbNotes.Text
        Try
            If b.ShowDialog() = DialogResult.OK Then
                tbNotes.Text = b.NoteText
                ' Under Mono a value written to a bound box reaches the row only when written back.
                tbNotes.DataBindings("Text").WriteValue()
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub EditPopUpMessage(sender As Object, e As EventArgs) Handles ZoomPopUp.Click
        ' Same pattern as EditNotes, applied to the pop-up message box and written back to its
        ' binding.
        Dim b As New l.NotesEditorDialog
        b.Text = "Insert PopUp Message"
        b.NoteText = PopUpMessageTextBox.Text
        Try
            If b.ShowDialog() = DialogResult.OK Then
                PopUpMessageTextBox.Text = b.NoteText
                PopUpMessageTextBox.DataBindings("Text").WriteValue()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EditHiddenNotes(sender As Object, e As EventArgs) Handles Button8.Click

        ' Same pattern, applied to HiddenNotes with the pop-up title.
        Dim b As New l.NotesEditorDialog
        b.Text = "Insert PopUp Message"
        b.NoteText = HiddenNotes.Text
        Try
            If b.ShowDialog() = DialogResult.OK Then
                HiddenNotes.Text = b.NoteText
                HiddenNotes.DataBindings("Text").WriteValue()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub OpenDialogAndReload(sender As Object, e As EventArgs) Handles Button9.Click

        ' After the merge dialog closes, the data and the client names are reloaded only if IsDemo
        ' was set. The flag is cleared first so the next close does not reload again.
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New ClientMergeForm
        f.ShowDialog()
        If AppState.IsDemo Then
            AppState.IsDemo = False
            ReloadData(True)
            AppointmentUtilities.RefreshClientNames(False)
        End If
    End Sub

    Private Sub OpenTransactionHistory(sender As Object, e As EventArgs) Handles btnZoom.Click

        Dim x As New ServiceHistoryDialog
        ' The dialog gets the client id and a merged copy of the loaded Transactions table to work
        ' from.
        x.SelectedClientId = CInt(Client_IDTextBox.Text)
        x.mCerts.Merge(mCerts.Transactions)
        x.ShowDialog()

    End Sub
End Class
End Namespace
