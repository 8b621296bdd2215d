' Loads the single settings row of the SysVals table into shared AppState fields, then drives the
' main form's menu and button handlers from those fields. LoadSystemValues runs at load and again
' after the settings dialog closes, when ManageCompanyInfoToolStripMenuItem_Click refills the
' table and reapplies the flags to the appointment window, calendar hours and menu visibility.
' Most handlers open a report, editor or dialog form, several of them gated by AppState.Tier. Two
' timers share state with these handlers: Timer1 opens the reminder window once per IsBusy reset,
' and Timer2 calls CompactAndCopyDatabase in an early-morning window and runs the appointment send
' and export routines, using the form's IsDirty field to skip overlapping ticks.
Imports System.IO
Imports Localization
Imports Session
Imports Utilities
Imports DataAccess

Namespace App.MainMenu
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies row 0 of the SysVals table into AppState fields and sets a few control visibilities
    ''' from them. The table must already hold at least one row, since Rows(0) throws on an empty
    ''' table. A guarded column that is null leaves its AppState field at the previous value rather
    ''' than resetting it.
    ''' </summary>
    Private Sub LoadSystemValues()
        If ResourceStrings.CheckGuard(2000) Then Return

        ' The typed row serves the named columns; the later lines index the same row through
        ' column names taken from resource strings.
        Dim sysVals As Global.SolvaRex.SolvaRexDataSet.SysValsRow = SolvaRex.SysVals.Rows(0)

        ' Timeout falls back to 0 when the table has no such column, so the load goes on without
        ' it.
        If SolvaRex.SysVals.Columns.Contains(ResourceStrings.GetString(365688)) Then
            AppState.Timeout = CInt(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(377390)))
        Else
            AppState.Timeout = 0
        End If

        ' Replaces a DBNull in this column with 0 in the in-memory row, so later readers of the
        ' row get a number instead of DBNull; nothing here writes the change back to the database.
        If SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(11848)) Then
            SolvaRex.SysVals.Rows(0).Item(ResourceStrings.GetString(11848)) = 0
        End If

        AppState.Total = sysVals.PointsPercent
        AppState.State = sysVals.CompanyName
        AppState.FilterText = sysVals.Address & ""
        AppState.SearchText = sysVals.AreaCode & ""
        AppState.SelectedCode = sysVals.Phone & ""
        AppState.Title = sysVals.DefaultCity
        AppState.Subtitle = sysVals.DefaultState
        AppState.Header = sysVals.AreaCode
        AppState.Footer = sysVals.Zip
        ' The column holds a percentage and AppState keeps a fraction, so a ServiceTax of 8.25
        ' becomes 0.0825. RetailTax on the next line is divided the same way, and a null column
        ' keeps the previous Discount or Tax.
        If Not sysVals.IsServiceTaxNull() Then AppState.Discount = sysVals.ServiceTax / 100
        If Not sysVals.IsRetailTaxNull() Then AppState.Tax = sysVals.RetailTax / 100
        AppState.ItemCount = sysVals.PointCalc
        AppState.LineCount = CInt(sysVals.PointMax)
        AppState.Caption = sysVals.StartTime
        AppState.LastMessage = sysVals.EndTime
        AppState.IsEnabled = sysVals.UsePoints
        ' Locale is the string that IsDayOfWeekEnabled reads one character per weekday.
        AppState.Locale = sysVals.DOW & ""
        AppState.IsVoided = sysVals.AutoServNumber
        AppState.ShowPreview = sysVals.PayCommDiscount
        AppState.IsScanned = sysVals.PayRetCommDiscount
        AppState.HasBackup = sysVals.CancelLogging
        AppState.CanSave = sysVals.ShowWaitList
        AppState.AutoSave = sysVals.UseTicketNumber
        ' The canceled-transaction report item is shown only when CancelLogging is set.
        CanceledTxnReport.Visible = AppState.HasBackup
        ' Each line from here copies one optional column into an AppState field only when the
        ' column is not null, converting it with CBool, CInt, CDec or CStr. A column name that the
        ' table lacks makes IsNull throw.
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(11002)) Then AppState.IsSelected = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(11002)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(15358)) Then AppState.NeedsRefresh = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(15358)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(377406)) Then AppState.IsSaved = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(15166)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(11228)) Then AppState.IsPrinting = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(11228)))

        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(11114)) Then AppState.IsClosed = CBool(SolvaRex.SysVals.Rows(0).Item(ResourceStrings.GetString(11114)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(15590)) Then AppState.Reference = CStr(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(15590)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(15358)) Then AppState.NeedsRefresh = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(15358)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(9684)) Then AppState.IsLoaded = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(9684)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(9542)) Then AppState.IsStarted = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(9542)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(9420)) Then AppState.IsStopped = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(9420)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(11720)) Then AppState.HasErrors = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(11720)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(10212)) Then AppState.HasChanges = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(10212)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(365768)) Then AppState.IsChecked = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(365768)))

        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(9986)) Then AppState.IsDirty = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(9986)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(9882)) Then AppState.CanPrint = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(9882)))

        'jump start 
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(11458)) Then AppState.SkipIntro = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(11458)))
        ' The value is multiplied by 60000 because PageSize later becomes the appointment window's
        ' Timer1.Interval, which counts milliseconds. A stored 5 gives 300000, which is five
        ' minutes, and CInt rounds a fractional product.
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(11380)) Then AppState.PageSize = CInt(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(11380)) * 60000)
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(9334)) Then AppState.Balance = CDec(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(9334)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(365824)) Then AppState.IsPaid = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(365824)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(9216)) Then AppState.IsSubmitted = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(9216)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(365850)) Then AppState.IsTrial = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(365850)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(8968)) Then AppState.IsSecure = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(8968)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(377428)) Then AppState.IsHighContrast = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(8830)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(8706)) Then AppState.IsCompact = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(8706)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(8264)) Then AppState.IsCustomized = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(8264)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(8416)) Then AppState.IsTrusted = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(8416)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(8174)) Then AppState.ShowWarnings = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(8174)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(365874)) Then AppState.ShowNotes = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(365874)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(7866)) Then AppState.ShowIcons = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(7866)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(7702)) Then AppState.IsExternal = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(7702)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(7506)) Then AppState.ShowHeaders = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(7506)))
        If Not SolvaRex.SysVals.Rows(0).IsNull(ResourceStrings.GetString(7334)) Then AppState.IsFirstLaunch = CBool(SolvaRex.SysVals.Rows(0)(ResourceStrings.GetString(7334)))

        ' IsRegistered depends only on whether a file exists in the application folder, checked on
        ' every load, and it feeds the IsActivated calculation below.
        AppState.IsRegistered = File.Exists(Me.GetApplicationFolder(Application.ExecutablePath) & ResourceStrings.GetString(377468))

        ' IsActivated needs both the CCSurcharge column and the file from the previous check. When
        ' the file is missing it is False whatever the column says.
        If Not sysVals.IsCCSurchargeNull() Then AppState.IsActivated = sysVals.CCSurcharge And AppState.IsRegistered
        If Not sysVals.IsCCSurchargePctNull() Then AppState.TotalAmount = sysVals.CCSurchargePct
        If Not sysVals.IsCCSurchargeFlatNull() Then AppState.BalanceAmount = sysVals.CCSurchargeFlat
        ' CanEdit holds the negation of CCIsSurchargePct, so a True column gives False.
        If Not sysVals.IsCCIsSurchargePctNull() Then AppState.CanEdit = Not sysVals.CCIsSurchargePct

        If Not sysVals.IsPOSRetailDefaultTabNull() Then AppState.IsCompleted = sysVals.POSRetailDefaultTab

        If Not sysVals.IsUseIngenicoNull() Then AppState.IsLocked = sysVals.UseIngenico
        If Not sysVals.IsIngenicoIPNull() Then AppState.LastPath = sysVals.IngenicoIP
        ' The two controls always show the opposite of each other, following the IsLocked value
        ' just read, or its previous value when that column is null.
        ingenicohelp.Visible = AppState.IsLocked
        ingenico.Visible = Not AppState.IsLocked
        If Not sysVals.IsDisableTipNull() Then AppState.IsSorted = sysVals.DisableTip
        If Not sysVals.IsIngenicoAuthOnlyNull() Then AppState.ShowTotals = sysVals.IngenicoAuthOnly
    End Sub

    ''' <summary>
    ''' Opens the settings dialog modally, then reloads the settings and applies them to the
    ''' appointment window, the open session's calendar and the menu. The reload runs after
    ''' ShowDialog returns, so changes made in the dialog are the ones read back.
    ''' </summary>
    Private Sub ManageCompanyInfoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ManageCompanyInfoToolStripMenuItem.Click
        If Not ResourceStrings.CheckGuard(2004) Then Return

        Dim f As App.Forms.SettingsForm
        f = New App.Forms.SettingsForm
        f.ShowDialog()

        ' Clearing before Fill makes Rows(0) in LoadSystemValues the freshly read row rather than
        ' the row held before the dialog. The one-second pause comes before the re-read.
        SolvaRex.SysVals.Clear()
        Threading.Thread.Sleep(1000)

        sysvalsAdapter.Fill(SolvaRex)
        Me.LoadSystemValues()

        ' With SkipIntro set and sync off, the appointment window is created once and kept in
        ' AppState.DefaultTheme. Its timer interval is updated on every call, but the timer is
        ' started and the list refreshed only when the timer was not already running.
        If AppState.SkipIntro And Not AppState.EnableSync Then
            If AppState.DefaultTheme Is Nothing Then AppState.DefaultTheme = New AppointmentApp.AppointmentForm
            AppState.DefaultTheme.Timer1.Interval = AppState.PageSize
            If Not AppState.DefaultTheme.Timer1.Enabled Then
                AppState.DefaultTheme.Timer1.Enabled = True
                AppState.DefaultTheme.RefreshAppointments()
            End If

            If AppState.CurrentSession IsNot Nothing Then
                AppState.CurrentSession.btnApptNet.Visible = True
            End If

        Else
            ' Otherwise any existing appointment window is closed and the open session's button is
            ' hidden.
            If AppState.DefaultTheme IsNot Nothing Then
                AppState.DefaultTheme.Close()

                'added because when the system is started up using jump start
                'all appointments still show the Jump Start button, we want to hide that button
                If AppState.CurrentSession IsNot Nothing Then
                    AppState.CurrentSession.btnApptNet.Visible = False
                End If


            End If
        End If

        ' Builds each calendar bound as a TimeSpan from two formatted parts of the stored start
        ' time (Caption) or end time (LastMessage). The empty Catch leaves the calendar hours
        ' unchanged when no session is open or CDate can't convert a stored time.
        Try
            With AppState.CurrentSession.Calendar
                .FirstHour = New TimeSpan(CInt(Strings.Format(CDate(AppState.Caption), ResourceStrings.GetString(331964))), CInt(Strings.Format(CDate(AppState.Caption), ResourceStrings.GetString(331972))), 0)
                .WorkHourBegin = New TimeSpan(CInt(Strings.Format(CDate(AppState.Caption), ResourceStrings.GetString(331964))), CInt(Strings.Format(CDate(AppState.Caption), ResourceStrings.GetString(331972))), 0)
                .WorkHourEnd = New TimeSpan(CInt(Strings.Format(CDate(AppState.LastMessage), ResourceStrings.GetString(331964))), CInt(Strings.Format(CDate(AppState.LastMessage), ResourceStrings.GetString(331972))), 0)
            End With

        Catch ex As Exception
        End Try

        ' Remarks is refreshed only when NeedsRefresh is set; otherwise the earlier text stays,
        ' and the menu item below follows whichever value remains.
        If AppState.NeedsRefresh Then
            AppState.Remarks = AppointmentUtilities.GetStatusText().Trim()
        End If

        MerchantWareVirtualTerminalToolStripMenuItem.Visible = AppState.Remarks.Length > 0

        ' The item is visible when either of the two flags loaded from SysVals is set.
        SetEmployeePassCodesToolStripMenuItem.Visible = AppState.IsSecure Or AppState.IsHighContrast

    End Sub

    Private Sub ServicesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ServicesToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()

        If AppState.CurrentSession IsNot Nothing Then
            ' Closes the open calendar without prompting before the service editor opens.
            AppState.CurrentSession.ForceClose = True
            AppState.CurrentSession.Close()
        End If

        Dim f As New App.Services.ServiceEditForm
        f.ShowDialog()
    End Sub

    Private Sub RetailToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RetailToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New dk.Exporter
        f.ShowDialog()
    End Sub

    Private Sub GiftCardBalancesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GiftCardBalancesToolStripMenuItem.Click
    End Sub

    Private Sub OnPlaceholderClick2(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' The report is loaded before it is shown. The IsDisposed check skips ShowDialog when the load
    ''' call has already closed the form, since showing a disposed form throws
    ''' ObjectDisposedException. The other report handlers below follow the same load-then-check
    ''' pattern.
    ''' </summary>
    Private Sub ServiceReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ServiceReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New Reports.ReportForm
        f.LoadServiceReport()
        If Not f.IsDisposed Then f.ShowDialog()
    End Sub

    Private Sub OpenReportBxq(ByVal sender As Object, ByVal e As EventArgs)
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New Reports.ReportForm
        f.LoadClientReport()
        If Not f.IsDisposed Then f.ShowDialog()
    End Sub

    Private Sub InventorySoldReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InventorySoldReportToolStripMenuItem.Click
    End Sub

    Private Sub EmployeeSalesTotalReportToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EmployeeSalesTotalReportToolStripMenuItem1.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New Reports.ReportForm
        f.LoadEmpSalesReport()
        If Not f.IsDisposed Then f.ShowDialog()
    End Sub

    Private Sub OpenReportByg(ByVal sender As Object, ByVal e As EventArgs)
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New Reports.ReportForm
        f.RunClientHistoryReport(0)
        If Not f.IsDisposed Then f.ShowDialog()
    End Sub

    Private Sub OpenLfDialog(ByVal sender As Object, ByVal e As EventArgs)
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New ClientLabels.ClientReportForm
        f.PrintLabels()
        If Not f.IsDisposed Then f.ShowDialog()
    End Sub

    Private Sub EmployeeSalesTotalReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EmployeeSalesTotalReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New Reports.ReportForm
        f.LoadDailySalesReport()
        If Not f.IsDisposed Then f.ShowDialog()
    End Sub

    Public Sub NoOpAction()
    End Sub

    ''' <summary>
    ''' Reuses an open form found under the resource-string name. Only when none is found is the
    ''' previous AppState.PrintService closed and replaced by a new one. The form is shown modeless,
    ''' so the handler returns at once.
    ''' </summary>
    Private Sub EmailPreferencesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EmailPreferencesToolStripMenuItem.Click
        If AppointmentUtilities.FindOpenForm(ResourceStrings.GetString(297720)) Is Nothing Then
            AppointmentUtilities.CloseFormByName(AppState.PrintService)
            AppState.PrintService = New ft.EmailBlastForm
        End If
        AppState.PrintService.OpenedFromMenu = True
        AppState.PrintService.Show()
        AppState.PrintService.Focus()
    End Sub

    Private Sub OnPlaceholderClick4(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' Opens a new modeless reminder window on each call and keeps no reference to it.
    ''' </summary>
    Public Shared Sub ShowStartupWindow()
        Dim f As New AppointmentReminders.ReminderForm
        f.Show()
    End Sub

    ''' <summary>
    ''' Clears the latch that OnPeriodicCheck sets, so that its next qualifying tick can open the
    ''' reminder window again.
    ''' </summary>
    Public Sub ResetPopupGuard()
        IsBusy = False
    End Sub

    ''' <summary>
    ''' Opens the reminder window at most once per IsBusy reset. The tick returns early unless
    ''' IsExpired is set, sync is off and IsEnabledByDefault is set, and IsBusy stays True until
    ''' ResetPopupGuard clears it.
    ''' </summary>
    Public Sub OnPeriodicCheck(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Not AppState.IsExpired Then Return
        If AppState.EnableSync Then Return
        If AppState.IsEnabledByDefault Then
            If IsBusy Then Return
            IsBusy = True

            ' Records this form in AppState.ReportSettings before the window opens.
            AppState.ReportSettings = Me
            ShowStartupWindow()

            ' Only the first qualifying tick while IsActive is set changes the interval. IsActive
            ' is cleared, and Timer1 switches to the EmailRules value times 60000 milliseconds, so
            ' a value of 10 gives 600000.
            If AppState.IsActive Then
                AppState.IsActive = False
                Timer1.Interval = CInt(AppState.SettingsCache.EmailRules.Rows(0).Item(ResourceStrings.GetString(290400)) * 60000)
            End If

        End If
    End Sub


#Region "Reports menu"


    Private Sub ClientHistoryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClientHistoryToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New Reports.ReportForm
        f.StartDate.Value = Today()
        f.RunClientHistoryReport(0)
        If Not f.IsDisposed Then f.ShowDialog()
    End Sub

    Private Sub ClientHistoryLastVisitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClientHistoryLastVisitToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New Reports.ReportForm
        f.StartDate.Value = Today()
        f.EndDate.Value = Today()
        f.LoadClientHistory(0)
        If Not f.IsDisposed Then f.ShowDialog()
    End Sub

    Private Sub ClientReportToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClientReportToolStripMenuItem1.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New Reports.ReportForm
        f.LoadClientReport()
        If Not f.IsDisposed Then f.ShowDialog()
    End Sub

    Private Sub ClientLabelsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClientLabelsToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New ClientLabels.ClientReportForm
        f.PrintLabels()
        If Not f.IsDisposed Then f.ShowDialog()
    End Sub

    Private Sub AppointmentListingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AppointmentListingToolStripMenuItem.Click
    End Sub

    Private Sub InventoryListingReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InventoryListingReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New SalesReports2.SalesReportForm()
        f.LoadRetailReport()
        If Not f.IsDisposed Then f.ShowDialog()
    End Sub

    Private Sub InventorySalesReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InventorySalesReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New SalesReports2.SalesReportForm()
        f.LoadInvoicedSalesReport()
        If Not f.IsDisposed Then f.ShowDialog()
    End Sub
#End Region

#Region "Backup/Restore"
    ''' <summary>
    ''' Tier 0 only sees the message. Other tiers must pass the screen-access check before the
    ''' external process is started, and a failure to start it is swallowed.
    ''' </summary>
    Private Sub BackupToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackupToolStripMenuItem.Click
        If AppState.Tier = 0 Then
            MsgBox(ResourceStrings.GetString(123456), vbExclamation)
            Return
        End If

        If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(377490), Nothing) Then Return

        Try
            Process.Start(ResourceStrings.GetString(123540), ResourceStrings.GetString(123566))
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Restore proceeds only after the user confirms and the input dialog returns OK. Other forms
    ''' are then closed and all three connections released before the external process starts. The
    ''' handler blocks, polling once a second, until that process exits.
    ''' </summary>
    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RestoreToolStripMenuItem.Click

        If ResourceStrings.CheckGuard(2008) Then Return

        If AppState.Tier = 0 Then
            MsgBox(ResourceStrings.GetString(123456), vbExclamation)
            Return
        End If

        If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(377518), Nothing) Then Return

        Try


            If MsgBox(ResourceStrings.GetString(377548), vbYesNo) = vbYes Then
                Dim f As New App.Dialogs.InputDialog
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then

                    AppointmentUtilities.CloseOtherForms(Me)

                    AppState.SecondaryConnection.Close()
                    OleDbConnection1.Close()
                    AppState.BackupConnection.Close()
                    Try
                        Dim pro As Process = System.Diagnostics.Process.Start(ResourceStrings.GetString(123540), ResourceStrings.GetString(17482))
                        Do Until pro.HasExited
                            Threading.Thread.Sleep(1000)
                        Loop
                    Finally
                        ' This Finally runs even when the process fails to start, so the
                        ' connections are reopened. AppState.SecondaryConnection is replaced by
                        ' OleDbConnection1 rather than reopened, and any exception, including one
                        ' from reopening, is swallowed by the outer Catch.
                        OleDbConnection1.Open()
                        AppState.SecondaryConnection = OleDbConnection1
                        AppState.BackupConnection.Open()
                    End Try
                End If
            End If
        Catch ex As Exception
        End Try


    End Sub
#End Region

#Region "Appointments"

    ''' <summary>
    ''' When IsQueued is set, a file in the application folder can supply expirationDate on its
    ''' first line and a date on its second, which is stored in AppState.Phone. A non-empty
    ''' AppState.Email overrides expirationDate. When IsQueued is not set, the status window opens
    ''' directly.
    ''' </summary>
    Private Sub CheckLicenseAndLaunch(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAppointment.Click

        If Not ResourceStrings.CheckGuard(2012) Then Return

        Dim validForUpdate As Boolean = False
        Dim expirationDate As String = ResourceStrings.GetString(377878)

        If AppState.IsQueued Then
            If File.Exists(GetApplicationFolder(Application.ExecutablePath) & ResourceStrings.GetString(376862)) Then
                Dim contents As String() = File.ReadAllLines(GetApplicationFolder(Application.ExecutablePath) & ResourceStrings.GetString(376862))
                expirationDate = contents(0)
                If contents.Length > 1 Then AppState.Phone = contents(1)
            End If

            If AppState.Email.Trim.Length > 0 Then expirationDate = AppState.Email

            Try

                ' The image dialog is shown modally and closed before the date check.
                If AppState.HasLegacyMode = True Then
                    Dim f As New Dialogs4.ImageDialog
                    f.ShowDialog()
                    f.Close()
                End If


                ' The status window opens only if Phone parses as a date later than now. A date of
                ' yesterday, or an empty Phone, leaves validForUpdate False, which clears Phone
                ' and passes expirationDate to Process.Start. A Phone that CDate can't parse
                ' throws and is swallowed, so neither branch runs.
                If AppState.Phone.Length > 0 Then validForUpdate = CDate(AppState.Phone) > Now()

                If Not validForUpdate Then
                    AppState.Phone = ""
                    Process.Start(expirationDate)
                Else
                    AppointmentUtilities.ShowStatusWindow(True)
                End If
            Catch ex As Exception
            End Try

        Else
            AppointmentUtilities.ShowStatusWindow(True)
        End If

    End Sub
#End Region

#Region "Employee"
    Private Sub EmployeeCommisionReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EmployeeCommisionReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim f As New Reports.ReportForm
        f.LoadCommissionReport()
        If Not f.IsDisposed Then f.ShowDialog()
    End Sub

#End Region

#Region "Skin"
    ''' <summary>
    ''' A chosen file is applied and activated immediately, and both the file and the active flag
    ''' are saved to My.Settings. An error from the skin component is swallowed after whichever of
    ''' these steps had already run.
    ''' </summary>
    Private Sub ChooseSkinFile(ByVal sender As Object, ByVal e As EventArgs) Handles ChooseASkinToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                SkinUI1.SkinFile = OpenFileDialog1.FileName
                SkinUI1.Active = True
                ActivateSkinToolStripMenuItem.Checked = True
                My.Settings.SkinActive = SkinUI1.Active
                My.Settings.SkinFile = SkinUI1.SkinFile
                Me.Refresh()
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Toggling does nothing until a skin file is set. The menu check mark and the saved setting
    ''' follow the new Active value.
    ''' </summary>
    Private Sub ToggleSkin(ByVal sender As Object, ByVal e As EventArgs) Handles ActivateSkinToolStripMenuItem.Click
        If SkinUI1.SkinFile.Length > 0 Then
            SkinUI1.Active = Not SkinUI1.Active
            ActivateSkinToolStripMenuItem.Checked = SkinUI1.Active
            My.Settings.SkinActive = SkinUI1.Active
            Me.Refresh()
        End If
    End Sub

    Private Sub OnPlaceholderClick6(ByVal sender As Object, ByVal e As EventArgs)
    End Sub


#End Region

#Region "Help"

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim f As New Dialogs8.ReminderForm
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Starts the external process with an argument, and any failure to start it is swallowed.
    ''' </summary>
    Private Sub StartHelpProcess(ByVal sender As Object, ByVal e As EventArgs) Handles HelpToolStripMenuItem1.Click
        Try
            Process.Start(ResourceStrings.GetString(17462), ResourceStrings.GetString(17482))
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Uses the same tier gate as backup. OpenWebPageB below differs only in the command it starts.
    ''' </summary>
    Private Sub OpenWebPageA(ByVal sender As Object, ByVal e As EventArgs)
        If AppState.Tier = 0 Then
            MsgBox(ResourceStrings.GetString(123456), vbExclamation)
            Return
        End If

        Try
            Process.Start(ResourceStrings.GetString(377940), ResourceStrings.GetString(17482))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenWebPageB(ByVal sender As Object, ByVal e As EventArgs)
        If AppState.Tier = 0 Then
            MsgBox(ResourceStrings.GetString(123456), vbExclamation)
            Return
        End If

        Try
            Process.Start(ResourceStrings.GetString(377976), ResourceStrings.GetString(17482))
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Order"


    Private Sub OrderToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OrderToolStripMenuItem.Click

    End Sub

#End Region

#Region "Gift Card"
    Private Sub LookUpGiftCardToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LookUpGiftCardToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()

        Dim f As New GiftCertificates3.CertQueryForm
        f.ShowDialog()

    End Sub


    Private Sub AddExistingGiftCardToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddExistingGiftCardToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()

        Dim f As New GiftCertificates2.GiftCertificateForm
        f.ShowDialog()


    End Sub
#End Region

#Region "EOD"

    ''' <summary>
    ''' Maps DayOfWeek to a 1-based position in AppState.Locale, with Sunday (0) moved to 7, so
    ''' Monday reads character 0 and Sunday reads character 6. The day counts as enabled when that
    ''' character equals the resource string. Locale needs at least dayIndex characters, or
    ''' Substring throws.
    ''' </summary>
    Private Function IsDayOfWeekEnabled(ByVal dayIndex As Integer) As Boolean
        Dim result As Boolean = False

        If dayIndex = 0 Then dayIndex = 7
        result = (AppState.Locale.Substring(dayIndex - 1, 1) = ResourceStrings.GetString(12050))

        Return result
    End Function
    ''' <summary>
    ''' Each tick returns at once unless the guard passes, IsExpired is set and no earlier tick is
    ''' still marked as running through IsDirty.
    ''' </summary>
    Private Sub RunPeriodicMaintenance(ByVal sender As Object, ByVal e As EventArgs) Handles Timer2.Tick

        If ResourceStrings.CheckGuard(2016) Then Return
        If Not AppState.IsExpired Then Return
        If IsDirty Then Return

        ' Only ticks from 03:00 through 03:02 reach this block. At Tier 0 the main form closes
        ' with exit checks bypassed. At other tiers, when sync is off, the connection is closed
        ' for CompactAndCopyDatabase and reopened in the Finally even if that call throws, and any
        ' remaining exception is swallowed.
        If Now.Hour = 3 And Now.Minute < 3 Then

            If AppState.Tier = 0 Then
                BypassExitChecks = True
                Me.Close()
            Else
                If AppState.EnableSync Then
                Else
                    Try
                        OleDbConnection1.Close()
                        Try
                            AppointmentUtilities.CompactAndCopyDatabase(0, False) ''closing entire site when running EOD
                        Finally
                            OleDbConnection1.Open()
                        End Try
                    Catch ex As Exception

                    End Try

                End If

            End If


        End If
        If AppState.EnableSync Then Return

        ' After the early-morning block, every tick that passed the guards with sync off imports
        ' appointments from the server. The send step that follows runs only when IsSyncing or
        ' IsOnline is set, IsLoggedIn is not set and HasEmpSendDue returns True.
        AppointmentUtilities.ImportAppointmentsFromServer(True)
        If (AppState.IsSyncing Or AppState.IsOnline) And Not AppState.IsLoggedIn Then
            If AppointmentUtilities.HasEmpSendDue() Then
                ' IsDirty is set before the sends so that ticks arriving meanwhile return at the
                ' check above. It is cleared at the end of the method.
                IsDirty = True
                Dim no As DateTime = Now
                ' Starts at now and moves forward one day while that day is enabled, so the range
                ' begins on the first day whose Locale character does not match.
                While Me.IsDayOfWeekEnabled(no.DayOfWeek)
                    no = no.AddDays(1)
                End While

                Dim numDaysToAdd As Integer

                'appointment cal
                numDaysToAdd = AppointmentUtilities.GetDaysToSend()
                ' The range runs from that start day to numDaysToAdd days later, so a Friday start
                ' with 2 days ends on Sunday. The second export uses its own day count from
                ' GetDaysToSend2.
                If AppState.IsSyncing Then
                    AppointmentUtilities.SendAppointmentEmails(no, no.AddDays(numDaysToAdd))
                End If

                'training cal
                If AppState.IsOnline And AppState.Hint.Trim.Length > 0 Then
                    numDaysToAdd = AppointmentUtilities.GetDaysToSend2()
                    AppointmentUtilities.ExportAppointmentEmails(no, no.AddDays(numDaysToAdd), AppState.Hint)

                Else
                    'not allowed to schedule training
                End If

                ' Records the send time in AppState, then writes it to the database through a
                ' command built around the formatted current time.
                AppState.NextSync = Now
                DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(378012) & Strings.Format(Now, ResourceStrings.GetString(1816)) & ResourceStrings.GetString(378094))

            End If
        End If

        IsDirty = False
    End Sub
