' Lists tickets held in the Tokens table of the SolvaRex data set and hands a selected row to a
' CheckoutForm, client form, appointment dialog or report. ReloadTickets fills Tokens through
' TxnAdapter, but Load only reads it, so a caller must fill it before the form is shown.
' AppState.IsQueued switches both the layout and the query source: Tkn on one side, TicketForm and
' ApptForm on the other. In queued mode, voiding also deletes ApptForm rows and clears PayMeta for
' the ticket's day. The public fields are set before showing and read back afterward, and
' _selectedTxnId decides whether one ticket or today's list is loaded.
Imports PointOfSale2
Imports Utilities
Imports Session
Imports DataAccess
Imports InputPrompts
Imports SingleDeletionDialogs
Imports ClientManagement
Imports App.Scheduling
Imports ServicePriceReports
Imports Reports
Imports Dialogs4
Imports SolvaRex

Namespace TicketManagement
Public Class TicketListForm
    ''' <summary>
    ''' Set from the current row's TicketNbr by btnok_Click and Button2_Click, and reset to 0 by
    ''' btnCancel_Click.
    ''' </summary>
    Public _selectedApptId As Integer = 0
    ''' <summary>
    ''' When it is above 0 and differs from GetFirstClientId(), ReloadTickets loads only that
    ''' ticket; otherwise it loads today's list. Load also passes it to HasPendingRecords and uses
    ''' it as the checkout ClientId.
    ''' </summary>
    Public _selectedTxnId As Integer = 0
    ''' <summary>
    ''' Only Button2_Click sets this, to True; nothing in this form sets it back to False.
    ''' </summary>
    Public _isCheckout As Boolean = False
    Public _isFlagged As Boolean = False
    ''' <summary>
    ''' A caller may assign this before Load, which then reuses it; every button handler replaces it
    ''' with a new CheckoutForm.
    ''' </summary>
    Public _ticketForm As CheckoutForm

    Private Sub TicketListForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Creates a checkout form only when the caller did not supply one, so a preconfigured
        ' instance keeps its settings.
        If _ticketForm Is Nothing Then
            _ticketForm = New CheckoutForm
        End If
        _ticketForm.ParentForm = Me
        ' With pending records the list stays open (the empty branch). Otherwise the form closes
        ' itself and opens checkout directly; the layout code below still runs during this Load.
        If AppointmentUtilities.HasPendingRecords(_selectedTxnId) Then
        Else
            Me.Close()
            _ticketForm.ClientId = _selectedTxnId
            _ticketForm.ClientSearchEnabled = True
            _ticketForm.Show()
            _ticketForm.BringToFront()
        End If
        ' Queued layout puts the grid at top 61 with height 425, giving a bottom edge of 486, the
        ' same as the other layout's 37 + 449.
        If AppState.IsQueued Then
            Me.TknDataGridView.Top = 61
            Me.TknDataGridView.Height = 425
            ' Columns("WebStat") returns Nothing when the grid has no such column, so the check
            ' avoids a null reference.
            If Not TknDataGridView.Columns("WebStat") Is Nothing Then
                TknDataGridView.Columns("WebStat").Visible = True
            End If
            If Not AppState.SysFlag11 Then
                ' Looks only at rows already loaded. When there are none and SysFlag11 is off, it
                ' shows the message and then deletes TicketForm and TreatmentForm rows with a
                ' negative TicketNbr.
                If SolvaRex.Tokens.Rows.Count = 0 Then
                    Dim MessageForm As New TextInputDialog
                    MessageForm.Label1.Text = "No Appointments Made Today!"
                    MessageForm.ShowDialog()
                    DatabaseHelper.TryExecuteCommand("DELETE FROM TicketForm WHERE TicketNbr < 0")
                    DatabaseHelper.TryExecuteCommand("DELETE FROM TreatmentForm WHERE TicketNbr < 0")
                End If
            End If
        Else
            ' Without a queue, the Delete button takes over the print button's position and size,
            ' and the queue-only buttons are hidden.
            TknDataGridView.Top = 37
            TknDataGridView.Height = 449
            EditAppt.Visible = False
            BtnDelete.Left = btnPrtWorkTk.Left
            BtnDelete.Top = btnPrtWorkTk.Top
            BtnDelete.Size = btnPrtWorkTk.Size
            btnPrtWorkTk.Visible = False
            btnStats.Visible = False
            btnSync.Visible = False
            BtnAppt.Visible = False
        End If
    End Sub

    Public Sub UpdateTotal()
        ' The "##0" format prints the count with at least one digit and no grouping, so 0 shows as
        ' "0" and 1234 as "1234".
        lblTicketTotal.Text = "Ticket-Total: " & Format(SolvaRex.Tokens.Rows.Count, "##0")
    End Sub

    ''' <summary>
    ''' Deletes only the files directly in the resolved directory and leaves subfolders alone. A
    ''' file that cannot be deleted throws and stops the loop.
    ''' </summary>
    Private Sub ClearDirectory(pDir As String)
        Dim dir As IO.DirectoryInfo = New IO.DirectoryInfo(AppointmentUtilities.GetDirectoryPath(pDir))
        For Each fi As IO.FileInfo In dir.GetFiles("*.*")
            fi.Delete()
        Next
    End Sub

    Public Sub ReloadTickets()
        ' Empties every table first, so Fill below does not add to rows from an earlier load.
        SolvaRex.Clear()

        If AppState.IsQueued Then
            Try
                ' Import errors are shown but do not stop the reload.
                AppointmentUtilities.ImportConfigFile()
            Catch ex As Exception
                MsgBox("Fill Tkn: " & ex.Message)
            End Try
        Else
        End If
        ' VB's And does not short-circuit, so GetFirstClientId() is called even when
        ' _selectedTxnId is 0.
        If _selectedTxnId > 0 And _selectedTxnId <> AppointmentUtilities.GetFirstClientId() Then
            Me.TxnAdapter.SelectCommand.CommandText = "SELECT * FROM Tkn WHERE TxnID = " & _selectedTxnId & " AND TxnType <> 'Void'"
        Else
            TxnAdapter.SelectCommand.CommandText = "SELECT * FROM Tkn WHERE TxnType <> 'Void' AND Apptdate >= Date() AND Apptdate <= Date()"
        End If
        ' In queued mode this replaces the query text set just above, with the same single-ticket
        ' rule. The list query keeps ApptDate within [today, today + 1).
        If AppState.IsQueued Then
            Try
                If _selectedTxnId > 0 And _selectedTxnId <> AppointmentUtilities.GetFirstClientId() Then
                    Me.TxnAdapter.SelectCommand.CommandText = "SELECT * FROM TicketForm WHERE TicketNbr = " & _selectedTxnId & " AND TxnType <> 'Void'"
                Else
                    TxnAdapter.SelectCommand.CommandText = "SELECT TicketForm.* FROM TicketForm INNER JOIN ApptForm ON TicketForm.TicketNbr = ApptForm.TicketNbr WHERE ApptForm.ApptDate >= Date() AND ApptForm.ApptDate < Date() + 1"
                End If
            Catch ex As Exception
                MsgBox("Fill TicketForm: " & ex.Message)
            End Try
        End If
        TxnAdapter.Fill(SolvaRex, "Tokens")
        Dim uptickets As SolvaRexDataSet
        If AppState.IsQueued Then
            Try
                ' Each row gets a fresh data set holding ApptForm rows looked up by the row's
                ' PaymentType value and ordered by Start. The earliest Start becomes TxnDate, and
                ' rows with no appointment keep theirs. An exception ends the loop for the
                ' remaining rows.
                For Each t As SolvaRexDataSet.TokensRow In SolvaRex.Tokens.Rows
                    uptickets = New SolvaRexDataSet
                    uptickets.Merge(DatabaseHelper.FillPbDataSet("SELECT * FROM ApptForm WHERE TicketNbr = " & t.PaymentType & " ORDER BY Start", ""))
                    If uptickets.Appt.Rows.Count > 0 Then
                        t.TxnDate = CDate(uptickets.Appt.Rows(0).Item("Start"))
                    End If
                Next
            Catch t As Exception
                MsgBox("Appt Form merge: " & t.Message)
            End Try
            Try
                ' Sorting by TxnDate orders the list by first appointment time; a sort failure is
                ' ignored.
                TknBindingSource.Sort = "TxnDate"
            Catch t As Exception
            End Try
        End If
        Try
            UpdateTotal()
        Catch t As Exception
            MsgBox("Total Up Tickets: " & t.Message)
        End Try
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        ' Does nothing without a current row. A null TicketNbr is replaced by GetFirstClientId()
        ' and written back into the row before use.
        If TknBindingSource.Current Is Nothing Then
        Else
            _ticketForm = New CheckoutForm
            If TknBindingSource.Current("TicketNbr") Is DBNull.Value Then
                TknBindingSource.Current("TicketNbr") = AppointmentUtilities.GetFirstClientId()
            End If
            _selectedApptId = TknBindingSource.Current("TicketNbr")
            _selectedTxnId = TknBindingSource.Current("TicketNbr")
            _ticketForm.ClientId = _selectedTxnId
            _ticketForm.ClientSearchEnabled = True
            _ticketForm.ParentForm = Me
            ' Show is non-modal, so the list stays open behind checkout.
            _ticketForm.Show()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Opens checkout for GetFirstClientId(), clears _selectedApptId and leaves _selectedTxnId
        ' unchanged.
        _ticketForm = New CheckoutForm
        _selectedApptId = 0
        _ticketForm.ClientId = AppointmentUtilities.GetFirstClientId()
        _ticketForm.ClientSearchEnabled = True
        _ticketForm.ParentForm = Me
        _ticketForm.Show()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        If Not TknBindingSource.Current Is Nothing Then
            Dim VoidForm As New DeleteOneDialog
            ' _deleteSeriesChosen chooses between voiding the whole ticket, logged by TxnID2, and
            ' voiding only this time, logged by TicketNbr.
            If VoidForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                If VoidForm._deleteSeriesChosen Then ' Void the ticket
                    If MsgBox("Void this Ticket?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        For Each Row As SolvaRexDataSet.TokensRow In SolvaRex.Tokens.Rows
                            ' Compares row references, so only the row behind the grid's current
                            ' item is processed.
                            If Not Row Is CType(TknBindingSource.Current, System.Data.DataRowView).Row Then Continue For
                            If AppState.IsQueued Then
                                Dim Day As String = AppointmentUtilities.GetDailyValue(Row.TxnDate)
                                If Day.Length > 0 Then
                                    ' Deletes every ApptForm row with that ApptDate, not only this
                                    ' ticket's. An empty day string skips both statements.
                                    DatabaseHelper.TryExecuteCommand("DELETE FROM ApptForm WHERE ApptDate = #" & Day & "#")
                                    DatabaseHelper.TryExecuteCommand("UPDATE PayMeta SET WebStat = Null WHERE DayStamp = #" & Day & "#")
                                End If
                            End If
                            AppointmentUtilities.LogTransactionMessages(Row.TxnID2)
                        Next
                    End If
                Else ' Void just the Appt
                    If MsgBox("Void just this time?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim Day As String = ""
                        If AppState.IsQueued Then
                            Day = AppointmentUtilities.GetDailyValue(CDate(TknBindingSource.Current("TxnDate")))
                            If Day.Length > 0 Then
                                DatabaseHelper.TryExecuteCommand("DELETE FROM ApptForm WHERE ApptDate = #" & Day & "#")
                                DatabaseHelper.TryExecuteCommand("UPDATE PayMeta SET WebStat = Null WHERE DayStamp = #" & Day & "#")
                            End If
                        End If
                        AppointmentUtilities.LogTransactionMessages(CInt(TknBindingSource.Current("TicketNbr")))
                    End If
                End If
                ' Reloads after either choice; if nothing is left, the form closes.
                ReloadTickets()
                If SolvaRex.Tokens.Rows.Count = 0 Then
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not TknBindingSource.Current Is Nothing Then
            If Not AppointmentUtilities.CheckScreenAccess("AccessCheckout", Nothing) Then
                Exit Sub
            End If
            If TknBindingSource.Current Is Nothing Then
            Else
                _ticketForm = New CheckoutForm
                If TknBindingSource.Current("TicketNbr") Is DBNull.Value Then
                    TknBindingSource.Current("TicketNbr") = AppointmentUtilities.GetFirstClientId()
                End If
                _selectedApptId = TknBindingSource.Current("TicketNbr")
                _selectedTxnId = TknBindingSource.Current("TicketNbr")
                _isCheckout = True
                _ticketForm.SkipReprintPrompt = True
                _ticketForm.ParentForm = Me
                _ticketForm.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Without BookEditPriv the list itself closes; otherwise price-level stats for today open
    ''' modally.
    ''' </summary>
    Private Sub btnStats_Click(sender As System.Object, e As System.EventArgs) Handles btnStats.Click
        If Not AppointmentUtilities.CheckScreenAccess("BookEditPriv", Nothing) Then
            Me.Close()
        Else
            Dim StatsForm As New ServicePriceLevelForm
            StatsForm.SelectedDate = Today
            StatsForm.ShowDialog()
        End If
    End Sub

    Private Sub TknDataGridView_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles TknDataGridView.CellContentClick

    End Sub

    Private Sub TknDataGridView_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles TknDataGridView.CellContentDoubleClick

    End Sub

    ''' <summary>
    ''' Blocks a second double-click from re-entering btnok_Click while one is still being handled.
    ''' </summary>
    Dim InSortFlg As Boolean = False
    Private Sub TknDataGridView_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TknDataGridView.CellDoubleClick
        If InSortFlg Then Exit Sub
        ' RowIndex -1 is the header row, so header double-clicks do not open checkout.
        If e.RowIndex >= 0 Then
            InSortFlg = True
            btnok_Click(TknDataGridView, New System.EventArgs)
            InSortFlg = False
        End If
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        If TknBindingSource.Current Is Nothing Then
        Else
            Dim ET As New ClientForm
            ' Clears the global demo flag before opening the client form for the row's TicketNbr.
            AppState.IsDemo = False
            ET.SavedClientId = TknBindingSource.Current("TicketNbr")
            ET.ShowDialog()
        End If
    End Sub

    Private Sub EditAppt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditAppt.Click
        If TknBindingSource.Current Is Nothing Then
        Else
            Dim ApptDialog As New AppointmentDialog
            Dim ApptKey As String = TknBindingSource.Current("") & ""
            ' An empty key shows a message and stops before any database access.
            If ApptKey.Length = 0 Then
                MsgBox("")
                Exit Sub
            End If
            ' Loads the ticket's appointments into the dialog's own Appt table, ordered by Start.
            ApptDialog.SolvaRex.Appt.Merge(DatabaseHelper.FillPbDataSet("SELECT * FROM ApptForm WHERE TicketNbr = " & ApptKey & " ORDER BY Start", "").Appt)
            ApptDialog.client.Text = TknBindingSource.Current("")
            ApptDialog.department.Text = TknBindingSource.Current("")
            ApptDialog.EmployeeId = TknBindingSource.Current("")
            If ApptDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                DatabaseHelper.TryExecuteCommand("" & ApptDialog.ScheduleText & "" & ApptDialog.Notes & "" & CStr(ApptDialog.EmployeeId) & "" & ApptKey & "")
                DatabaseHelper.TryExecuteCommand("" & CStr(ApptDialog.EmployeeId) & "" & CStr(TknBindingSource.Current("")))
                ' CDate throws if ScheduleText is not a valid date. The row is updated in memory
                ' only, and ResetCurrentItem makes the grid show the change without a reload.
                TknBindingSource.Current("TxnDate") = CDate(ApptDialog.ScheduleText)
                TknBindingSource.Current("") = AppointmentUtilities.GetEmployeeName2(ApptDialog.EmployeeId)
                TknBindingSource.Current("") = AppointmentUtilities.GetEmployeeName(ApptDialog.EmployeeId)
                TknBindingSource.ResetCurrentItem()
                TknDataGridView.Refresh()
            End If
        End If
    End Sub

    Private Sub btnSync_Click(sender As System.Object, e As System.EventArgs) Handles btnSync.Click
        Dim PromptForm As New TextInputDialog
        PromptForm.Label1.Text = ""
        PromptForm.Cancel_Button.Visible = True
        PromptForm.Cancel_Button.TabIndex = 0
        ' Cancel does nothing. OK voids the day data of every loaded row, unlike BtnDelete, which
        ' handles only the current row.
        If PromptForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            For Each Row As SolvaRexDataSet.TokensRow In SolvaRex.Tokens.Rows
                If AppState.IsQueued Then
                    Dim Day As String = AppointmentUtilities.GetDailyValue(Row.TxnDate)
                    If Day.Length > 0 Then
                        DatabaseHelper.TryExecuteCommand("DELETE FROM ApptForm WHERE ApptDate = #" & Day & "#")
                        DatabaseHelper.TryExecuteCommand("UPDATE PayMeta SET WebStat = Null WHERE DayStamp = #" & Day & "#")
                    Else
                    End If
                End If
                AppointmentUtilities.LogTransactionMessages(Row.TxnID2)
            Next
            Dim BookingUrl As String = ""
            If IO.File.Exists(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "") Then
                BookingUrl = IO.File.ReadAllText(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "")
            End If
            ' A non-blank AppState.Email overrides the text read from the file beside the
            ' executable.
            If AppState.Email.Trim().Length > 0 Then
                BookingUrl = AppState.Email
            End If
            Try
                If AppState.HasLegacyMode Then
                    Dim Img As New ImageDialog
                    Img.ShowDialog()
                    Img.Close()
                End If
                If BookingUrl.Trim().Length > 0 Then
                    ' Process.Start hands the value to the operating system shell to open. A
                    ' failure here or in the image dialog shows a message, and the form then
                    ' closes anyway.
                    Process.Start(BookingUrl)
                End If
            Catch ex As Exception
                MsgBox("Sync: " & ex.Message)
            End Try
            Me.Close()
        Else
        End If
    End Sub

    Private Sub BtnAppt_Click(sender As System.Object, e As System.EventArgs) Handles BtnAppt.Click
        Dim BookingUrl As String = ""
        If IO.File.Exists(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "") Then
            ' ReadAllLines returns an empty array for an empty file, so only the first line is
            ' used, and only when one exists.
            Dim Lines() As String = IO.File.ReadAllLines(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "")
            If Lines.Length > 0 Then
                BookingUrl = Lines(0)
            End If
        End If
        If AppState.Email.Trim().Length > 0 Then
            BookingUrl = AppState.Email
        End If
        If BookingUrl.Trim().Length > 0 Then
            Process.Start(BookingUrl)
        End If
    End Sub

    Private Sub btnPrtWorkTk_Click(sender As System.Object, e As System.EventArgs) Handles btnPrtWorkTk.Click
        ' Without BookEditPriv the list closes, the same as in btnStats_Click.
        If Not AppointmentUtilities.CheckScreenAccess("BookEditPriv", Nothing) Then
            Me.Close()
        ElseIf TknBindingSource.Current IsNot Nothing Then
            Dim ApptKey As String = TknBindingSource.Current("") & ""
            If ApptKey.Length = 0 Then
                MsgBox("")
            Else
                Dim WorkTicket As New ReportForm
                WorkTicket.StartDate.Value = CDate(TknBindingSource.Current("TxnDate"))
                WorkTicket.RunClientHistoryReport(CInt(TknBindingSource.Current("TicketNbr")))
                ' Showing a disposed form throws, so the dialog opens only if the report run left
                ' the form undisposed.
                If Not WorkTicket.IsDisposed Then
                    WorkTicket.ShowDialog()
                End If
            End If
        End If
    End Sub
End Class
End Namespace
