' Event handlers for the main form's buttons and menus, which open other screens, reports and
' outside programs. Most report handlers follow one pattern: show any pending reminder, create a
' ReportForm, call one load method, then show it modally only if that load did not dispose the
' form. Access is gated by CheckScreenAccess with a screen-name string and by ResourceStrings
' flags. The DropDownOpening handlers apply the same check to whole menus each time they open.
' Modeless editors are kept one at a time in AppState slots (Importer, Logger, Mailer,
' PrintService), and the old form is closed before the new one is stored. The drawer-close path in
' Button2_Click pauses both timers, reconnects the shared OleDb connections and restores the
' timers afterward.
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports System.IO
Imports System.Net.Mail
Imports System.Text
Imports ComponentGo.Calendars
Imports C1.C1Excel
Imports Localization
Imports Session
Imports Utilities

Namespace App.MainMenu
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any open session is closed with ForceClose set, so it closes
    ''' without asking. Only one service form is kept: the one in AppState.Importer is closed before
    ''' a new one is made.
    ''' </summary>
    Private Sub btnService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnService.Click

        ' The reminder check runs first, before the session and the old service form are touched.
        AppointmentUtilities.ShowPendingReminder()

        If AppState.CurrentSession IsNot Nothing Then
            AppState.CurrentSession.ForceClose = True
            AppState.CurrentSession.Close()
        End If

        AppointmentUtilities.CloseFormByName(AppState.Importer)
        AppState.Importer = New App.Services.ServiceEditForm
        AppState.Importer.Show()


    End Sub


    ''' <summary>
    ''' A new cash drawer form is created and shown modally on every click and is not kept in
    ''' AppState, unlike the service, employee and client forms.
    ''' </summary>
    Private Sub btnCashDrawer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCashDrawer.Click
        Dim CashMngmt As New CashDrawer2.CashDrawerForm
        CashMngmt.ShowDialog()

    End Sub


    ''' <summary>
    ''' Follows the same one-instance pattern as btnService_Click, in a different order: the new
    ''' EmployeeForm is created and stored before any open session is force-closed, and it is shown
    ''' only after that close.
    ''' </summary>
    Private Sub btnEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmployee.Click
        AppointmentUtilities.ShowPendingReminder()
        AppointmentUtilities.CloseFormByName(AppState.Logger)
        AppState.Logger = New App.Employees.EmployeeForm
        If AppState.CurrentSession IsNot Nothing Then
            AppState.CurrentSession.ForceClose = True
            AppState.CurrentSession.Close()
        End If

        AppState.Logger.Show()

    End Sub

    ''' <summary>
    ''' Replaces the form held in AppState.Mailer. Unlike the service and employee buttons, this
    ''' leaves any open session alone.
    ''' </summary>
    Private Sub btnClients_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClients.Click

        AppointmentUtilities.ShowPendingReminder()
        AppointmentUtilities.CloseFormByName(AppState.Mailer)
        AppState.Mailer = New ClientManagement.ClientForm
        AppState.Mailer.Show()

    End Sub

    Private Sub IgnoreClickOne(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Tier 0 stops here with a critical message. A new email blast form is created only when
    ''' FindOpenForm finds no open form under the looked-up name. Otherwise the instance already in
    ''' AppState.PrintService is shown and focused again, so repeated clicks do not stack copies.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If AppState.Tier = 0 Then
            MsgBox(ResourceStrings.GetString(378284), MsgBoxStyle.Critical)
            Exit Sub
        End If

        If AppointmentUtilities.FindOpenForm(ResourceStrings.GetString(297720)) Is Nothing Then
            AppointmentUtilities.CloseFormByName(AppState.PrintService)
            AppState.PrintService = New ft.EmailBlastForm
        End If


        AppState.PrintService.Show()
        AppState.PrintService.Focus()

    End Sub

    ''' <summary>
    ''' A new modal screen form is created on each click. Nothing from it is read back afterward.
    ''' </summary>
    Private Sub SecurityLevelsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecurityLevelsToolStripMenuItem.Click
        Dim secForm As New App.Screens.ScreenForm
        secForm.ShowDialog()


    End Sub


    ''' <summary>
    ''' When AppState.IsQueued is set, ImportConfigFile runs before the report form is built, so the
    ''' report is loaded after that import.
    ''' </summary>
    Private Sub DailyAppointmentListingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyAppointmentListingToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        If AppState.IsQueued Then
            AppointmentUtilities.ImportConfigFile()
        End If

        Dim orForm As New Reports.ReportForm
        orForm.LoadAppointmentReport(False)
        ' The load call can leave the form disposed, and calling ShowDialog on a disposed form
        ' throws, so the dialog is shown only while the form is still live. Every report handler
        ' below repeats this guard.
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If


    End Sub

    ''' <summary>
    ''' Same sequence as the daily appointment listing: reminder, optional ImportConfigFile when
    ''' IsQueued, load, then a guarded ShowDialog.
    ''' </summary>
    Private Sub DailyAppointmentCallListingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyAppointmentCallListingToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        If AppState.IsQueued Then
            AppointmentUtilities.ImportConfigFile()
        End If

        Dim orForm As New Reports.ReportForm
        orForm.LoadApptCallList()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If


    End Sub

    ''' <summary>
    ''' Uses the sales report form rather than ReportForm, with the same disposed-form guard. It has
    ''' no IsQueued import step.
    ''' </summary>
    Private Sub QuickOrderReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickOrderReportToolStripMenuItem.Click

        AppointmentUtilities.ShowPendingReminder()

        Dim qrep As New SalesReports2.SalesReportForm
        qrep.LoadInventoryOrderReport()
        If Not qrep.IsDisposed Then
            qrep.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Runs one of two paths. When AppState.IsClosed is set, it runs the drawer-close sequence;
    ''' otherwise it opens the daily sales report.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' While flag 2020 is off, the button does nothing at all, not even the reminder.
        If Not ResourceStrings.GetFlag(2020) Then Exit Sub

        AppointmentUtilities.ShowPendingReminder()

        ' When HasPendingRecords(0) reports pending records, the user gets a message and no report
        ' form is created.
        If AppointmentUtilities.HasPendingRecords(0) Then
            MsgBox(ResourceStrings.GetString(378372), MsgBoxStyle.OkOnly)
            Exit Sub
        End If


        ' The form is created before the branch because both paths load and show it.
        Dim orForm As New Reports.ReportForm()
        If AppState.IsClosed Then
            ' This access check comes before the timers are saved or disabled, so an early exit
            ' here leaves them untouched.
            If AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(11114), Nothing) = False Then
                Exit Sub
            End If
            ' The current Enabled states are saved in IsLocked and IsCanceled so they can be
            ' restored exactly afterward. Both timers then stay off through the reconnect and the
            ' dialogs, so their Tick events do not fire meanwhile.
            IsLocked = Timer1.Enabled
            IsCanceled = Timer2.Enabled

            Timer1.Enabled = False
            Timer2.Enabled = False

            ' ReconnectDatabases closes the other forms and reopens the shared connections before
            ' the close dialog reads from them.
            ReconnectDatabases()

            Dim GetSGDates As New CashDrawer3.CashDrawerCloseForm
            ' The close dialog's date picker starts at today's date.
            GetSGDates.DateTimePicker1.Value = Today

            ' Prints EmptyReport only when AutoPrintReport is set and Notes is non-empty; Notes is
            ' used as the printer name. Any print exception is swallowed, so a printer problem
            ' does not stop the close sequence.
            If AppState.AutoPrintReport Then
                If AppState.Notes.Length > 0 Then
                    Try

                        EmptyReport.Document.PrinterSettings.PrinterName = AppState.Notes

                        EmptyReport.Document.Print()

                    Catch ex As Exception
                    End Try
                End If

            End If

            ' SendCharCodes always runs on this path. SendSerialData runs only when
            ' AppState.IsRegex is set.
            AppointmentUtilities.SendCharCodes()
            If AppState.IsRegex Then
                AppointmentUtilities.SendSerialData()
            End If

            ' Only an OK result loads the daily cash report. Its date argument is
            ' AppState.StartDate formatted with a looked-up pattern, not read from the picker
            ' here. Cancel skips the report but still restores the timers.
            If GetSGDates.ShowDialog = DialogResult.OK Then
                orForm.LoadDailyCashReport(Strings.Format(AppState.StartDate, ResourceStrings.GetString(24666)))

                If Not orForm.IsDisposed Then
                    orForm.ShowDialog()
                End If
            Else

            End If

            ' Restores the timers to their saved states on both the OK and cancel outcomes, then
            ' re-enables this form.
            Timer1.Enabled = IsLocked
            Timer2.Enabled = IsCanceled
            Me.Enabled = True


        Else
            ' Button4 on the report form is made visible only on this non-closed path, before the
            ' daily sales report loads.
            orForm.Button4.Visible = True
            orForm.LoadDailySalesReport()
            If Not orForm.IsDisposed Then
                orForm.ShowDialog()
            End If

        End If

    End Sub


    ''' <summary>
    ''' Same reminder, optional import and guarded-show sequence as the other appointment reports.
    ''' </summary>
    Private Sub EmployeeAppointmentScheduleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeAppointmentScheduleToolStripMenuItem.Click

        AppointmentUtilities.ShowPendingReminder()
        If AppState.IsQueued Then
            AppointmentUtilities.ImportConfigFile()
        End If

        Dim orForm As New Reports.ReportForm
        orForm.LoadApptSchedule()

        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Has no Handles clause. It starts whatever target the looked-up string names, and any failure
    ''' to start is swallowed silently, as in the other link handlers.
    ''' </summary>
    Private Sub OpenHelpLinkOne(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Process.Start(ResourceStrings.GetString(378586))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens a looked-up target through the shell. Errors are ignored, so nothing happens if it
    ''' cannot start.
    ''' </summary>
    Private Sub OrderPlasticGiftCardsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderPlasticGiftCardsToolStripMenuItem.Click
        Try

            Process.Start(ResourceStrings.GetString(378610))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Unlike Button1_Click, this does not look for an open instance first. It always closes the
    ''' stored email blast form and replaces it with a new one. Tier 0 is blocked the same way.
    ''' </summary>
    Private Sub SpecialEmailToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpecialEmailToolStripMenuItem1.Click
        If AppState.Tier = 0 Then
            MsgBox(ResourceStrings.GetString(378284), MsgBoxStyle.Critical)
            Exit Sub
        End If


        AppointmentUtilities.CloseFormByName(AppState.PrintService)
        AppState.PrintService = New ft.EmailBlastForm
        AppState.PrintService.Show()
    End Sub


    ''' <summary>
    ''' The settings file path is the application folder joined with a looked-up file name. The
    ''' existence check that follows has no effect on the flow.
    ''' </summary>
    Private Sub SetBackupDriveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetBackupDriveToolStripMenuItem.Click

        Dim WriteFilename As String = GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) & ResourceStrings.GetString(378638)

        Dim fileExists As Boolean
        fileExists = File.Exists(WriteFilename)
        If fileExists = True Then
        Else
        End If

        Dim SettingsFile As New Ini.IniFile(WriteFilename)

        ' The stored backup location, or an empty string when there is none, preselects the drive
        ' in the selector dialog.
        Dim BackupDir As String = SettingsFile.ReadString(ResourceStrings.GetString(378662), ResourceStrings.GetString(378676), "")

        Dim MgrPasswordForm As New DriveSelection.DriveSelectorForm
        MgrPasswordForm.SelectedDrive = BackupDir
        ' The INI file is written only when the dialog returns OK, so cancelling keeps the old
        ' value.
        If MgrPasswordForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            SettingsFile.WriteString(ResourceStrings.GetString(378662), ResourceStrings.GetString(378676), MgrPasswordForm.SelectedDrive)
        End If

    End Sub

    Private Sub EmailTechSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailTechSupportToolStripMenuItem.Click

        Try


            ' Launches a looked-up target and ignores any exception from Process.Start.
            Process.Start(ResourceStrings.GetString(378708))
        Catch
        End Try

    End Sub


    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub


    ''' <summary>
    ''' Closes all three connections before reopening any of them. OleDbConnection.Close can be
    ''' called on a connection that is already closed without error, so this order works whatever
    ''' their current state.
    ''' </summary>
    Public Sub ReconnectDatabases()
        ' The other forms are closed first, before the connections they may be using are closed.
        AppointmentUtilities.CloseOtherForms(Me)
        AppState.SecondaryConnection.Close()
        OleDbConnection1.Close()
        AppState.BackupConnection.Close()

        OleDbConnection1.Open()
        ' After this assignment, AppState.SecondaryConnection and OleDbConnection1 refer to the
        ' same open connection object. The object that SecondaryConnection held before is dropped.
        AppState.SecondaryConnection = OleDbConnection1
        AppState.BackupConnection.Open()

    End Sub

    Private Sub RepairDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepairDatabaseToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Has no Handles clause. The Global prefix resolves CashDrawer from the root namespace rather
    ''' than from inside App.MainMenu, and the form is shown modally.
    ''' </summary>
    Private Sub ShowRegistrationDialog(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SvBarcode As New Global.CashDrawer.CashDrawerForm

        SvBarcode.ShowDialog()
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem4 is shown only while AppState.IsClosed is set. Its visibility is
    ''' recomputed each time the Admin item is clicked.
    ''' </summary>
    Private Sub AdminToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdminToolStripMenuItem.Click
        ToolStripMenuItem4.Visible = AppState.IsClosed
    End Sub

    ''' <summary>
    ''' Loads the daily cash report directly with an empty date argument. Unlike Button2_Click,
    ''' there is no access check, timer pause, reconnect or close dialog first.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.LoadDailyCashReport("")
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub

    Private Sub ReportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportsToolStripMenuItem.Click
        ' ToolStripMenuItem2 is visible only while AppState.IsClosed is set. Its visibility is
        ' refreshed each time Reports is clicked.
        ToolStripMenuItem2.Visible = AppState.IsClosed
    End Sub

    Private Sub ReportsToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportsToolStripMenuItem.DropDownOpening

        ' Access is checked every time the menu opens, so a change in permissions takes effect at
        ' the next opening. When access is denied, the whole drop-down is disabled rather than
        ' hidden.
        ReportsToolStripMenuItem.DropDown.Enabled = AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(378782), Nothing)

    End Sub

    Private Sub IgnoreClickFour(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Each gift card report below uses the same reminder, load and guarded-show pattern.
    ''' </summary>
    Private Sub GiftCardBalancesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GiftCardBalancesToolStripMenuItem1.Click

        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.ShowGiftCardCertQuery()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub

    Private Sub GiftCardPurchasesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GiftCardPurchasesToolStripMenuItem.Click

        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.ShowGiftCardPurchases()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub


    Private Sub GiftCardHistoryReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GiftCardHistoryReportToolStripMenuItem.Click

        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.LoadGiftCardHistory()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub

    Private Sub IgnoreClickFive(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Stops while flag 2024 is off. It builds one argument string by joining looked-up text with
    ''' AppState fields and the request code from _pathResolver, using the string in cmd as a
    ''' repeated separator, then appends that string to a looked-up prefix and starts it.
    ''' </summary>
    Private Sub RunSyncScript(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailRegistrationToolStripMenuItem.Click
        If Not ResourceStrings.GetFlag(2024) Then Exit Sub
        Dim cmd As String

        Try

            cmd = ResourceStrings.GetString(378812)
            Dim mParams As Object
            ' The pieces are joined in this fixed order, and the values are inserted as they are,
            ' with no escaping. Changing the order or the separators changes the text handed to
            ' Process.Start.
            mParams = ResourceStrings.GetString(378822) + _pathResolver.GetRequestCode() + cmd + ResourceStrings.GetString(378858) & AppState.State & cmd & cmd & AppState.FilterText & cmd & AppState.Title & ResourceStrings.GetString(24690) & AppState.Subtitle & ResourceStrings.GetString(23544) & AppState.Footer & cmd & cmd & ResourceStrings.GetString(378890) & AppState.SearchText & ResourceStrings.GetString(23544) & AppState.SelectedCode

            Process.Start(ResourceStrings.GetString(378920) & mParams)

        Catch ex As Exception
            ' Unlike the plain link handlers, any failure here is shown to the user with the
            ' exception message.
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub ShowSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowSToolStripMenuItem.Click
        ' Shows the request code from _pathResolver in an information box under a looked-up
        ' caption.
        MsgBox(ResourceStrings.GetString(379066) & _pathResolver.GetRequestCode(), MsgBoxStyle.Information, ResourceStrings.GetString(379090))

    End Sub

    Private Sub OpenHelpLinkFour(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterRegistrationNumberToolStripMenuItem.Click
        Try

            ' Runs when the enter-registration-number item is clicked. It starts a looked-up
            ' target and ignores any error.
            Process.Start(ResourceStrings.GetString(379120))
        Catch
        End Try

    End Sub

    Private Sub GiftCardUsageReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GiftCardUsageReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        ' Same pattern as the other gift card reports: reminder, load, then a guarded modal show.
        orForm.ShowGiftCardUsage()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If

    End Sub

    Private Sub LoyaltyPointsUsageReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoyaltyPointsUsageReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.LoadLoyaltyPointsReport()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub

    Private Sub DeletedTransactionReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeletedTransactionReportToolStripMenuItem1.Click
        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.LoadDeletedSalesReport()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub

    Private Sub DeletedAppointmentReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeletedAppointmentReportToolStripMenuItem1.Click
        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.LoadDeletedApptReport()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If

    End Sub

    Private Sub IgnoreClickSix(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The form shown for this menu item is loaded by LoadInvoiceSoldReport.
    ''' </summary>
    Private Sub SpecificClientAppointmentReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpecificClientAppointmentReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.LoadInvoiceSoldReport()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub

    Private Sub CliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CliToolStripMenuItem.Click

        AppointmentUtilities.ShowPendingReminder()
        If AppState.IsQueued Then
            AppointmentUtilities.ImportConfigFile()
        End If

        Dim orForm As New Reports.ReportForm()
        ' The report form's StartDate is set to today before RunClientHistoryReport(0) runs, so
        ' the history load starts from that date. The IsQueued import runs first, as in the
        ' appointment reports.
        orForm.StartDate.Value = Today
        orForm.RunClientHistoryReport(0)
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If


    End Sub

    Private Sub PrintUserManualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintUserManualToolStripMenuItem.Click

        Try
            Process.Start(ResourceStrings.GetString(379210))
        Catch
        End Try


    End Sub
    ''' <summary>
    ''' The form variable is named rForm here, but the pattern is the same as in the other report
    ''' handlers.
    ''' </summary>
    Private Sub ClientQuickListReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientQuickListReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()

        Dim rForm As New Reports.ReportForm()
        rForm.LoadClientQuickList2()
        If Not rForm.IsDisposed Then
            rForm.ShowDialog()
        End If
    End Sub

    Private Sub DailyTotalsReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyTotalsReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.LoadDailyTotals()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub
    Private Sub DailyFacilityListingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyFacilityListingToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.LoadFacilityReport()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' A new barcode print form is shown modally on each click.
    ''' </summary>
    Private Sub BarcodeLabelsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarcodeLabelsToolStripMenuItem.Click
        Dim BCForm As New App.Barcodes.BarcodePrintForm
        BCForm.ShowDialog()
    End Sub
    Private Sub StandingAppointmentReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StandingAppointmentReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.LoadStandingApptReport()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Shares the access string with Button2_Click. It opens the same close form set to today with
    ''' IsReviewOnly on, but skips the timer pause, the reconnect and the report.
    ''' </summary>
    Private Sub CashRegisterStatusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashRegisterStatusToolStripMenuItem.Click
        If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(11114), Nothing) Then Exit Sub

        Dim PrntForm As New CashDrawer3.CashDrawerCloseForm
        PrntForm.DateTimePicker1.Value = Today
        PrntForm.IsReviewOnly = True
        PrntForm.ShowDialog()
    End Sub

    Private Sub WordProcessingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WordProcessingToolStripMenuItem1.Click
        Try
            ' Process.Start returns Nothing when it does not start a new process resource. Only in
            ' that case does the second call start a fallback target with a looked-up argument. An
            ' exception from either call is swallowed.
            If Process.Start(ResourceStrings.GetString(379234)) Is Nothing Then
                Process.Start(ResourceStrings.GetString(379260), ResourceStrings.GetString(17482))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves four menu items, and all of them open the same looked-up target.
    ''' OpenWebsiteTwo through OpenWebsiteSix run the same body but have no Handles clause.
    ''' </summary>
    Private Sub OpenWebsiteOne(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        IntegratedCredit.Click,
        OrderCards.Click,
        TextMessaging.Click,
        OnlineAppts.Click

        Try
            Process.Start(ResourceStrings.GetString(343902))
        Catch
        End Try
    End Sub

    Private Sub OpenWebsiteTwo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.Start(ResourceStrings.GetString(343902))
        Catch
        End Try
    End Sub

    Private Sub OpenWebsiteThree(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.Start(ResourceStrings.GetString(343902))
        Catch
        End Try
    End Sub

    Private Sub OpenWebsiteFour(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.Start(ResourceStrings.GetString(343902))
        Catch
        End Try
    End Sub

    Private Sub OpenWebsiteFive(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.Start(ResourceStrings.GetString(343902))
        Catch
        End Try
    End Sub

    Private Sub OpenWebsiteSix(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.Start(ResourceStrings.GetString(343902))
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Same reminder, load and guarded-show pattern as the other report handlers.
    ''' </summary>
    Private Sub ClientReferralReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientReferralReportToolStripMenuItem.Click

        AppointmentUtilities.ShowPendingReminder()
        Dim orForm As New Reports.ReportForm()
        orForm.ShowClientReferrals()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If

    End Sub

    Private Sub EmployeeClientReferralReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeClientReferralReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim orForm As New Reports.ReportForm()
        orForm.ShowEmployeeClientReferrals()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If

    End Sub

    Private Sub ClientEmailReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientEmailReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim orForm As New Reports.ReportForm()
        orForm.LoadClientEmailReport()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub


    Private Sub MerchantWareVirtualTerminalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MerchantWareVirtualTerminalToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Records items taken for an employee. Stops while flag 2028 is off. BBEmpID stays 0 when the
    ''' employee picker is cancelled or returns id 0, and the method then exits before any item
    ''' selection.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If Not ResourceStrings.GetFlag(2028) Then Exit Sub
        Dim AddNewBB As New App.Employees3.EmployeeSelectionForm
        Dim BBEmpID As Integer

        If AddNewBB.ShowDialog() = Windows.Forms.DialogResult.OK Then
            BBEmpID = AddNewBB.SelectedEmployeeId
        End If

        If BBEmpID = 0 Then Exit Sub

        Dim PickRetail As New Backbar.BackbarSelectionForm
        ' The selection form is opened filtered. Both a cancel and an OK with a null
        ' _selectedItems list end the method before any database work.
        PickRetail._isFiltered = True

        If PickRetail.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If PickRetail._selectedItems Is Nothing Then
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        Dim BBADT As OleDbDataAdapter
        Dim PickedItem As AppointmentUtilities.Tally
        Dim EditBBRow As SolvaRex.SolvaRexDataSet.BackBarTxnLineRow
        Dim BBCB As OleDbCommandBuilder

        Dim DS As New SolvaRex.SolvaRexDataSet

        ' The command builder generates the insert command from this adapter's select query on
        ' AppState.SecondaryConnection. Update then sends all the new rows in one call.
        BBADT = New OleDbDataAdapter(ResourceStrings.GetString(379286), AppState.SecondaryConnection)

        BBCB = New OleDbCommandBuilder(BBADT)

        BBADT.Fill(DS)

        For Each PickedItem In PickRetail._selectedItems

            ' Each selected Tally becomes one new row stamped with Now, the chosen employee and
            ' TxnID and TxnLineID both 0. Fields are copied across names: Quantity into Retail_ID,
            ' Visits into Qty, Subtotal into Cost and Balance into WholesaleCost. For example,
            ' Quantity 12 and Visits 3 give Retail_ID 12 and Qty 3.
            EditBBRow = DS.BackBarTxnLine.NewRow()
            EditBBRow.TxnDate = Now
            EditBBRow.Emp_ID = BBEmpID
            EditBBRow.TxnID = 0
            EditBBRow.TxnLineID = 0
            EditBBRow.Retail_ID = PickedItem.Quantity
            EditBBRow.Qty = PickedItem.Visits
            EditBBRow.Cost = PickedItem.Subtotal
            EditBBRow.WholesaleCost = PickedItem.Balance

            DS.BackBarTxnLine.Rows.Add(EditBBRow)
            ' ApplyPayment runs inside the loop for each item, with the same Quantity and Visits
            ' values (12 and 3 in the example) and True. Every one of these calls has already run
            ' before the single Update saves the rows.
            AppointmentUtilities.ApplyPayment(PickedItem.Quantity, PickedItem.Visits, True)
        Next

        BBADT.Update(DS.BackBarTxnLine)
    End Sub


    ''' <summary>
    ''' Opens the same root-namespace CashDrawerForm as ShowRegistrationDialog. This menu item is
    ''' visible only while IsClosed is set.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        Dim SvGift As New Global.CashDrawer.CashDrawerForm

        SvGift.ShowDialog()

    End Sub

    Private Sub CanceledTxnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CanceledTxnReport.Click
        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.LoadCanceledTxnReport()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If

    End Sub

    Private Sub BackBarUsageReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackBarUsageReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        Dim orForm As New Reports.ReportForm()
        orForm.LoadBackBarReport()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub

    Private Sub AddExistingPreSaleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingPreSaleToolStripMenuItem.Click

        ' Requires screen access before the pre-sale form opens in continuous-entry mode
        ' (_continuousEntry = 1). Both dialog results end the method with no further work.
        If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(379366), Nothing) Then Exit Sub

        Dim PreSaleForm As New App.PrePaySales.PrePaySalesForm
        PreSaleForm._continuousEntry = 1
        If PreSaleForm.ShowDialog() = Windows.Forms.DialogResult.OK Then

        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' A new pre-pay form is shown modally with no access check, unlike the pre-pay reports below.
    ''' </summary>
    Private Sub LookUpPreSaleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpPreSaleToolStripMenuItem.Click
        Dim VBillF As New PrePayManagement.PrePayForm
        VBillF.ShowDialog()

    End Sub

    Private Sub PrePayAccountReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrePayAccountReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        ' The reminder runs before the access check, so it appears even when access is then
        ' denied. The two pre-pay handlers that follow use the same order and the same access
        ' string.
        If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(379400), Nothing) Then Exit Sub

        Dim orForm As New Reports.ReportForm()
        orForm.ShowPrePayAccount()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub

    Private Sub PrePayAccountListingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrePayAccountListingToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(379400), Nothing) Then Exit Sub

        Dim orForm As New Reports.ReportForm()
        orForm.ShowPrePaySales()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub

    Private Sub PrepaidActivityReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrepaidActivityReportToolStripMenuItem.Click
        AppointmentUtilities.ShowPendingReminder()
        If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(379400), Nothing) Then Exit Sub

        Dim orForm As New Reports.ReportForm()
        orForm.ShowPrePayActivity()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click

        Try

            ' Starts the same looked-up target as OpenHelpLinkOne.
            Process.Start(ResourceStrings.GetString(378586))
        Catch
        End Try
    End Sub

    Private Sub UpdateAdminMenuEnabled(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdminToolStripMenuItem.DropDownOpening
        ' Recomputed on each opening, like the Reports menu. Denied access disables the whole
        ' Admin drop-down.
        AdminToolStripMenuItem.DropDown.Enabled = AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(379428), Nothing)
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click

        AppointmentUtilities.ShowPendingReminder()

        Dim rORF As New Reports.ReportForm()
        ' Same reminder, load and guarded-show pattern.
        rORF.LoadSalesSummaryReport()
        If Not rORF.IsDisposed Then
            rORF.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Returns True once the looked-up program file exists, even if starting it then fails and an
    ''' error is shown, so callers do not fall back to the web link in that case. It returns False
    ''' in legacy mode, after a message, and when the file is missing.
    ''' </summary>
    Private Function TryLaunchExternalApp() As Boolean
        Dim LaunchDone As Boolean = False
        If AppState.HasLegacyMode Then
            MsgBox(ResourceStrings.GetString(379458))
            Return LaunchDone
        End If

        Dim AppPath As String

        AppPath = ResourceStrings.GetString(379540)


        If File.Exists(AppPath) Then
            Dim StartInfo As ProcessStartInfo

            ' Starts the program with a looked-up argument string and a fixed working directory.
            StartInfo = New ProcessStartInfo(AppPath, ResourceStrings.GetString(379620))
            StartInfo.WorkingDirectory = ResourceStrings.GetString(379640)
            LaunchDone = True
            Try
                Process.Start(StartInfo)
            Catch ex As Exception
                MsgBox(ResourceStrings.GetString(379688) & ex.Message)
            End Try
        End If


        Return LaunchDone

    End Function
    ''' <summary>
    ''' Stops while flag 2032 is off or access is denied. When TryLaunchExternalApp returns True,
    ''' nothing else runs.
    ''' </summary>
    Private Sub BillPaymentCheckingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BillPaymentCheckingToolStripMenuItem.Click
        If Not ResourceStrings.GetFlag(2032) Then Exit Sub
        If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(379760), Nothing) Then
            Exit Sub
        End If

        If TryLaunchExternalApp() Then
            Exit Sub
        End If
        ' A looked-up default target is used unless a file with a looked-up name exists in the
        ' application folder. In that case the file's full text replaces it, so that file's
        ' contents are what Process.Start receives.
        Dim strUniquePayPro As String = ResourceStrings.GetString(379796)
        If System.IO.File.Exists(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) + ResourceStrings.GetString(379882)) Then
            strUniquePayPro = System.IO.File.ReadAllText(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) + ResourceStrings.GetString(379882))
        End If

        Try
            Process.Start(strUniquePayPro)
        Catch ex As Exception
            MsgBox(ResourceStrings.GetString(379920))
        End Try
    End Sub

    Private Sub PayrollTaxesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayrollTaxesToolStripMenuItem.Click

        ' Same override-file scheme as the bill payment item, with its own default, file name and
        ' error text, but with no flag check and no external-program attempt.
        If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(379760), Nothing) Then
            Exit Sub
        End If

        Dim strUniquePayPro As String = ResourceStrings.GetString(380064)
        If System.IO.File.Exists(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) + ResourceStrings.GetString(380140)) Then
            strUniquePayPro = System.IO.File.ReadAllText(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) + ResourceStrings.GetString(380140))
        End If

        'Open New Internet Browser, if No default browser, then open IE
        Try
            Process.Start(strUniquePayPro)
        Catch ex As Exception
            MsgBox(ResourceStrings.GetString(380166))
        End Try

    End Sub

    Private Sub FinancialsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinancialsToolStripMenuItem.Click

    End Sub

    Private Sub FinancialsToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles FinancialsToolStripMenuItem.DropDownOpening

        Dim PasswordRequired As Boolean = False

        ' The single CheckScreenAccess result is copied to all four Financials items each time the
        ' menu opens.
        PasswordRequired = AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(379760), Nothing)

        PayrollTaxesToolStripMenuItem.Enabled = PasswordRequired
        BillPaymentCheckingToolStripMenuItem.Enabled = PasswordRequired

        UniqueAccountingPayrollToolStripMenuItem.Enabled = PasswordRequired
        PaycheckPayrollToolStripMenuItem.Enabled = PasswordRequired

    End Sub

    Private Sub IgnoreClickTen(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Has no Handles clause. It shows a new chart report form modally.
    ''' </summary>
    Private Sub ShowSubscriptionDialog(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim PayForm As New ChartReports.ChartReportForm
        PayForm.ShowDialog()

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only when AppState.IsSearching is set, and screen access passes, does a new chart form
        ' open, modeless, on each click. Otherwise a warning is shown.
        If AppState.IsSearching Then

            If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(380222), Nothing) Then Exit Sub

            Dim PayForm As New ChartReports.ChartReportForm
            PayForm.Show()


        Else
            MsgBox(ResourceStrings.GetString(378188), MsgBoxStyle.Exclamation)
        End If


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Opening the drop-down this way raises DropDownOpening, so the Reports access check still
        ' applies.
        ReportsToolStripMenuItem.ShowDropDown()
    End Sub


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        ' The flag test here is inverted compared with the earlier buttons: the method stops while
        ' flag 2036 is on.
        If ResourceStrings.GetFlag(2036) Then
            Exit Sub
        End If

        If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(379760), Nothing) Then
            Exit Sub
        End If

        ' With AppState.HasUpdate set, it starts a looked-up program in the application folder and
        ' ignores any error. Otherwise it uses the same override-file link as the payroll taxes
        ' item.
        If AppState.HasUpdate Then
            Try
                Process.Start(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) + ResourceStrings.GetString(327162))
            Catch ex As Exception

            End Try
        Else

            Dim strUniquePayPro As String = ResourceStrings.GetString(380064)
            If System.IO.File.Exists(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) + ResourceStrings.GetString(380140)) Then
                strUniquePayPro = System.IO.File.ReadAllText(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) + ResourceStrings.GetString(380140))
            End If

            'Open New Internet Browser, if No default browser, then open IE
            Try
                Process.Start(strUniquePayPro)
            Catch ex As Exception
                MsgBox(ResourceStrings.GetString(380166))
            End Try

        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' Stops while flag 2040 is on, or when access is denied, or when TryLaunchExternalApp
        ' returns True.
        If ResourceStrings.GetFlag(2040) Then
            Exit Sub
        End If

        If Not AppointmentUtilities.CheckScreenAccess(ResourceStrings.GetString(379760), Nothing) Then
            Exit Sub
        End If

        If TryLaunchExternalApp() Then
            Exit Sub
        End If

        If AppState.HasUpdate Then
            Try
                Process.Start(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) + ResourceStrings.GetString(327162))
            Catch ex As Exception

            End Try
        Else

            ' The first override file wins. The second looked-up file is read only when the first
            ' is missing, and the looked-up default is used only when neither exists.
            Dim strUniquePayPro As String = ResourceStrings.GetString(379796)
            If System.IO.File.Exists(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) + ResourceStrings.GetString(379882)) Then
                strUniquePayPro = System.IO.File.ReadAllText(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) + ResourceStrings.GetString(379882))
            Else
                If System.IO.File.Exists(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) + ResourceStrings.GetString(380250)) Then
                    strUniquePayPro = System.IO.File.ReadAllText(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) + ResourceStrings.GetString(380250))
                End If
            End If

            'Open New Internet Browser, if No default browser, then open IE
            Try
                Process.Start(strUniquePayPro)
            Catch ex As Exception
                MsgBox(ResourceStrings.GetString(380282))
            End Try

        End If
    End Sub

    Private Sub ShowAuditDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        ' Or evaluates both flags without short-circuiting. The purchase order form opens modally
        ' when either flag is set; otherwise the same warning as Button3 is shown.
        If AppState.IsHidden Or AppState.IsExpanded Then
            Dim TxCd As New PurchaseOrders.PurchaseOrderForm
            TxCd.ShowDialog()
        Else
            MsgBox(ResourceStrings.GetString(378188), MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub DeletedGiftCardReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeletedGiftCardReportToolStripMenuItem.Click

        ' Same reminder, load and guarded-show pattern as the other report handlers.
        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.LoadDeletedGiftReport()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If


    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        ' Loads the cash drawer report with no access check, then guards ShowDialog like the
        ' others.
        AppointmentUtilities.ShowPendingReminder()

        Dim orForm As New Reports.ReportForm()
        orForm.LoadCashDrawerReport()
        If Not orForm.IsDisposed Then
            orForm.ShowDialog()
        End If
    End Sub
End Class
End Namespace