#End Region

    Private Sub PrinterPreferencesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrinterPreferencesToolStripMenuItem.Click
        Dim f As New ReceiptPrinting.ReceiptSettingsForm

        f.ShowDialog()
    End Sub

    Private Sub VisitUsOnTheWebToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VisitUsOnTheWebToolStripMenuItem.Click
        Try
            Process.Start(ResourceStrings.GetString(378124))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnBackup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackup.Click
        Dim f As New TimeClock.ClockInForm
        f.ShowDialog()
    End Sub

    Private Sub btn_GiftCard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_GiftCard.Click
        AppointmentUtilities.ShowPendingReminder()


        ' Only tiers above 2 can enter a prepayment. The receipt row from the dialog is wrapped in
        ' a one-element array (upper bound 0) because SaveTransactions takes an array.
        If AppState.Tier > 2 Then
            Dim frm As New PrePayment.PrePayEntryForm

            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim db As Global.SolvaRex.SolvaRexDataSet.PrePayTransactionsRow() = New Global.SolvaRex.SolvaRexDataSet.PrePayTransactionsRow(0) {}

                db(0) = frm._receipt

                AppointmentUtilities.SaveTransactions(db, True)

            End If
        Else
            MsgBox(ResourceStrings.GetString(378188), vbExclamation)
        End If
    End Sub


    ''' <summary>
    ''' Each click closes the previous exporter window held in AppState and opens a fresh modeless
    ''' one, so only the newest is tracked. The Retail menu item instead opens its own modal
    ''' exporter that is not stored.
    ''' </summary>
    Private Sub btnInventory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInventory.Click
        AppointmentUtilities.ShowPendingReminder()

        AppointmentUtilities.CloseFormByName(AppState.Exporter)
        AppState.Exporter = New dk.Exporter
        AppState.Exporter.Show()
    End Sub

End Class
End Namespace
