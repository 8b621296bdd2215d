' Holds application-wide state as public fields of one module, so forms and services share the
' same values without passing them around. Field initializers run in declaration order when the
' module is first used, which is why UpdateService exists before CurrentUpdate is built from it.
' ApplyTierLimits turns CurrentLevel into Tier and a few permission flags, and those fields only
' match CurrentLevel after it has been called. LoadSystemFlags and SaveSystemFlags keep the
' positional SystemFlags and SystemFlags2 strings, the SysFlag booleans and the SysVals table in
' step, and each save ends in a reload.
Imports System.Data.OleDb

Namespace Session
    Friend Module AppState
        ''' <summary>
        ''' Input to ApplyTierLimits. The default of 8 maps to tier 4, but Tier keeps its own
        ''' default of 5 until ApplyTierLimits runs.
        ''' </summary>
        Public CurrentLevel As Integer = 8
        Public Tier As Integer = 5
        Public HasLegacyMode As Boolean = False
        Public HasTrialMode As Boolean = False
        ''' <summary>
        ''' AllowExport, AllowImport and AllowReports are only ever set to True by ApplyTierLimits
        ''' and never cleared there, so a grant from an earlier level survives a later call with a
        ''' different CurrentLevel.
        ''' </summary>
        Public AllowExport As Boolean = False
        Public AllowImport As Boolean = False
        Public AllowReports As Boolean = False
        Public RowLimit As Integer = 500
        Public IsReadOnly As Boolean = False
        Public ShowHints As Boolean = True
        Public EnableSync As Boolean = False
        Public EnableBackup As Boolean = False
        Public EnableAlerts As Boolean = False
        Public EnableAudit As Boolean = False
        Public UseCompactView As Boolean = False
        Public SkipIntro As Boolean = False
        Public PageSize As Integer = 10
        ''' <summary>
        ''' Overwritten from character 8 of SystemFlags by LoadSystemFlags whenever that method gets
        ''' past its early return.
        ''' </summary>
        Public SysFlag8 As Boolean = False
        Public BuildNumber As Integer = 197
        Public ProductName As String = ""
        Public CompanyName As String = ""
        Public UserName As String = ""
        Public IsLoggedIn As Boolean = False
        Public LogWindow As df.LogForm
        ''' <summary>
        ''' Joins the major, minor and minor-revision numbers with no separator, so version 2.3 with
        ''' a revision of 5 gives "235". The text is fixed when the module initializes and does not
        ''' follow later changes.
        ''' </summary>
        Public VersionString As String = My.Application.Info.Version.Major & "" & My.Application.Info.Version.Minor & "" & CInt(My.Application.Info.Version.MinorRevision)
        Public UpdateService As New k.UpdateService()
        ''' <summary>
        ''' Depends on UpdateService above being initialized first, which declaration order
        ''' guarantees.
        ''' </summary>
        Public CurrentUpdate As k.UpdateService.UpdateInfo = UpdateService.Updates.NewUpdateInfo()
        Public LoginAttempts As Integer = 0
        Public ErrorCount As Integer = 0
        Public RetryCount As Integer = 0
        Public SyncCount As Integer = 0
        Public ImportCount As Integer = 0
        Public ExportCount As Integer = 0
        Public PendingCount As Integer = 0
        Public IsBusy As Boolean = False
        Public DefaultTheme As AppointmentApp.AppointmentForm
        Public HasUpdate As Boolean = False
        Public CurrentSession As Scheduling3.SchedulerForm
        Public ActiveTheme As AppointmentApp.AppointmentForm
        Public Timeout As Integer = 0
        Public ConnectionSettings As LicenseActivation.ActivationForm
        Public IsFirstRun As Boolean = False
        ''' <summary>
        ''' Captured once at module initialization, so a session running past midnight keeps the
        ''' start day. DueDate below takes Today the same way.
        ''' </summary>
        Public StartDate As Date = Today
        Public IsDemo As Boolean = False
        Public IsOffline As Boolean = False
        Public Warnings As Integer = 0
        Public Errors As Integer = 0
        Public ServerName As String
        Public State As Object
        Public Caption As String = ""
        Public LastMessage As String = ""
        Public FilterText As String = ""
        Public SearchText As String = ""
        Public SelectedCode As String = ""
        Public Locale As String = ""
        Public IsPrinting As Boolean = False
        Public IsEnabled As Boolean = True
        Public HasErrors As Boolean = False
        Public NeedsRefresh As Boolean = False
        Public IsSaved As Boolean = False
        Public IsLocked As Boolean = False
        Public LastPath As String = ""
        Public IsVisible As Boolean = False
        Public Separator As String = ""
        Public ShowTotals As Boolean = False
        Public IsSorted As Boolean = False
        Public AutoSave As Boolean = False
        Public ShowNotes As Boolean = False
        Public ShowIcons As Boolean = False
        Public UseDarkMode As Boolean = False
        Public ShowHeaders As Boolean = True
        ''' <summary>
        ''' Set by LoadSystemFlags from character 11 of SystemFlags2, the only character of that
        ''' string the module reads.
        ''' </summary>
        Public SysFlag2Eleven As Boolean = False
        Public IsFirstLaunch As Boolean = False
        Public IsRegistered As Boolean = False
        Public IsActivated As Boolean = False
        Public TotalAmount As Decimal = 0D
        Public BalanceAmount As Decimal = 0D
        Public CanEdit As Boolean = True
        Public Remarks As String = ""
        Public CanDelete As Boolean = True
        Public IsMaster As Boolean = False
        Public CanPrint As Boolean = True
        Public CanSave As Boolean = True
        Public IsSelected As Boolean = False
        Public HasChanges As Boolean = False
        Public IsChecked As Boolean = False
        Public IsExpanded As Boolean = False
        Public IsHidden As Boolean = False
        Public IsSearching As Boolean = False
        Public Title As String = ""
        Public Subtitle As String = ""
        Public Footer As String = ""
        Public Header As String = ""
        Public MaxRetries As Integer = 5
        Public Discount As Decimal = 0D
        Public Tax As Decimal = 0D
        Public ItemCount As Integer = 0
        Public LineCount As Integer = 0
        Public Total As Decimal = 0D
        Public Index As Integer = 0
        Public DueDate As Date = Today
        Public Owner As String = ""
        Public IsApproved As Boolean = False
        Public IsClosed As Boolean = False
        Public Reference As String = ""
        Public IsPosted As Boolean = False
        Public IsVoided As Boolean = False
        Public Comment As String = ""
        Public Quantity As Integer = 0
        Public Price As Decimal = 0D
        Public Code As String = ""
        Public IsDirty As Boolean = False
        Public HasBackup As Boolean = False
        Public ShowPreview As Boolean = False
        Public IsScanned As Boolean = False
        Public IsLoaded As Boolean = False
        Public IsStarted As Boolean = False
        Public IsStopped As Boolean = False
        Public IsSubmitted As Boolean = False
        ''' <summary>
        ''' A separate empty dataset from SettingsCache. LoadSystemFlags uses neither of them and
        ''' fills its own.
        ''' </summary>
        Public LocalCache As New SolvaRex.SolvaRexDataSet()
        Public IsSynced As Boolean = False
        Public IsQueued As Boolean = False
        Public Email As String = ""
        Public Phone As String = ""
        Public IsActive As Boolean = True
        Public Balance As Decimal = 0D
        Public IsPaid As Boolean = False
        Public ReportSettings As App.MainMenu.MainForm
        Public IsCompact As Boolean = True
        Public [Step] As Integer = 0
        Public ShowWarnings As Boolean = True
        ''' <summary>
        ''' The True default applies only until LoadSystemFlags reads character 9 of SystemFlags.
        ''' </summary>
        Public SysFlag9 As Boolean = True
        Public OptionFlag As Boolean = False
        Public IsTrusted As Boolean = False
        Public IsExternal As Boolean = False
        Public SelectedIds As Integer()
        Public Exporter As dk.Exporter
        Public Importer As App.Services.ServiceEditForm
        Public Logger As App.Employees.EmployeeForm
        Public Mailer As ClientManagement.ClientForm
        Public PrintService As ft.EmailBlastForm
        Public Rate As Decimal = 0D
        Public Notes As String = ""
        Public IsReviewed As Boolean = False
        Public IsArchived As Boolean = False
        Public Region As String = ""
        Public BasePath As String = ""
        Public FolderPath As String = ""
        Public FileName As String = ""
        Public Extension As String = ""
        Public Keyword As String = ""
        Public IsCaseSensitive As Boolean = False
        Public IsWordMatch As Boolean = False
        Public IsRegex As Boolean = False
        Public ComPort As String = ""
        Public UseFixedWidth As Boolean = False
        Public IsMultiline As Boolean = False
        Public IsWrapped As Boolean = False
        Public Page As Integer = 1
        Public Zoom As Double = 1.0
        Public Filter As String = ""
        Public Version As Integer = 1
        Public OptionFlag2 As Boolean = False
        Public IsEncrypted As Boolean = True
        Public SystemValues As SolvaRex.SolvaRexDataSet.CertDetailTable
        Public SecondaryPath As String = ""
        Public Sequence As Integer = 0
        Public ErrorHandler As New App.Errors.ErrorReporter()
        Public ReportEngine As ServiceSync.SyncClient
        ''' <summary>
        ''' Created without a connection string, so each of these three connections needs its
        ''' ConnectionString set before it can be opened.
        ''' </summary>
        Public MainConnection As New OleDbConnection()
        Public SecondaryConnection As New OleDbConnection()
        Public BackupConnection As New OleDbConnection()
        Public Repository As Reminders.ReminderDataSet
        Public ValueSet As SolvaRex.SolvaRexDataSet.EmailRulesRow
        Public RowSet As SolvaRex.SolvaRexDataSet.EmailSettingsRow
        Public ColumnSet As SolvaRex.SolvaRexDataSet.EmailTemplateRow
        Public IsSyncing As Boolean = False
        ''' <summary>
        ''' LastSync, NextSync and ExpiryDate have no initializer and hold Date's default value
        ''' until assigned.
        ''' </summary>
        Public LastSync As Date
        Public NextSync As Date
        Public IsOnline As Boolean = False
        Public IsLocal As Boolean = False
        Public Hint As String = ""
        Public Rows As Integer = 0
        Public Prefix As String = ""
        Public Suffix As String = ""
        Public Signature As String = ""
        Public Greeting As String = ""
        Public Disclaimer As String = ""
        Public Salutation As String = ""
        Public Summary As String = ""
        Public Details As String = ""
        Public IsExpired As Boolean = False
        Public ExpiryDate As Date
        Public IsTrial As Boolean = False
        Public IsSecure As Boolean = False
        Public IsHighContrast As Boolean = False
        Public IsCompleted As Boolean = False
        Public SettingsCache As New SolvaRex.SolvaRexDataSet()
        Public IsReady As Boolean = False
        Public IsEnabledByDefault As Boolean = True
        Public IsPaused As Boolean = False
        Public SettingsRow As SolvaRex.SolvaRexDataSet.ApptRow
        ''' <summary>
        ''' Positional flag text in which the character at index n decides SysFlag n, and only "T"
        ''' counts as set. LoadSystemFlags reads indexes 0 through 11, so the text needs at least 12
        ''' characters.
        ''' </summary>
        Public SystemFlags As String = ""
        Public SystemFlags2 As String = ""
        ''' <summary>
        ''' These booleans are derived values that LoadSystemFlags rebuilds from SystemFlags.
        ''' Setting one directly is not persisted; SaveSystemFlags writes only the two strings.
        ''' </summary>
        Public SysFlag11 As Boolean = False
        Public SysFlag7 As Boolean = False
        Public SysFlag10 As Boolean = False
        Public SysFlag6 As Boolean = False
        Public SysFlag5 As Boolean = False
        Public SysFlag4 As Boolean = False
        Public SysFlag3 As Boolean = False
        Public SysFlag2 As Boolean = True
        Public SysFlag1 As Boolean = False
        Public SysFlag0 As Boolean = False
        Public AutoPrintReport As Boolean = False
        Public IsCustomized As Boolean = False
        Public CurrentCertId As Integer = 0
        Public SkipTipPrompt As Boolean = False
        Public ForcePage As Boolean = False
        Public PrintMxReports As Boolean = False

        ''' <summary>
        ''' Maps CurrentLevel to a Tier from 0 to 5 and turns on extra permissions for a few levels.
        ''' For example, level 10 gives tier 4 with export and import allowed, and level 3 gives
        ''' tier 0.
        ''' </summary>
        Public Sub ApplyTierLimits()
            Select Case CurrentLevel
                ' Level 11 and level 10 both give tier 4 but grant different permissions, so level
                ' alone, not tier, decides those flags.
                Case 11
                    Tier = 4
                    AllowReports = True
                    AllowExport = True
                Case 10
                    Tier = 4
                    AllowExport = True
                    AllowImport = True
                Case 9
                    Tier = 5
                Case 8
                    Tier = 4
                Case 7
                    Tier = 4
                    AllowExport = True
                Case 6
                    Tier = 3
                    HasLegacyMode = True
                Case 5
                    Tier = 3
                Case 4
                    Tier = 2
                Case 3
                    Tier = 0
                Case 2
                    Tier = 1
                    HasTrialMode = True
                Case 1
                    Tier = 1
                ' Any level outside 1 to 11, such as 0 or 12, falls back to tier 5, the same tier
                ' as level 9.
                Case Else
                    Tier = 5
            End Select
        End Sub

        ''' <summary>
        ''' Rebuilds every SysFlag boolean from SystemFlags and SysFlag2Eleven from SystemFlags2.
        ''' The defaults declared above are overwritten on every call that has flag text to read.
        ''' </summary>
        Public Sub LoadSystemFlags()
            Dim ds As New SolvaRex.SolvaRexDataSet()
            ' Reads the whole SysVals table, but only its first row is ever used.
            ds = DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM SysVals", "SysVals")
            ' Select with no filter returns every row, and the cast gives typed access to the
            ' SysFlags and SysFlags2 columns.
            Dim sysRows As SolvaRex.SolvaRexDataSet.SysValsRow() = CType(ds.SysVals.Select(), SolvaRex.SolvaRexDataSet.SysValsRow())
            ' With no SysVals row, both strings keep whatever they held from the previous load or
            ' save, and the flags are derived from those values. If either string is too short,
            ' the flags keep their current values.
            If sysRows.Length > 0 Then
                ' A stored row always replaces both in-memory strings, including any edits not yet
                ' saved.
                SystemFlags = sysRows(0).SysFlags
                SystemFlags2 = sysRows(0).SysFlags2
            ElseIf SystemFlags.Length < 12 OrElse SystemFlags2.Length < 12 Then
                Return
            End If
            ' Each SysFlag n takes the character at index n. For example, "TFTFFFFFFFFT" sets
            ' SysFlag0, SysFlag2 and SysFlag11 and clears the others.
            SysFlag11 = SystemFlags.Substring(11, 1) = "T"
            SysFlag10 = SystemFlags.Substring(10, 1) = "T"
            SysFlag9 = SystemFlags.Substring(9, 1) = "T"
            SysFlag8 = SystemFlags.Substring(8, 1) = "T"
            SysFlag7 = SystemFlags.Substring(7, 1) = "T"
            SysFlag6 = SystemFlags.Substring(6, 1) = "T"
            SysFlag5 = SystemFlags.Substring(5, 1) = "T"
            SysFlag4 = SystemFlags.Substring(4, 1) = "T"
            SysFlag3 = SystemFlags.Substring(3, 1) = "T"
            SysFlag2 = SystemFlags.Substring(2, 1) = "T"
            SysFlag1 = SystemFlags.Substring(1, 1) = "T"
            SysFlag0 = SystemFlags.Substring(0, 1) = "T"
            SysFlag2Eleven = SystemFlags2.Substring(11, 1) = "T"
        End Sub

        ''' <summary>
        ''' Persists both flag strings and then reloads, so the SysFlag booleans are re-derived from
        ''' what is stored rather than left as they were set in memory.
        ''' </summary>
        Public Sub SaveSystemFlags()
            ' The UPDATE has no WHERE clause, so it writes to every SysVals row. Single quotes are
            ' doubled so the value stays one SQL string literal, and an empty table is left
            ' unchanged.
            DataAccess.DatabaseHelper.TryExecuteCommand("UPDATE SysVals SET SysFlags = '" & Replace(SystemFlags, "'", "''") & "'")
            DataAccess.DatabaseHelper.TryExecuteCommand("UPDATE SysVals SET SysFlags2 = '" & Replace(SystemFlags2, "'", "''") & "'")
            ' With no rows in SysVals, the reload derives the flags from the in-memory strings
            ' just sent to the database.
            LoadSystemFlags()
        End Sub
    End Module
End Namespace
