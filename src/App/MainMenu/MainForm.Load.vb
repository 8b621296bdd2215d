' Brings the application from startup to a usable main window, then opens child forms from the
' menu and buttons. The Load handler turns command-line executable names into AppState flags and
' compacts the database. It then upgrades the stored schema version step by step, runs first-time
' account setup and copies email and sync settings into AppState. It decides activation and expiry
' through dialogs, a server import and a one-day grace rule, then shows or hides menu items from
' the flags. Later steps read AppState values set earlier, so their order matters;
' GetApplicationFolder supplies the folder prefix for every marker-file check.
Imports C1.Win.C1FlexGrid
Imports System.Data.OleDb
Imports System.IO
Imports System.Math
Imports C1.C1Excel
Imports C1.Win.C1Report
Imports System.Net.Mail
Imports Session
Imports Utilities
Imports PosMaintenance
Imports LicenseActivation
Imports App.Forms
Imports Licensing
Imports EmailSettingsUi
Imports Ini
Imports AppointmentApp
Imports App.Employees
Imports ClientManagement
Imports TicketManagement
Imports GiftCertificates3
Imports PasswordDialogs
Imports DataAccess
Namespace App.MainMenu
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once when the form loads, and any step may end startup by setting BypassExitChecks and
    ''' closing the form. The parameters are named the other way round from the usual pattern: e is
    ''' the sender and s the event arguments. Several steps close and reopen OleDbConnection1, and
    ''' after a schema upgrade or first-time setup AppState.SecondaryConnection refers to that same
    ''' object.
    ''' </summary>
    Private Sub OnFormLoad(ByVal e As Object, ByVal s As System.EventArgs) Handles MyBase.Load
        ' [try] is set to True and not reassigned in this handler, so the email-settings block
        ' further down is entered whether or not IsExpanded is set.
        Dim [try] As Boolean
        ' x only receives the row counts returned by EmailAdapter.Update.
        Dim x As Integer
        [try] = True


        AppState.ApplyTierLimits()


        'If the right app file was selected from the command line, set appropriate flag
        If My.Application.CommandLineArgs.Count > 0 Then
            Dim i As Integer
            Dim cline As String
            i = 0
            cline = ""
            ' Each argument is upper-cased and wrapped in "!" marks. For example, the arguments
            ' vladviq.exe and x give "!VLADVIQ.EXE!!X!", so a test such as Contains("!ADVIQ.EXE!")
            ' matches only a whole argument and not the tail of VLADVIQ.EXE.
            For i = 0 To My.Application.CommandLineArgs.Count - 1
                cline = cline & "!" & My.Application.CommandLineArgs(i).ToUpper & "!"
            Next


            ' This name turns off CanDelete and shows a warning, but loading continues.
            If cline.Contains("!VLADVIQ.EXE!") Then
                AppState.CanDelete = False
                MsgBox("This executable cannot be used for this application version", MsgBoxStyle.Exclamation)
            End If

            If cline.Contains("!MEDSPALITE.EXE!") Then
                AppState.EnableAlerts = True
            End If

            If cline.Contains("!MEDSPAADV.EXE!") Then
                AppState.EnableAudit = True
            End If

            ' VLADVIQ.EXE is listed separately because the delimited match for ADVIQ.EXE would not
            ' find it.
            If cline.Contains("!ADVIQ.EXE!") Or cline.Contains("!VLADVIQ.EXE!") Then
                AppState.EnableSync = True
            End If

            If cline.Contains("!SCHEDULER.EXE!") Or cline.Contains("!RSCHED.EXE!") Then
                AppState.EnableBackup = True
            End If

        End If

        ' Compaction runs only when sync is off. The connection is closed first so the database
        ' file is free, and Finally reopens it even if compaction throws. The outer Catch swallows
        ' any error so loading goes on.
        If AppState.EnableSync = False Then

            Try
                OleDbConnection1.Close()
                Try
                    AppointmentUtilities.CompactAndCopyDatabase(0, False)
                Finally
                    OleDbConnection1.Open()
                End Try


            Catch ex As Exception

            End Try

        End If

        ' Stores this form in AppState so other code can reach it.
        AppState.ReportSettings = Me


        My.MySettings.Default.Reload()

        ' Turns white pixels transparent, then assigns the bitmap back to the image so the control
        ' shows the result.
        Dim b As Bitmap = CType(TechSupport.Image, Bitmap)
        b.MakeTransparent(Color.White)
        TechSupport.Image = b



        ' Both extra connections are new objects built from the main connection string, so they
        ' can be opened and closed separately from OleDbConnection1.
        AppState.SecondaryConnection = New OleDbConnection(OleDbConnection1.ConnectionString)
        AppState.BackupConnection = New OleDbConnection(OleDbConnection1.ConnectionString)
        ' Loads SysVals into the dataset. The upgrade check, the UName test and LoadSystemValues
        ' all read its first row.
        sysvalsAdapter.Fill(SolvaRex)


        'check for the registration file in the app folder and report hardware mismatch
        AppState.HasUpdate = File.Exists((Me.GetApplicationFolder(Application.ExecutablePath) & "Registration.dll")) And File.Exists((Me.GetApplicationFolder(Application.ExecutablePath) & "SolvaRex.mdb"))
        ' UserName holds the full path of the registration file, not a person's name.
        AppState.UserName = (Me.GetApplicationFolder(Application.ExecutablePath) & "Registration.dll")

        ' HasUpdate is True only when both files exist. A failed link check shows a message and
        ' clears the flag, which also skips the audit entry and employee load near the end of the
        ' handler.
        If AppState.HasUpdate = True And AppState.EnableSync = False Then

            If AppointmentUtilities.RunLinkCheck() = False Then
                MsgBox("The registration model is not valid for this computer. Please contact ObvaRen for assistance")
                AppState.HasUpdate = False
            End If

        End If

        ' In sync mode the version check and schema upgrade are skipped entirely.
        If AppState.EnableSync Then
        Else
            If SolvaRex.SysVals.Rows.Count > 0 Then


                Dim ld As Integer

                ld = CInt(SolvaRex.SysVals.Rows(0)("DBVersionNumber"))

                'Database auto upgrade
                If ld = 100 Then

                    ' With stored version 100 and both marker files present, the application is
                    ' restarted and IsPaused is set. IsPaused is acted on below only if at least
                    ' one migration step runs.
                    If File.Exists("c:\obvaren\gotlocal.pgg") Then

                        If File.Exists((Me.GetApplicationFolder(Application.ExecutablePath) & "filescan.pgg")) Then

                            RestartApplication()

                            AppState.IsPaused = True


                        End If

                    End If

                End If

                Dim ism As Boolean
                ism = False

                'loop thru with every version number and keep upgrading until you reach the last number
                Do Until ld >= AppState.BuildNumber
                    ' Each step receives the current version and returns the version it reached.
                    ' The loop ends once the value reaches or passes BuildNumber. For example, a
                    ' stored 98 with build 100 runs steps until the returned value is 100 or more;
                    ' a stored version already at the build runs none and leaves ism False.
                    ld = DataMaintenance.RunMigrationStep(ld, OleDbConnection1)
                    ism = True

                Loop
                If ism Then
                    ' After an upgrade, other forms are closed and all three connections are
                    ' released so the file can be compacted. A failure here shows a message, but
                    ' the handler carries on.
                    AppointmentUtilities.CloseOtherForms(Me)

                    AppState.SecondaryConnection.Close()
                    OleDbConnection1.Close()
                    AppState.BackupConnection.Close()
                    Try
                        AppointmentUtilities.CompactAndCopyDatabase(0, False)
                    Catch ex As Exception
                        MsgBox("Database error:" & ex.Message & "Please have your network manager or use your client support to resolve this error.  You should be able to fix most of these errors by checking your workstation rights or contacting your network manager. Click Ok to exit the software.")
                    End Try

                    ' In the paused case the form closes without running its exit checks.
                    ' Otherwise it waits for the file changes and reopens, and the secondary
                    ' connection now points at OleDbConnection1 itself.
                    If AppState.IsPaused = True Then
                        MsgBox("The software has completed the downloading of the files.  Please reopen and run the software from the downloaded location of c:\obvaren.")
                        Me.BypassExitChecks = True
                        Me.Close()
                        Exit Sub
                    Else
                        System.Threading.Thread.Sleep(10000) 'wait 10 seconds for the file changes to resolve
                        OleDbConnection1.Open()
                        AppState.SecondaryConnection = OleDbConnection1
                        AppState.BackupConnection.Open()
                    End If

                End If

                ' Clearing before refilling makes the upgraded values replace the old rows instead
                ' of merging with them.
                SolvaRex.SysVals.Clear()

                sysvalsAdapter.Fill(SolvaRex)
            End If
        End If

        'see if the patch file is still there from an update patch application

        If File.Exists((Me.GetApplicationFolder(Application.ExecutablePath) & "JustUSKillCall.png")) Then
            ' The marker file is a one-time signal: it writes a log entry, deletes the file so
            ' this runs only once, then reloads SysVals.
            DatabaseHelper.TryExecuteCommand("Application updated")
            System.IO.File.Delete(Me.GetApplicationFolder(Application.ExecutablePath) & "JustUSKillCall.png")
            SolvaRex.SysVals.Clear()
            sysvalsAdapter.Fill(SolvaRex)
        End If

        'see if the patch file is still there from an update patch application
        If File.Exists((Me.GetApplicationFolder(Application.ExecutablePath) & "MBBACC")) Then
            ' Works the same way as the previous marker, with its own log text and file name.
            DatabaseHelper.TryExecuteCommand("Serial Configuration")
            System.IO.File.Delete(Me.GetApplicationFolder(Application.ExecutablePath) & "MBBACC")
            SolvaRex.SysVals.Clear()
            sysvalsAdapter.Fill(SolvaRex)
        End If


        ' Writes a separator, a start line, and a line holding the current time formatted twice
        ' with no separator between, followed by dashes.
        DatabaseHelper.TryExecuteCommand("-----------------------")
        DatabaseHelper.TryExecuteCommand("Starting")
        DatabaseHelper.TryExecuteCommand("" & Strings.Format(Now, "MM/dd/yyyy HH:mm:ss") & "" & Strings.Format(Now, "MM/dd/yyyy HH:mm:ss") & "-----------------------")

        ' Sets the tier and the trial and legacy flags tested by the following lines.
        Me.LoadSystemValues()
        ' Trial, legacy and tier-0 installs never run in sync mode and never show hints.
        If AppState.HasTrialMode = True Or AppState.HasLegacyMode = True Or AppState.Tier = 0 Then
            AppState.EnableSync = False
            AppState.ShowHints = False
        End If
        ' Only tiers 0, 1 and 3 act here; the branches for 2, 4 and 5 are empty. The activation
        ' dialog is skipped when alerts or legacy mode are on. A No result or any exception ends
        ' startup.
        Select Case AppState.Tier

            Case 0, 1, 3

                If AppState.EnableAlerts = False Then
                    If AppState.HasLegacyMode = False Then
                        'force scheduling to only expire if they are not using medicalite
                        Try
                            AppState.ConnectionSettings = New ActivationForm
                            Dim rpa As DialogResult = AppState.ConnectionSettings.ShowDialog
                            If rpa = DialogResult.No Then 'terminate the program
                                Me.BypassExitChecks = True
                                Me.Close()
                                Exit Sub
                            End If
                        Catch ex As Exception
                            Me.BypassExitChecks = True
                            Me.Close()
                            Exit Sub
                        End Try
                    End If

                End If

            Case 2

            Case 4


            Case 5

        End Select
        ' Tier 5 turns on the expanded menus and AllowExport, which later forces the licence path
        ' and reads a hardware id.
        If AppState.Tier = 5 Then
            AppState.IsExpanded = True
            AppState.AllowExport = True
        End If


        ' Reads the tier before it is normalised below, so tiers 3 and up get IsHidden. The next
        ' lines then map 0 and 2 to 1; for example, tier 2 leaves IsHidden False and becomes tier
        ' 1.
        If AppState.Tier > 2 Then AppState.IsHidden = True

        AppState.IsSearching = File.Exists(Me.GetApplicationFolder(Application.ExecutablePath) & "EndTimeEdited.png") Or AppState.HasLegacyMode
        If AppState.Tier = 0 Then AppState.Tier = 1
        If AppState.Tier = 2 Then AppState.Tier = 1

        ' A null UName marks a first run. Connections are cycled as after an upgrade, with errors
        ' ignored. A new identifier is generated, and the settings dialog must not be cancelled.
        If SolvaRex.SysVals.Rows(0).IsNull("UName") Then 'prompt for new username/password
            Try
                AppState.SecondaryConnection.Close()
                OleDbConnection1.Close()
                System.Threading.Thread.Sleep(10000) 'wait 10 seconds for the file changes to resolve
                OleDbConnection1.Open()
                AppState.SecondaryConnection = OleDbConnection1

            Catch ex As Exception

            End Try

            Dim guu As Guid
            guu = New Guid
            AppState.ServerName = System.Guid.NewGuid.ToString()
            ' A GUID string in its standard 36-character form has its last group starting at index
            ' 24, so this keeps those final 12 hex digits.
            AppState.ServerName = AppState.ServerName.Substring(24, 12)
            Dim rpa As DialogResult
            Dim UserPass As New SettingsForm
            rpa = UserPass.ShowDialog
            If rpa = DialogResult.Cancel Then 'terminate the program
                Me.BypassExitChecks = True
                Me.Close()
                Exit Sub
            End If

            sysvalsAdapter.Fill(SolvaRex)

            ' Writes the generated identifier into the in-memory row, which the next statement
            ' reads back.
            SolvaRex.SysVals.Rows(0)("UName") = AppState.ServerName


        End If

        ' Runs on both paths, so ServerName always comes from the stored or newly set UName.
        AppState.ServerName = SolvaRex.SysVals.Rows(0)("UName")


        EmailAdapter.Fill(AppState.SettingsCache)
        EmailTemplatesAdapter.Fill(AppState.SettingsCache)
        EmailRulesAdapter.Fill(AppState.SettingsCache)
        ' These values come from the first EmailRules row, so that table must hold at least one
        ' row.
        AppState.IsApproved = CBool(AppState.SettingsCache.EmailRules.Rows(0)("CheckForProd"))
        AppState.IsSyncing = CBool(AppState.SettingsCache.EmailRules.Rows(0)("EmailConfigured"))
        AppState.LastSync = CDate(AppState.SettingsCache.EmailRules.Rows(0)("LastEmailCheck"))
        AppState.NextSync = CDate(AppState.SettingsCache.EmailRules.Rows(0)("LastUpdateCheck"))
        AppState.IsOnline = CBool(AppState.SettingsCache.EmailRules.Rows(0)("AutoDownload"))
        AppState.Hint = CStr(AppState.SettingsCache.EmailRules.Rows(0)("DownloadFolder"))
        AppState.IsLocal = CBool(AppState.SettingsCache.EmailRules.Rows(0)("SkipUpdateCheck"))
        ' The stored interval is in minutes; for example, 5 becomes 300000 ms.
        Timer1.Interval = AppState.SettingsCache.EmailRules.Rows(0)("TimerInterval") * 60000

        ' Trial installs drop the stored user name and password. The same clearing is repeated
        ' after they are reloaded below.
        If AppState.IsTrial Then
            AppState.Details = ""

            AppState.Summary = ""
        End If
        AppState.SkipIntro = AppState.SkipIntro And Not AppState.EnableSync
        ' Expanded mode overrides the stored interval with one minute.
        If AppState.IsExpanded = True Then Timer1.Interval = 60000
        PPDataAdapter.Fill(SolvaRex)
        Dim ppk As Global.SolvaRex.SolvaRexDataSet.PrinterPrefsRow
        ' Only the first printer-preferences row is applied.
        ppk = DirectCast(SolvaRex.PrinterPrefs.Rows(0), Global.SolvaRex.SolvaRexDataSet.PrinterPrefsRow)
        AppointmentUtilities.ApplyPrinterSettings(ppk)
        AppointmentUtilities.LoadSettingsTable()
        If AppState.IsExpanded = True Or [try] = True Then
            If AppState.SettingsCache.EmailSettings.Rows.Count > 0 Then
                ' IsExpired comes from UseEmail, and when True it lets the appointment form open
                ' at startup near the end of the handler.
                AppState.IsExpired = AppState.SettingsCache.EmailSettings.Rows(0)("UseEmail")
                AppState.ExpiryDate = AppState.SettingsCache.EmailSettings.Rows(0)("LastDateReceived")
                AppState.Details = AppState.SettingsCache.EmailSettings.Rows(0)("EmailUserName") & ""
                AppState.Summary = AppState.SettingsCache.EmailSettings.Rows(0)("EmailPass") & ""
                AppState.Salutation = AppState.SettingsCache.EmailSettings.Rows(0)("EmailServerAddress") & ""
                AppState.IsReady = AppState.SettingsCache.EmailSettings.Rows(0)("UseSecureEmail")
                If AppState.IsTrial Then
                    AppState.Details = ""

                    AppState.Summary = ""
                End If
                If AppState.SettingsCache.EmailSettings.Rows(0).IsNull("EmailPort") Then

                Else

                End If
                ' Hidden tiers start unapproved, but AllowImport then forces approval and marks
                ' the in-memory row as well.
                If AppState.IsHidden = True Then
                    AppState.IsExpired = False
                End If
                If AppState.AllowImport = True Then
                    AppState.IsExpired = True
                    AppState.SettingsCache.EmailSettings.Rows(0)("UseEmail") = True
                    AppState.IsApproved = True
                End If
                ' And binds tighter than Or, so this reads as (IsApproved And Not IsExpired) Or
                ' AllowExport.
                If AppState.IsApproved = True And AppState.IsExpired = False Or AppState.AllowExport = True Then
                    If AppState.AllowExport = True Then
                        ' The hardware id is stored in AppState.Prefix.
                        Dim tec As New LicenseActivator("MedLiteUSUniquetbk")
                        AppState.Prefix = tec.GetHardwareId
                    End If
                    ' With alerts on, the licence is marked valid locally without contacting the
                    ' server.
                    If AppState.EnableAlerts Then
                        AppState.IsExpired = True
                        AppState.SettingsCache.EmailSettings.Rows(0)("UseEmail") = True
                        AppState.SettingsCache.EmailSettings.Rows(0)("LastDateReceived") = Now
                    Else
                        If AppState.AllowImport = False Then
                            ' If the import fails, AllowExport installs get a one-day grace. For
                            ' example, an ExpiryDate of yesterday at noon checked at 10:00 today
                            ' passes, because 10:00 yesterday is earlier. Otherwise the settings
                            ' dialog must set IsExpired to True or startup ends. Without
                            ' AllowExport, a failed import leaves IsExpired unchanged.
                            If AppointmentUtilities.ImportAppointmentsFromServer(False) = False Then
                                If AppState.AllowExport = True Then
                                    If Now.AddDays(-1) < AppState.ExpiryDate Then
                                        AppState.IsExpired = True
                                    Else
                                        Dim ec As New EmailSettingsForm
                                        ' Reset before the dialog so that only the dialog itself
                                        ' can keep the application open.
                                        AppState.IsExpired = False
                                        ec.ShowDialog()
                                        If AppState.IsExpired = False Then
                                            Me.BypassExitChecks = True
                                            Me.Close()
                                            Exit Sub
                                        End If
                                    End If
                                End If
                            Else

                                ' A successful import marks the licence valid with today's date
                                ' and saves it; a failed save is ignored.
                                AppState.IsExpired = True
                                AppState.SettingsCache.EmailSettings.Rows(0)("UseEmail") = True
                                AppState.SettingsCache.EmailSettings.Rows(0)("LastDateReceived") = Now
                                Try
                                    x = EmailAdapter.Update(AppState.SettingsCache.EmailSettings)
                                Catch ex As Exception

                                End Try
                            End If
                        End If

                    End If
                Else


                    ' This branch tries the import only when both the stored user name and
                    ' password are non-empty, and it applies the same one-day grace when the
                    ' import fails.
                    If AppState.Summary.Length > 0 And AppState.Details.Length > 0 Then
                        If AppointmentUtilities.ImportAppointmentsFromServer(True) = True Then
                            AppState.IsExpired = True
                            AppState.SettingsCache.EmailSettings.Rows(0)("UseEmail") = True
                            AppState.SettingsCache.EmailSettings.Rows(0)("LastDateReceived") = Now
                            Try
                                x = EmailAdapter.Update(AppState.SettingsCache.EmailSettings)
                            Catch ex As Exception

                            End Try

                        Else
                            If Now.AddDays(-1) < AppState.ExpiryDate Then

                                AppState.IsExpired = True

                            End If
                        End If

                    End If


                End If

                'Email Alert Timer (this checks for emails)
                If AppState.IsApproved Or AppState.IsExpanded Then

                    ' Email checks run when approved or expanded; with alerts on the interval
                    ' drops to one minute.
                    Timer1.Enabled = True
                    If AppState.EnableAlerts Then Timer1.Interval = 60000
                Else

                    Timer1.Enabled = False

                End If

            End If
        Else
            Timer1.Enabled = False
            AppState.IsSyncing = False
        End If

        ' The skin path and active flag are overwritten on every load. The path always includes
        ' the folder prefix, so the skin branch is taken. Errors loading the skin are ignored, and
        ' the menu check shows whether the skin is actually active.
        My.Settings.SkinFile = Me.GetApplicationFolder(Application.ExecutablePath) & "Gold.skin"
        My.Settings.SkinActive = True

        If My.Settings.SkinFile.Length > 0 Then
            Try
                SkinUI1.SkinFile = My.Settings.SkinFile
                SkinUI1.Active = My.Settings.SkinActive
            Catch ex As Exception

            End Try
        Else
            SkinUI1.Active = False
        End If
        ActivateSkinToolStripMenuItem.Checked = SkinUI1.Active
        ChooseASkinToolStripMenuItem.Visible = AppState.IsExpanded
        ActivateSkinToolStripMenuItem.Visible = AppState.IsExpanded
        ManageClientsToolStripMenuItem.Visible = AppState.IsExpanded
        AppointmentUtilities.ShowPendingReminder()
        Label1.Text = AppState.State
        ToolStripMenuItem4.Visible = AppState.IsClosed
        SetEmployeePassCodesToolStripMenuItem.Visible = AppState.IsSecure Or AppState.IsHighContrast Or AppState.ShowNotes
        BoothRentalReportToolStripMenuItem.Enabled = True
        BarcodeLabelsToolStripMenuItem.Visible = AppState.IsExpanded Or AppState.IsHidden
        OrderToolStripMenuItem.Visible = AppState.IsExpanded

        ClientReferralReportsToolStripMenuItem.Visible = AppState.IsExpanded Or AppState.IsHidden
        ClientEmailReportToolStripMenuItem.Visible = AppState.IsExpanded Or AppState.IsHidden
        AddExistingPreSaleToolStripMenuItem.Visible = AppState.IsExpanded Or AppState.IsHidden
        LookUpPreSaleToolStripMenuItem.Visible = AppState.IsExpanded Or AppState.IsHidden
        PrePayReports.Visible = AppState.IsExpanded Or AppState.IsHidden

        ' When IsQueued is set, export files are deleted and five report items are hidden below.
        AppState.IsQueued = AppState.IsSynced Or File.Exists(Me.GetApplicationFolder(Application.ExecutablePath) & "ShowAllProducts.png")

        If AppState.IsQueued Then AppointmentUtilities.DeleteExportFiles()

        If File.Exists(Me.GetApplicationFolder(Application.ExecutablePath) & "config.xml") Then

            ' Values are read from section "MI". ProductName keeps its current value when the key
            ' is absent, and the dark-mode test ignores case.
            Dim cfg As New IniFile((Me.GetApplicationFolder(Application.ExecutablePath) & "config.xml"))

            AppState.CompanyName = cfg.ReadString("MI", "TSKEY", "")
            AppState.ProductName = cfg.ReadString("MI", "TDKEY", AppState.ProductName)
            AppState.UseDarkMode = UCase(cfg.ReadString("MI", "HID", "")) = "TRUE"

        End If
        SpecificClientAppointmentReportToolStripMenuItem.Visible = Not AppState.IsQueued
        DeletedAppointmentReportToolStripMenuItem1.Visible = Not AppState.IsQueued
        DailyFacilityListingToolStripMenuItem.Visible = Not AppState.IsQueued
        StandingAppointmentReportToolStripMenuItem.Visible = Not AppState.IsQueued
        EmployeeScheduledTimeOffReportToolStripMenuItem1.Visible = Not AppState.IsQueued
        AppointmentUtilities.LoadUpdates(True)
        Me.btnAppointment.Text = "AZONE"
        Me.btnCheckout.Text = "BZONE"
        ' This caption is replaced again after LoadSystemFlags, so the final text depends only on
        ' SysFlag8.
        If AppState.Tier > 2 Then
            Me.GiftsToolStripMenuItem.Text = "Resource Sales"
        Else
            Me.GiftsToolStripMenuItem.Text = "Gift Sales"
        End If
        Me.btnClients.Text = "CZONE"
        Me.Button1.Text = "DZONE"

        Me.CanceledTxnReport.Visible = AppState.HasBackup
        If AppState.NeedsRefresh Then
            ' The virtual-terminal item is shown only when this status text is non-empty after
            ' trimming.
            AppState.Remarks = AppointmentUtilities.GetStatusText.Trim
        End If



        Me.MerchantWareVirtualTerminalToolStripMenuItem.Visible = AppState.Remarks.Length > 0
        ' The marker file overrides the status-based visibility above.
        If File.Exists(Me.GetApplicationFolder(Application.ExecutablePath) & "careful.pgg") Then
            Me.MerchantwareLinkToolStripMenuItem.Visible = False
            Me.AltMerchantwareLinkToolStripMenuItem.Visible = False
            Me.MerchantWareVirtualTerminalToolStripMenuItem.Visible = True
            Me.StandAloneMerchantwareToolStripMenuItem.Visible = True
        End If

        ' Runs last of the three, so when IsLocked is set its visibility wins.
        If AppState.IsLocked Then
            Me.NabVelocityLoginToolStripMenuItem.Visible = True
            Me.MerchantWareVirtualTerminalToolStripMenuItem.Visible = True
            Me.MerchantwareLinkToolStripMenuItem.Visible = False
            Me.AltMerchantwareLinkToolStripMenuItem.Visible = False
            Me.StandAloneMerchantwareToolStripMenuItem.Visible = False
        End If

        AppointmentUtilities.RefreshClientNames(False)
        AppointmentUtilities.FitFormToScreen(Me)

        ' The appointment form is created only when SkipIntro and IsExpired are both set. It
        ' refreshes every PageSize ms, or every two minutes with alerts on.
        If AppState.SkipIntro And AppState.IsExpired = True Then
            AppState.DefaultTheme = New AppointmentForm
            AppState.DefaultTheme.Timer1.Interval = AppState.PageSize
            If AppState.EnableAlerts Then
                AppState.DefaultTheme.Timer1.Interval = 120000
            End If
            AppState.DefaultTheme.Timer1.Enabled = True
            AppState.DefaultTheme.RefreshAppointments()
        End If
        ' Runs only when both files were found and the link check passed.
        If AppState.HasUpdate Then
            App.DataAccess.DatabaseHelper.WriteAuditEntry()
            App.DataAccess.DatabaseHelper.LoadEmployees()
        End If

        ' Sync mode marks the title; otherwise retail vendors are logged.
        If AppState.EnableSync Then
            Me.Text = Me.Text & " - Demo"
        Else
            DataMaintenance.LogRetailVendors()
        End If

        ToolStripMenuItem8.Visible = AppState.EnableAlerts
        ExportClientCellPhonesToolStripMenuItem.Visible = AppState.EnableAlerts
        ExportClientEmailAndCellPhonesToolStripMenuItem.Visible = AppState.EnableAlerts
        PurgeClientsToolStripMenuItem.Visible = AppState.EnableAlerts
        ImportTicketsToolStripMenuItem.Visible = False

        DeleteTicketsToolStripMenuItem.Visible = False
        ' Loads SysFlag8, which is read below, so this call must come first.
        AppState.LoadSystemFlags()

        AppointmentPhoneListingReportToolStripMenuItem.Visible = AppState.EnableAlerts


        If AppState.SysFlag8 Then
            Me.GiftsToolStripMenuItem.Text = "Gifts/Vouchers"
        Else
            Me.GiftsToolStripMenuItem.Text = "Gift Sales"
        End If

    End Sub

    ''' <summary>
    ''' Scans back from the end for the last backslash or forward slash and returns the text up to
    ''' and including it, so callers can append a file name directly. For example, C:\App\prog.exe
    ''' gives C:\App\. With no separator, or an empty string, i ends at -1 and the result is empty.
    ''' </summary>
    Public Function GetApplicationFolder(ByVal e As String) As String

        Dim i As Integer

        For i = e.Length - 1 To 0 Step -1
            If e.Substring(i, 1) = "\" Or e.Substring(i, 1) = "/" Then Exit For
        Next

        GetApplicationFolder = e.Substring(0, i + 1)
    End Function
    ''' <summary>
    ''' Reuses an open form found under the name "Check_Out", or creates a new one. DirectCast
    ''' throws if that form has another type, and the Catch reports it. The ticket form and selected
    ''' id are reset before ReloadTickets so the reload uses them.
    ''' </summary>
    Private Sub btnCheckout_Click(ByVal e As Object, ByVal s As System.EventArgs) Handles btnCheckout.Click


        AppointmentUtilities.ShowPendingReminder()
        Try


            Dim checker As TicketListForm = DirectCast(AppointmentUtilities.FindOpenForm("Check_Out"), TicketListForm)
            If checker Is Nothing Then
                checker = New TicketListForm
            End If

            checker._ticketForm = Nothing
            checker._selectedTxnId = AppointmentUtilities.GetFirstClientId


            checker.ReloadTickets()
            checker.Show()

            ' The presence of this marker file stops the checkout form from being brought to the
            ' front.
            If Not File.Exists(GetApplicationFolder(Application.ExecutablePath) & "JustUS2.png") Then 'bring checkout to front

                checker.BringToFront()

            End If


        Catch ex As Exception

            MsgBox("Error initiating the form:" & ex.Message)
        End Try
    End Sub

    Private Sub ClientsToolStripMenuItem_Click(ByVal e As Object, ByVal s As System.EventArgs) Handles ClientsToolStripMenuItem.Click

        AppointmentUtilities.ShowPendingReminder()

        ' A new client form is shown modally and disposed when it closes.
        Dim checker As ClientForm
        checker = New ClientForm

        checker.ShowDialog()
        checker.Dispose()

    End Sub

    Private Sub EmployeesToolStripMenuItem_Click(ByVal e As Object, ByVal s As System.EventArgs) Handles EmployeesToolStripMenuItem.Click

        AppointmentUtilities.ShowPendingReminder()
        Dim checker As EmployeeForm
        checker = New EmployeeForm
        ' Any current session is closed before the employee window opens. Its flag is set
        ' before Close so it is in place when it closes.
        If AppState.CurrentSession IsNot Nothing Then
            AppState.CurrentSession.ForceClose = True
            AppState.CurrentSession.Close()
        End If

        checker.ShowDialog()
        checker.Dispose()

    End Sub

    ''' <summary>
    ''' Closes the form through the normal path, leaving BypassExitChecks as it is.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal e As Object, ByVal s As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if it is attached to an event elsewhere.
    ''' </summary>
    Private Sub ShowSecondDialog(ByVal e As Object, ByVal s As System.EventArgs)
        AppointmentUtilities.ShowPendingReminder()
        Dim checker As CertQueryForm
        checker = New CertQueryForm
        checker.ShowDialog()
    End Sub

    Private Sub PictureBox1_Click(ByVal e As Object, ByVal s As System.EventArgs) Handles PictureBox1.Click
    End Sub

    ''' <summary>
    ''' Unlike the other menu handlers, this one opens the form without calling ShowPendingReminder
    ''' first.
    ''' </summary>
    Private Sub PasswordsToolStripMenuItem_Click(ByVal e As Object, ByVal s As System.EventArgs) Handles PasswordsToolStripMenuItem.Click
        Dim checker As PasswordForm
        checker = New PasswordForm
        checker.ShowDialog()
        checker.Dispose()
    End Sub

    Private Sub OnEmptyActionTwo(ByVal e As Object, ByVal s As System.EventArgs)
    End Sub

End Class
End Namespace
