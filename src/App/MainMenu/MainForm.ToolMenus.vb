' Handles the main window's tool, report, export and maintenance menu clicks, each one opening a
' dialog, launching a target or running database or file work. Most report items follow one
' sequence: show any pending reminder through AppointmentUtilities, create a fresh report form,
' call one load method on it, then open it modally only if the form is not disposed. Launch items
' pass an aced string to Process.Start inside a Try whose Catch discards failures. The rebuild
' item closes this form's database connections, compacts, and reopens them in a fixed order. The
' setup-info sender mails files that include the names the two local export handlers write.
Imports System.IO

Namespace App.MainMenu
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Checks access with the aced(380418) key before exporting, and a False result ends the click.
    ''' The same key guards the two other ExportClientList items, and the three differ only in the
    ''' flag pair: (False, False) here, (True, False) for cell phones, (True, True) for email and
    ''' cell phones.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        If Utilities.AppointmentUtilities.CheckScreenAccess(Localization.ResourceStrings.aced(380418), Nothing) = False Then Exit Sub
        Utilities.AppointmentUtilities.ExportClientList(False, False)
    End Sub

    ''' <summary>
    ''' Loads totals for a range whose start and end are both the current moment, then shows the
    ''' form modally. Loading comes first because ShowDialog blocks until the form closes.
    ''' </summary>
    Private Sub TotalsReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TotalsReportToolStripMenuItem.Click
        Dim report As New TimeClockReports.TimeClockReportForm
        report.ShowTotalsReport(Now, Now)
        report.ShowDialog()
    End Sub

    ''' <summary>
    ''' Makes the employee panel visible before loading the detail report with -1 as the first
    ''' argument and Now as both dates. Unlike the Reports.ReportForm items, it shows the form
    ''' without an IsDisposed check.
    ''' </summary>
    Private Sub TimeClockDetailsReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimeClockDetailsReportToolStripMenuItem.Click
        Dim report As New TimeClockReports.TimeClockReportForm
        report.EmpPanel.Visible = True
        report.ShowDetailReport(-1, Now, Now)
        report.ShowDialog()
    End Sub

    ''' <summary>
    ''' This is the pattern most report items below share: pending reminder, fresh form, load call.
    ''' If the form is disposed by the time the load returns, ShowDialog would throw
    ''' ObjectDisposedException, so the modal display is skipped in that case.
    ''' </summary>
    Private Sub BonusPointsLoyaltyReportToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BonusPointsLoyaltyReportToolStripMenuItem1.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim report As New Reports.ReportForm
        report.LoadBonusPointsReport()
        If report.IsDisposed = False Then
            report.ShowDialog()
        End If
    End Sub

    Private Sub BoothRentalReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoothRentalReportToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim report As New Reports.ReportForm
        report.LoadBoothRentalReport()
        If report.IsDisposed = False Then
            report.ShowDialog()
        End If
    End Sub

    Private Sub ExportClientCellPhonesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportClientCellPhonesToolStripMenuItem.Click
        If Utilities.AppointmentUtilities.CheckScreenAccess(Localization.ResourceStrings.aced(380418), Nothing) = False Then Exit Sub
        Utilities.AppointmentUtilities.ExportClientList(True, False)
    End Sub

    Private Sub ClientServedReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClientServedReportToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim report As New Reports.ReportForm
        report.RunClientServedReport("")
        If report.IsDisposed = False Then
            report.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same reminder, load and disposed-check sequence, but on a SalesReports2 form
    ''' instead of Reports.ReportForm.
    ''' </summary>
    Private Sub InventorySalesTaxReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InventorySalesTaxReportToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim salesReport As New SalesReports2.SalesReportForm
        salesReport.LoadInvoicedTaxReport()
        If salesReport.IsDisposed = False Then
            salesReport.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Launches the aced(380446) target through the shell. Any exception from Process.Start, such
    ''' as a target with nothing registered to open it, is caught and dropped, so a failed launch
    ''' shows no message. The other launch items in this file use the same Try and empty Catch.
    ''' </summary>
    Private Sub OpenHelpLink(ByVal sender As Object, ByVal e As System.EventArgs) Handles AltMerchantwareLinkToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start(Localization.ResourceStrings.aced(380446))
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the other launch items, the target is read from Session.AppState.Remarks at click
    ''' time rather than from a fixed key. If it names nothing launchable, the exception is
    ''' discarded.
    ''' </summary>
    Private Sub MerchantwareLinkToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MerchantwareLinkToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start(Session.AppState.Remarks)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Try covers both construction and ShowDialog, so an exception while creating or running
    ''' the charge form is discarded and the click simply ends.
    ''' </summary>
    Private Sub StandAloneMerchantwareToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StandAloneMerchantwareToolStripMenuItem.Click
        Try
            Dim chargeForm As New CardPayment.CardChargeForm
            chargeForm.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Rolodex and vendor listing items share LoadVendorReport and differ only in its Boolean
    ''' argument: True here and False for the vendor listing below.
    ''' </summary>
    Private Sub RolodexListingReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RolodexListingReportToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim report As New Reports.ReportForm
        report.LoadVendorReport(True)
        If report.IsDisposed = False Then
            report.ShowDialog()
        End If
    End Sub

    Private Sub VendorListingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VendorListingToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim salesReport As New Reports.ReportForm
        salesReport.LoadVendorReport(False)
        If salesReport.IsDisposed = False Then
            salesReport.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Opens the vendor contacts form modally with no reminder and no access check.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim contacts As New Global.VendorContacts.VendorForm
        contacts.ShowDialog()
    End Sub

    Private Sub PrintGiftCardReceiptToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintGiftCardReceiptToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim receiptForm As New GiftCardReceipts.CertQueryForm
        receiptForm.ShowDialog()
    End Sub

    Private Sub MakeAppointmentReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MakeAppointmentReportToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim report As New Reports.ReportForm
        report.LoadMakeAppointmentReport()
        If report.IsDisposed = False Then
            report.ShowDialog()
        End If

    End Sub

    Private Sub PaycheckPayrollToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaycheckPayrollToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start(Localization.ResourceStrings.aced(380514))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try
            System.Diagnostics.Process.Start(Localization.ResourceStrings.aced(380602))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSupportPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles TechSupport.Click
        Try
            System.Diagnostics.Process.Start(Localization.ResourceStrings.aced(380722))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the path from the executable's folder plus the aced(327162) suffix, so the launched
    ''' file follows the install location. The + joins two strings here, so it acts as
    ''' concatenation.
    ''' </summary>
    Private Sub UniqueAccountingPayrollToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UniqueAccountingPayrollToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) + Localization.ResourceStrings.aced(327162))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim report As New Reports.ReportForm
        report.LoadInvSoldTaxReport()
        If report.IsDisposed = False Then
            report.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The IsDisposed check comes straight after construction with no load call between. It only
    ''' matters if the constructor itself leaves the form disposed.
    ''' </summary>
    Private Sub MessagingReportsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MessagingReportsToolStripMenuItem.Click
        Dim reminders As New App.Reminders.ReminderForm
        If reminders.IsDisposed = False Then
            reminders.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' RefreshReport runs before ShowDialog, so the report is refreshed before the modal display
    ''' begins. There is no IsDisposed check here.
    ''' </summary>
    Private Sub AccountInvoicesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccountInvoicesToolStripMenuItem.Click
        Dim accountReport As New AccountReports.AccountReportForm
        accountReport.RefreshReport()
        accountReport.ShowDialog()
    End Sub

    Private Sub ExportClientEmailAndCellPhonesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportClientEmailAndCellPhonesToolStripMenuItem.Click
        If Utilities.AppointmentUtilities.CheckScreenAccess(Localization.ResourceStrings.aced(380418), Nothing) = False Then Exit Sub
        Utilities.AppointmentUtilities.ExportClientList(True, True)
    End Sub

    Private Sub ImportTicketsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportTicketsToolStripMenuItem.Click
        Dim importForm As New ec.AppointmentImportForm
        importForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs three aced command strings through TryExecuteCommand in a fixed order, straight from
    ''' the click, with no prompt and no access check.
    ''' </summary>
    Private Sub DeleteTicketsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteTicketsToolStripMenuItem.Click
        Global.DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.aced(380798))
        Global.DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.aced(380836))
        Global.DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.aced(380882))
    End Sub

    Private Sub PurgeClientsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PurgeClientsToolStripMenuItem.Click
        Dim purgeForm As New App.CertPurge.CertPurgeForm
        purgeForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' SkinUI1 is switched off for the scheduler's modal lifetime and back on once ShowDialog
    ''' returns, because ShowDialog blocks until the scheduler closes. TodayDate receives Now as
    ''' text formatted with the aced(380934) pattern, not as a Date value.
    ''' </summary>
    Private Sub FacilityScheduleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FacilityScheduleToolStripMenuItem.Click
        Session.AppState.ReportSettings.SkinUI1.Active = False
        Dim scheduler As New AppointmentScheduler.SchedulerForm
        scheduler.TodayDate = Format$(Now, Localization.ResourceStrings.aced(380934))
        scheduler.ShowDialog()
        Session.AppState.ReportSettings.SkinUI1.Active = True
    End Sub

    Private Sub MultiDayEndofDayReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiDayEndofDayReportToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim report As New Reports.ReportForm
        report.LoadMultiDayCashReport("")
        If report.IsDisposed = False Then
            report.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Uses its own access key, aced(11114), rather than the export key. SelectedDate gets Today,
    ''' which has a zero time of day.
    ''' </summary>
    Private Sub StatsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatsToolStripMenuItem.Click
        If Utilities.AppointmentUtilities.CheckScreenAccess(Localization.ResourceStrings.aced(11114), Nothing) = False Then Exit Sub
        Dim priceForm As New ServicePriceReports.ServicePriceLevelForm
        priceForm.SelectedDate = Today
        priceForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Access is checked with the aced(380956) key before the employee lookup form opens.
    ''' </summary>
    Private Sub OpenEmployeePass(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetEmployeePassCodesToolStripMenuItem.Click
        If Utilities.AppointmentUtilities.CheckScreenAccess(Localization.ResourceStrings.aced(380956), Nothing) = False Then Exit Sub
        Dim lookupForm As New EmployeeLookup.EmployeeLookupForm
        lookupForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Options open only after the password dialog returns OK. The Gifts caption is then recomputed
    ''' from SysFlag8. The caption text used for a set flag differs from the one
    ''' GiftsToolStripMenuItem_Click sets, and clicking the Gifts menu replaces it.
    ''' </summary>
    Private Sub SystemMaintenanceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SystemMaintenanceToolStripMenuItem.Click
        Dim passwordForm As New Global.Prompts.PasswordDialog
        ' Any result other than OK, such as Cancel or closing the dialog, skips both the options
        ' form and the caption refresh.
        If passwordForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim settingsForm As New OptionsForms.OptionsForm
            settingsForm.ShowDialog()
            ' The flag is read only after the options form closes, so a SysFlag8 change made there
            ' shows in the caption at once.
            If Session.AppState.SysFlag8 Then
                GiftsToolStripMenuItem.Text = ((Localization.ResourceStrings.aced(374026)))
            Else
                GiftsToolStripMenuItem.Text = ((Localization.ResourceStrings.aced(353356)))
            End If

        End If

    End Sub

    ''' <summary>
    ''' Has no Handles clause and an empty body, so nothing in this file connects it to a control
    ''' and calling it has no effect. OnSpacerClickB and OnSpacerClickC below are the same.
    ''' </summary>
    Private Sub OnSpacerClickA(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub RebuildDataFileToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RebuildDataFileToolStripMenuItem1.Click
        ' Continues only when acec(2044) returns True. The export and send items below use the
        ' opposite test and return when their acec call is True.
        If Not Localization.ResourceStrings.acec(2044) Then Return
        ' A Tier of 0 ends the rebuild with a critical message before any connection is touched.
        If Session.AppState.Tier = 0 Then
            MsgBox(((Localization.ResourceStrings.aced(380982))), MsgBoxStyle.Critical, Nothing)
            Exit Sub
        Else
            ' When EnableAlerts is set, two commands run first, while every connection is still
            ' open. After the closes below they would have no open connection.
            If Session.AppState.EnableAlerts Then
                Global.DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.aced(381084))
                Global.DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.aced(381122))
            End If
            ' Other forms close first, then the secondary connection, this form's connection and
            ' the backup connection, so none of them is open while CompactAndCopyDatabase(0, True)
            ' runs.
            Utilities.AppointmentUtilities.CloseOtherForms(Me)
            Session.AppState.SecondaryConnection.Close()
            OleDbConnection1.Close()
            Session.AppState.BackupConnection.Close()
            Try
                Utilities.AppointmentUtilities.CompactAndCopyDatabase(0, True)

            Catch ex As Exception
                ' On failure the message places ex.Message between two aced strings. The
                ' connections are then reopened in the same order as on success before the method
                ' exits, so the form keeps working either way.
                MsgBox(((Localization.ResourceStrings.aced(381168) & ex.Message & Localization.ResourceStrings.aced(375730))), MsgBoxStyle.OkOnly, Nothing)
                OleDbConnection1.Open()
                ' SecondaryConnection is pointed at OleDbConnection1 rather than reopened by
                ' itself, so after either path both names refer to the same connection object.
                Session.AppState.SecondaryConnection = OleDbConnection1
                Session.AppState.BackupConnection.Open()
                Exit Sub
            End Try
            ' The success path repeats the reopen sequence from the Catch, so a change to one
            ' needs the same change in the other.
            OleDbConnection1.Open()
            Session.AppState.SecondaryConnection = OleDbConnection1
            Session.AppState.BackupConnection.Open()
            MsgBox(((Localization.ResourceStrings.aced(381212))), MsgBoxStyle.OkOnly, Nothing)
        End If
    End Sub

    Private Sub ExportEmployeeNames(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportEmployeesToolStripMenuItem.Click
        If Localization.ResourceStrings.acec(2048) Then Return
        Dim employeeRow As SolvaRex.SolvaRexDataSet.EmployeeRow
        Dim employeeData As New SolvaRex.SolvaRexDataSet
        ' The dataset created by New is replaced by the one FillPbDataSet returns from its two
        ' aced arguments.
        employeeData = Global.DataAccess.DatabaseHelper.FillPbDataSet(((Localization.ResourceStrings.aced(381288))), ((Localization.ResourceStrings.aced(27014))))
        Dim employeeName As String = ""
        ' File.CreateText creates the file or overwrites an existing one, so each run starts the
        ' list afresh in the executable's folder. The setup-info sender below attaches the same
        ' aced(381520) name.
        Dim writer As StreamWriter = File.CreateText(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) & ((Localization.ResourceStrings.aced(381520))))
        For Each employeeRow In employeeData.Employee.Rows
            ' Names are trimmed and blank ones skipped. For example, rows " Ann ", "" and "Bo"
            ' produce two lines, Ann and Bo.
            employeeName = employeeRow.Name.Trim()
            If employeeName.Length = 0 Then
                Continue For
            End If

            writer.WriteLine(employeeName)
            ' Flushing after each line writes every name to disk as it is written, rather than
            ' only at Close.
            writer.Flush()
        Next
        writer.Close()
        ' After Close releases the file, the shell opens it with whatever program is associated
        ' with it.
        System.Diagnostics.Process.Start(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) & ((Localization.ResourceStrings.aced(381520))))
    End Sub

    Private Sub ExportServiceReport(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportServicesToolStripMenuItem.Click
        If Localization.ResourceStrings.acec(2052) Then Return
        Dim serviceRow As SolvaRex.SolvaRexDataSet.ServiceRow
        Dim serviceData As New SolvaRex.SolvaRexDataSet
        serviceData = Global.DataAccess.DatabaseHelper.FillPbDataSet(((Localization.ResourceStrings.aced(381560))), ((Localization.ResourceStrings.aced(17904))))
        Dim line As String = ""
        Dim serviceCount As Integer = 0
        Dim writer As StreamWriter = File.CreateText(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) & ((Localization.ResourceStrings.aced(381762))))
        For Each serviceRow In serviceData.Service.Rows
            line = serviceRow.Description
            ' Null duration and cost are set to zero on the in-memory row before the blank check,
            ' so skipped rows also get these defaults. The typed row getters used below throw on a
            ' null value.
            If serviceRow.IsdurationNull() Then serviceRow.duration = 0
            If serviceRow.IscostNull() Then serviceRow.cost = 0.0D
            ' Description is not trimmed, so only a zero-length description is skipped and one
            ' made of spaces is still written.
            If line.Length = 0 Then
                Continue For
            End If

            ' serviceCount rises only for written services, so skipped rows leave no gaps in the
            ' numbering. Str$ keeps a leading space for the sign of a non-negative number, so the
            ' third written service starts its block with " 3" followed by the aced(381802) text.
            serviceCount = serviceCount + 1
            writer.WriteLine(Str$(serviceCount) & ((Localization.ResourceStrings.aced(381802))))
            ' Each service produces four lines in order: the number line, the description, the
            ' aced(381838) text plus duration, and the aced(381854) text plus cost formatted with
            ' the aced(4934) pattern.
            writer.WriteLine(line)
            line = ((Localization.ResourceStrings.aced(381838))) & serviceRow.duration
            writer.WriteLine(line)
            line = ((Localization.ResourceStrings.aced(381854))) & Format$(serviceRow.cost, ((Localization.ResourceStrings.aced(4934))))
            writer.WriteLine(line)
            writer.Flush()
        Next
        writer.Close()
        System.Diagnostics.Process.Start(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) & ((Localization.ResourceStrings.aced(381762))))
    End Sub

    Private Sub BillingPaymentToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BillingPaymentToolStripMenuItem.Click
        ' The cash drawer form is never shown; it is only assigned to the payment form's
        ' _paymentPoster before that form opens with an empty amount box.
        Dim rec As New CashDrawer2.CashDrawerForm()
        Dim payForm As New OnAccountPayments.OnAccountForm()
        payForm.Amount.Text = ""
        payForm._paymentPoster = rec
        payForm.ShowDialog()
    End Sub

    Private Sub EmployeeStandingReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmployeeStandingReportToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim report As New Reports.ReportForm
        report.LoadEmployeeStanding()
        If report.IsDisposed = False Then
            report.ShowDialog()
        End If
    End Sub

    Private Sub OnSpacerClickB(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub EmployeeCommisionAndDeductionsReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmployeeCommisionAndDeductionsReportToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim report As New Reports.ReportForm
        report.LoadCommissionReportWithBooth()
        If report.IsDisposed = False Then
            report.ShowDialog()
        End If
    End Sub

    Private Sub OnSpacerClickC(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ManageClientsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManageClientsToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim mergeForm As New App.ClientMerge.ClientMergeForm
        mergeForm.ShowDialog()
    End Sub

    Private Sub BestMovingReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BestMovingReportToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim salesReport As New SalesReports2.SalesReportForm
        salesReport.LoadBestMoverReport()
        If salesReport.IsDisposed = False Then
            salesReport.ShowDialog()
        End If
    End Sub

    Private Sub ClientListingServiceReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClientListingServiceReportToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim cltlist As New Global.Reporting.ReportSelectionForm
        If cltlist.IsDisposed = False Then
            cltlist.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Shows a wait cursor for the four steps. If any step throws, the remaining steps are skipped
    ''' and the exception is discarded, but the cursor reset after the Try still runs. The name and
    ''' service exports get True here, where the setup-info sender passes False.
    ''' </summary>
    Private Sub EmailExportToUniqueToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailExportToUniqueToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Utilities.AppointmentUtilities.ExportEmployeeNames(True)
            Utilities.AppointmentUtilities.ExportServices(True)
            Utilities.AppointmentUtilities.ExportClientsToFile(False, False, True)
            Utilities.AppointmentUtilities.DeleteTempFiles()
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SetAllServicesToTaxableToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetAllServicesToTaxableToolStripMenuItem.Click
        ' A zero Discount ends the item with a message and no prompt.
        If Session.AppState.Discount = 0 Then
            MsgBox(((Localization.ResourceStrings.aced(381872))))
            Exit Sub
        End If

        ' The prompt and the command both use Discount times 100. With Discount 0.25, the prompt
        ' shows 25 between its two aced strings and the command text gets 25 between aced(382222)
        ' and aced(382284). The command runs only on Yes.
        If MsgBox(((Localization.ResourceStrings.aced(382068))) & 100 * Session.AppState.Discount & ((Localization.ResourceStrings.aced(5650))), MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.Yes Then Global.DataAccess.DatabaseHelper.TryExecuteCommand(((Localization.ResourceStrings.aced(382222))) & Session.AppState.Discount * 100 & ((Localization.ResourceStrings.aced(382284))))
    End Sub

    ''' <summary>
    ''' This is the same disposed guard, written as an early Exit Sub after loading.
    ''' </summary>
    Private Sub ClientVisitationReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClientVisitationReportToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim report As New Reports.ReportForm
        report.LoadClientQuickList()
        If report.IsDisposed Then Exit Sub
        report.ShowDialog()
    End Sub

    Private Sub AppointmentPhoneListingReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AppointmentPhoneListingReportToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        ' When IsQueued is set, the config file import finishes before the report form is built
        ' and loaded.
        If Session.AppState.IsQueued Then
            Utilities.AppointmentUtilities.ImportConfigFile()
        End If
        Dim report As New Reports.ReportForm
        report.LoadAppointmentReport(True)
        If report.IsDisposed Then Exit Sub
        report.ShowDialog()
    End Sub

    Private Sub SendAppointmentSetupInfoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendAppointmentSetupInfoToolStripMenuItem.Click
        If Localization.ResourceStrings.acec(2056) Then Return

        'Perform Reports
        Dim report As New Reports.ReportForm
        ' Each export uses its own ReportForm. Neither form is shown, and the second is disposed
        ' once its export returns.
        report.ExportAppointmentPdf()
        report = New Reports.ReportForm
        report.ExportMakeAppointmentReport()
        report.Dispose()

        ' Enabled is set True here whatever the report exports left it as, before the client,
        ' employee and service files are written.
        Me.Enabled = True
        Utilities.AppointmentUtilities.ExportClientsToAppFolder()
        Utilities.AppointmentUtilities.ExportEmployeeNames(False)
        Utilities.AppointmentUtilities.ExportServices(False)
        Utilities.AppointmentUtilities.ExportClientsToFile(False, False, False)
        Dim mailer As New AppointmentMail.AppointmentMailer
        Dim emfnames As String
        ' emfnames collects six paths, each under the executable's folder, joined by the
        ' aced(140688) separator. The aced(381520) and aced(381762) names match the files the
        ' employee and service export handlers in this file write.
        emfnames = GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) & ((Localization.ResourceStrings.aced(109448)))
        emfnames = emfnames & ((Localization.ResourceStrings.aced(140688))) & GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) & ((Localization.ResourceStrings.aced(381520)))
        emfnames = emfnames & ((Localization.ResourceStrings.aced(140688))) & GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) & ((Localization.ResourceStrings.aced(381762)))
        emfnames = emfnames & ((Localization.ResourceStrings.aced(140688))) & GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) & ((Localization.ResourceStrings.aced(382352)))
        emfnames = emfnames & ((Localization.ResourceStrings.aced(140688))) & GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) & ((Localization.ResourceStrings.aced(382386)))
        emfnames = emfnames & ((Localization.ResourceStrings.aced(140688))) & GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) & ((Localization.ResourceStrings.aced(109648)))
        ' The second and third arguments are the same text: State, then aced(382430), then Now
        ' formatted with aced(1816). The last argument is an empty string.
        mailer.SendViaFixedServer(emfnames, Session.AppState.State & ((Localization.ResourceStrings.aced(382430))) & Format$(Now, ((Localization.ResourceStrings.aced(1816)))), Session.AppState.State & ((Localization.ResourceStrings.aced(382430))) & Format$(Now, ((Localization.ResourceStrings.aced(1816)))), "")
    End Sub

    Private Sub ActiveEmployeeWorkScheduleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActiveEmployeeWorkScheduleToolStripMenuItem.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim report As New Reports.ReportForm
        report.LoadEmployeeSchedule()
        If report.IsDisposed Then Exit Sub
        report.ShowDialog()
    End Sub

    Private Sub ingenicohelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ingenicohelp.Click
        Try
            System.Diagnostics.Process.Start(((Localization.ResourceStrings.aced(382458))))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ingenico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ingenico.Click
        Try
            System.Diagnostics.Process.Start(((Localization.ResourceStrings.aced(382562))))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The disposed check follows construction directly, and no load call runs before the modal
    ''' display.
    ''' </summary>
    Private Sub EmployeeScheduledTimeOffReportToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmployeeScheduledTimeOffReportToolStripMenuItem1.Click
        Utilities.AppointmentUtilities.ShowPendingReminder()
        Dim timeOffReport As New TimeOffReports.TimeOffReportForm
        If timeOffReport.IsDisposed Then Exit Sub
        timeOffReport.ShowDialog()
    End Sub

    Private Sub GiftsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GiftsToolStripMenuItem.Click
        ' Submenu visibility is recomputed from SysFlag4 and SysFlag8 on every click of the Gifts
        ' menu, so flag changes appear the next time it opens. SysFlag8 controls both pre-sale
        ' items together.
        AddExistingGiftCardToolStripMenuItem.Visible = Session.AppState.SysFlag4
        AddExistingPreSaleToolStripMenuItem.Visible = Session.AppState.SysFlag8
        LookUpPreSaleToolStripMenuItem.Visible = Session.AppState.SysFlag8
        ' With SysFlag8 clear, both this handler and the options path set the same aced(353356)
        ' caption.
        If Session.AppState.SysFlag8 Then
            GiftsToolStripMenuItem.Text = ((Localization.ResourceStrings.aced(382656)))
        Else
            GiftsToolStripMenuItem.Text = ((Localization.ResourceStrings.aced(353356)))
        End If
    End Sub

    ''' <summary>
    ''' Uses the same launch pattern with the aced(382712) target, and any failure is discarded.
    ''' </summary>
    Private Sub NabVelocityLoginToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NabVelocityLoginToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start(((Localization.ResourceStrings.aced(382712))))
        Catch ex As Exception
        End Try
    End Sub

End Class
End Namespace
