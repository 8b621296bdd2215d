' Sends a bulk text message to the checked client rows of the bound Client table, and lets the
' user tick rows by button, by row range, or one by one. The send handler first checks the monthly
' quota and asks for a name and notes. It then walks every row, logging each send and each
' failure, records the counts in smsReport and mails the log. The grid's first column is
' renumbered on load and after each sort. Saved message templates are loaded into SmsBlastMsgt on
' load through an adapter held in a field; the toolbar save writes them back through that same
' adapter.
Namespace ClientSms
Public Class SmsBlastForm

    ''' <summary>
    ''' Read only for TabControl1's selected index while sending, so it must be set before Button22
    ''' is clicked.
    ''' </summary>
    Public _mainForm As SmsBlast.SmsBlastForm
    Public _clientDataSet As New Global.SolvaRex.SolvaRexDataSet
    ''' <summary>
    ''' Built and filled in the Load handler and reused by the save handler, so it holds the
    ''' commands that Update needs.
    ''' </summary>
    Dim SmsBlastMsgtTableAdapter As System.Data.OleDb.OleDbDataAdapter
    Dim selectedRows As Integer = 0

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Dim dr As Global.SolvaRex.SolvaRexDataSet.ClientRow
        ' Deleted rows are skipped because reading or writing a field of a deleted row throws.
        For Each dr In SolvaRex.Client.Rows
            If dr.RowState <> DataRowState.Deleted Then dr.checked = False
        Next
        formatForm()
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        Dim dr As Global.SolvaRex.SolvaRexDataSet.ClientRow
        For Each dr In SolvaRex.Client.Rows
            If dr.RowState <> DataRowState.Deleted Then dr.checked = True
        Next
        formatForm()
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The report form gets its own merged copy of the Client table, with ReportType 1, and is
        ' shown modally.
        Dim AddEditCampaign As New ClientReports2.ReportPreviewForm
        AddEditCampaign.ReportType = 1
        AddEditCampaign.ClientData.Merge(Me.SolvaRex.Client)
        AddEditCampaign.Text = "Create And Send a Text Marketing Campaign[beta]"
        AddEditCampaign.ShowDialog()
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click

        Dim JanCalendar As New FileListing.FileListForm
        JanCalendar.ShowDialog()

    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ' Returns before the wait cursor is set, so a refused access needs no cursor reset.
        If Not Utilities.AppointmentUtilities.CheckScreenAccess("This campaign will use ", Nothing) Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        Dim currentSend As Integer = Utilities.AppointmentUtilities.GetMonthlyVisits()
        ' Session.AppState.Rows is used here as the monthly send limit, and GetMonthlyVisits as
        ' the count already used.
        If currentSend >= Session.AppState.Rows Then
            MsgBox("You have reached your limit for this month. Please call US at 555-0100 and request a new badge to allow you to send additional text messages throughout the month.")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim SMSRows() As Global.SolvaRex.SolvaRexDataSet.ClientRow
        ' An empty filter returns every current row, checked or not, so this check counts the
        ' whole table and not only the rows that will be sent.
        SMSRows = SolvaRex.Client.Select("")
        If currentSend + SMSRows.Length > Session.AppState.Rows Then
            MsgBox("You just got close to your limit. You can only send: " & Session.AppState.Rows - (currentSend + SMSRows.Length))
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Merges the Client_ID = 0 query result into the Client table before the loop, so any such
        ' row is walked like the others.
        SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet("SELECT Sms_savedtext, EmpName, Client_ID, Firstin, Lastin, FullName, FirstName, Mobile1, Mobile2, UMobile, Email, Notes, Status, OptInID, optout from  Client c where Client_ID = 0", "Client"))

        Dim CalName As String
        Dim CalAuthor As String
        Dim selectedFilter As New Acceptance.AgreementForm

        If selectedFilter.ShowDialog() = Windows.Forms.DialogResult.OK Then
            CalName = selectedFilter.TextBox1.Text
            CalAuthor = selectedFilter.TextBoxNotes.Text
        Else
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Requires at least one EmailSettings row; Rows(0) throws on an empty table.
        Session.AppState.RowSet = CType(SolvaRex.EmailSettings.Rows(0), Global.SolvaRex.SolvaRexDataSet.EmailSettingsRow)

        Dim emailSetting As New AppointmentMail.AppointmentMailer

        Dim smssend As New App.Messaging.SmsNotifier
        Dim smsGoodNumbersNames As String = ""

        Dim c As Integer = 0
        Dim x1 As Integer = 0
        Dim SkanNamn As String = ""
        Dim MItxt() As String = {""}

        ' Maximum counts deleted rows too, and Value is raised once per row before the deleted
        ' check, so Value ends exactly at Maximum.
        ProgressBar1.Maximum = SolvaRex.Client.Rows.Count
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True

        ' The file name is the executable's directory plus today's date, so a second run on the
        ' same day reuses the same name.
        Dim SMSLog As New Logging.TextLogWriter(Utilities.AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & Format(Now, "MM-dd-yyyy") & "-text-marketing.txt", False)

        Dim funcSMS As New Logging.TextLogWriter(Utilities.AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "\SMS-MMS-key-old.txt", False)
        SMSLog.WriteLine("Text Message Marketing Logs - press 'ok' to continue", True)
        SMSLog.WriteLine("", False)
        SMSLog.WriteLine("Message will read: " & Me.SMSMsgTextBox.Text, False)
        SMSLog.WriteLine("", False)
        SMSLog.WriteLine("Calendar will be : " & CalName, False)
        SMSLog.WriteLine("", False)
        SMSLog.WriteLine("Calendar's notes will be: " & CalAuthor, False)
        SMSLog.WriteLine("", False)

        Dim ListData() As Global.SolvaRex.SolvaRexDataSet.ClientRow
        ListData = SolvaRex.Client.Select("")
        SMSLog.WriteLine(ListData.Length & " Clients Were Found Earlier That Meet Your Criteria For Text Message Marketing.", False)
        SMSLog.WriteLine("", False)

        funcSMS.WriteLine("", True)

        Dim dr As Global.SolvaRex.SolvaRexDataSet.ClientRow
        For Each dr In SolvaRex.Client.Rows
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            If dr.RowState <> DataRowState.Deleted Then

                ' Opted-out rows are unchecked before the checked test, so they are never sent and
                ' stay unchecked in the grid afterwards.
                If dr.IsOptedOut() Then

                    dr.checked = False

                End If

                If dr.checked Then
                    ' Only a reply equal to "failed", in any letter case, counts as a failure.
                    ' Every other return value is counted in c as sent.
                    If smssend.SendAppointmentSms(dr, Utilities.AppointmentUtilities.GetClientPhoneDigits(dr.Client_ID), Me.SMSMsgTextBox.Text).ToLower <> "failed" Then

                        ' On the first tab each success line also carries the client's last visit
                        ' date; on other tabs it holds only the name and digits.
                        If _mainForm.TabControl1.SelectedIndex = 0 Then
                            SMSLog.WriteLine(dr.FullName & "," & Utilities.AppointmentUtilities.GetClientPhoneDigits(dr.Client_ID) & "," & Format(dr.Lastin, "MM-dd-yyyy"), False)
                        Else
                            SMSLog.WriteLine(dr.FullName & "," & Utilities.AppointmentUtilities.GetClientPhoneDigits(dr.Client_ID), False)
                        End If
                        c += 1

                    Else
                        x1 = x1 + 1
                        ' Only the first failure gets the tab-dependent form. For example,
                        ' failures for Ann and then Bob on tab 0 give "Ann,<digits>,<date>,
                        ' Bob,<digits>".
                        If SkanNamn.Length = 0 Then
                            If _mainForm.TabControl1.SelectedIndex = 0 Then
                                SkanNamn = dr.FullName & "," & Utilities.AppointmentUtilities.GetClientPhoneDigits(dr.Client_ID) & "," & Format(dr.Lastin, "MM-dd-yyyy")
                            Else
                                SkanNamn = dr.FullName & "," & Utilities.AppointmentUtilities.GetClientPhoneDigits(dr.Client_ID)
                            End If

                        Else
                            SkanNamn = SkanNamn & ", " & dr.FullName & "," & Utilities.AppointmentUtilities.GetClientPhoneDigits(dr.Client_ID)
                        End If
                        ' Each failure goes to both files, tagged with SecondaryPath, while
                        ' successes go only to SMSLog.
                        funcSMS.WriteLine(dr.FullName & "," & Utilities.AppointmentUtilities.GetClientPhoneDigits(dr.Client_ID) & "," & Session.AppState.SecondaryPath, False)
                        SMSLog.WriteLine(dr.FullName & "," & Utilities.AppointmentUtilities.GetClientPhoneDigits(dr.Client_ID) & "," & Session.AppState.SecondaryPath, False)

                    End If

                End If

            End If

        Next

        ' The summary line is appended after the loop, so the counts c and x1 are final here.
        SMSLog.WriteLine(c & " Text Messages are sent from DradaVel's website, while " & " and " & x1 & " Text Messages are sent from Merchantware's website." & SkanNamn, False)

        ' Both writers are closed before the log is mailed and before either file is opened in
        ' another process.
        funcSMS.Close()

        SMSLog.Close()

        Dim ReportTextBrowser2 As New AppointmentMail.AppointmentMailer

        ' The date-stamped name built from Session.AppState.State is passed as both of the two
        ' text arguments.
        ReportTextBrowser2.SendViaFixedServer(SMSLog.FilePath(), Session.AppState.State & "_SM3_" & Format(Now, "MM-dd-yyyy"), Session.AppState.State & "_SM3_" & Format(Now, "MM-dd-yyyy"), "")


        ' Single quotes are removed from the message so they cannot end the SQL literal; the date
        ' goes in as MM-dd-yyyy text, and both counts are quoted.
        Dim Insert2 As String = "Insert into [smsReport] ([SmsRptDateTime], [SmsRptGoodSms], [SmsRptbadSms], [SmsRptMsg]) " & _
      "VALUES ('" & Format(Now, "MM-dd-yyyy") & "','" & c & "','" & x1 & "','" & SMSMsgTextBox.Text.Replace("'", "") & "')"

        DataAccess.DatabaseHelper.TryExecuteCommand(Insert2)

        ' No dialog appears when no row was attempted, for example when nothing was checked.
        If c + x1 > 0 Then

            If x1 > 0 Then


                MsgBox(c & " Text Messages are sent from DradaVel's website, while " & " and " & x1 & " Text Messages are sent from Merchantware's website." & SkanNamn)

                If MsgBox("Do you want to open the successful Text Marketing Message Log (note: notepad will open to see the text message log) " _
                              , MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Try
                        ' The file opened is the one funcSMS wrote, which holds only the failed
                        ' rows. Any failure to start a viewer is swallowed so the handler still
                        ' finishes.
                        System.Diagnostics.Process.Start(funcSMS.FilePath())
                    Catch ex As Exception

                    End Try
                End If

            Else
                MsgBox(c & vbTab & "Text Messages were sent.")


            End If

        End If


        Try
            ' The main log is opened whether or not anything was sent.
            System.Diagnostics.Process.Start(SMSLog.FilePath())

        Catch ex As Exception
        End Try

        ' The quota is read again after sending, so the shown balance includes this run.
        lblTextBalance.Text = "ready to send                            " & Session.AppState.Rows - Utilities.AppointmentUtilities.GetMonthlyVisits()

        ProgressBar1.Visible = False
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sorting moves the rows, so column 0 is renumbered from 1 in the new display order.
    ''' </summary>
    Private Sub ClientDataGridView2_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClientDataGridView2.Sorted
        Dim rowNumber As Integer = 1
        For Each row As DataGridViewRow In ClientDataGridView2.Rows
            row.Cells(0).Value = rowNumber
            rowNumber += 1
        Next
    End Sub

    Private Sub SmsBlastForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rowNumber As Integer = 1
        For Each row As DataGridViewRow In ClientDataGridView2.Rows
            row.Cells(0).Value = rowNumber
            rowNumber += 1
        Next

        lblTextBalance.Text = "Text messages left this month: " & Session.AppState.Rows - Utilities.AppointmentUtilities.GetMonthlyVisits()
        ' All commands are generated from this SELECT and kept in the field for the save button's
        ' Update.
        SmsBlastMsgtTableAdapter = DataAccess.DatabaseHelper.CreateAdapterWithAllCommands("SELECT *  FROM SmsBlastMsgt")
        SmsBlastMsgtTableAdapter.Fill(Me.SolvaRex.SmsBlastMsgt)

    End Sub

    Private Sub tbStart_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbStart.KeyPress
        ' Setting Handled to True drops the key, so the helper's result decides which keys reach
        ' the box.
        e.Handled = Utilities.AppointmentUtilities.IsNumericKeyAllowed(e.KeyChar, Me, sender)
    End Sub

    Private Sub tbEnd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbEnd.KeyPress
        e.Handled = Utilities.AppointmentUtilities.IsNumericKeyAllowed(e.KeyChar, Me, sender)
    End Sub

    Private Sub formatForm()
        Me.Focus()
        ' Focusing the grid moves the focus off an edited checkbox cell, so its value is committed
        ' before the label is built.
        Me.ClientDataGridView2.Focus()

        Dim SMSRows() As Global.SolvaRex.SolvaRexDataSet.ClientRow
        SMSRows = SolvaRex.Client.Select("")
        Me.lblSelected.Text = "# of Rows Selected: " & CStr(SMSRows.Length) + Me.selectedRows
        ' The pending selectedRows count is added into the label once and then cleared, so it is
        ' not counted again on the next call.
        selectedRows = 0
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim rowCountA As Integer = 0
        ' The text is converted implicitly, so an empty or non-numeric value throws here.
        Dim rowStart As Integer = Me.tbStart.Text

        Dim rowEnd As Integer = Me.tbEnd.Text
        Dim dgvrow As DataGridViewRow

        For Each dgvrow In Me.ClientDataGridView2.Rows

            rowCountA = rowCountA + 1
            ' The range is 1-based, inclusive and follows display order. For example, start 3 and
            ' end 5 tick the third, fourth and fifth rows; start greater than end ticks nothing,
            ' and no row is ever unticked.
            If rowCountA >= rowStart And rowCountA <= rowEnd Then dgvrow.Cells("CheckedDataGridViewCheckBoxColumn").Value = True

        Next
        formatForm()
    End Sub

    Private Sub ClientBindingSource_CurrentItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClientBindingSource.CurrentItemChanged
        formatForm()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' A toolstrip click leaves the focus in the box, and Mono does not take its typed value into the row, as .NET does: it goes to the row first.
        If Me.ActiveControl IsNot Nothing Then For Each b As Binding In Me.ActiveControl.DataBindings : b.WriteValue() : Next
        ' Focused values are written first, then the pending edit is ended, and only then does
        ' Update send the inserted, changed and deleted rows to the database.
        Me.SmsBlastMsgtBindingSource.EndEdit()
        Me.SmsBlastMsgtTableAdapter.Update(Me.SolvaRex.SmsBlastMsgt)
    End Sub


    Private Sub BindingNavigatorItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click, BindingNavigatorDeleteItem.Click
        ' Mono's navigator does not validate the focused box before it acts, as .NET's does: its typed value goes to the row first.
        If Me.ActiveControl IsNot Nothing Then For Each b As Binding In Me.ActiveControl.DataBindings : b.WriteValue() : Next
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        ' This handler also handles AddNewItem, alongside BindingNavigatorItem_Click, and puts the
        ' cursor in the message box for the new row.
        SMSTextBox.Focus()
    End Sub



    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click

        ' The caret position is saved first because assigning Text resets the selection.
        Dim pos As Integer = SMSMsgTextBox.SelectionStart

        SMSMsgTextBox.Text = Me.SMSMsgTextBox.Text.Insert(pos, Me.ComboBox1.Text)
        SMSMsgTextBox.Focus()
        SMSMsgTextBox.DeselectAll()
        ' Puts the caret right after the inserted text. For example, "Hi !" with the caret at 3
        ' and "Ann" chosen becomes "Hi Ann!" with the caret at 6.
        SMSMsgTextBox.Select(pos + Me.ComboBox1.Text.Length, 0)
    End Sub


End Class
End Namespace
