' Reads date-bounded records, per-id detail rows and a settings table into typed or plain data
' sets over the shared AppState.SecondaryConnection, builds time-stamped file paths, and gates
' screens behind a password dialog. Each query method assembles its SQL text from resource
' strings, splices formatted dates or ids between them, and fills through an OleDbDataAdapter.
' Most loaders open the connection first and leave it open, while the sale detail loaders rely on
' Fill opening and then closing a closed connection itself. LoadSettingsTable must run before
' GetScreenLevel or CheckScreenAccess, because both read the table it stores in
' AppState.SystemValues and fall back to level 0 or unrestricted access while it is Nothing.
' ApplyPrinterSettings and ShowPendingReminder work by updating shared AppState fields rather than
' by returning values.
Imports System.Data.OleDb
Imports System.IO
Imports App.Security
Imports Dialogs8
Imports Localization
Imports PosMaintenance
Imports Session
Imports SolvaRex

Namespace Utilities
    Partial Module AppointmentUtilities

        ''' <summary>
        ''' Builds the same SQL as LoadRangeRecords(day, day): both splice in the first date and the
        ''' day after the last one.
        ''' </summary>
        Public Function LoadDayRecords(ByVal day As Date) As SolvaRexDataSet
            ' The connection is opened only when it is not already open, and it stays open after
            ' Fill, so later loaders in this module reuse it.
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim result As New SolvaRexDataSet
            Dim sql As String = ResourceStrings.GetString(410840)
            sql &= ResourceStrings.GetString(411304)
            ' Both dates use the same resource format; for day = 5 March the text receives 5 March
            ' and 6 March.
            sql = sql & ResourceStrings.GetString(411328) & Format(day, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(411370) & Format(day.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(75544)
            Dim adapter As New OleDbDataAdapter(sql, AppState.SecondaryConnection)
            Dim ds As New DataSet
            adapter.Fill(ds)
            ' DataSet.Merge matches tables by name, so the filled table is renamed to the typed
            ' table's name before merging.
            If ds.Tables.Count > 0 Then ds.Tables(0).TableName = ResourceStrings.GetString(340248)
            ' preserveChanges is True and MissingSchemaAction.Ignore drops any returned column
            ' that the typed schema lacks, so only known columns reach the result.
            result.Merge(ds.Tables(0), True, MissingSchemaAction.Ignore)
            Return result
        End Function

        ''' <summary>
        ''' With fromDate = 1 March and toDate = 3 March, the spliced dates are 1 March and 4 March,
        ''' so toDate's own day is inside the upper bound passed.
        ''' </summary>
        Public Function LoadRangeRecords(ByVal fromDate As Date, ByVal toDate As Date) As SolvaRexDataSet
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim result As New SolvaRexDataSet
            Dim sql As String = ResourceStrings.GetString(410840)
            sql &= ResourceStrings.GetString(411304)
            sql = sql & ResourceStrings.GetString(411328) & Format(fromDate, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(411370) & Format(toDate.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(75544)
            Dim adapter As New OleDbDataAdapter(sql, AppState.SecondaryConnection)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables.Count > 0 Then ds.Tables(0).TableName = ResourceStrings.GetString(340248)
            result.Merge(ds.Tables(0), True, MissingSchemaAction.Ignore)
            Return result
        End Function

        ''' <summary>
        ''' Returns AppState.Balance unchanged when the query yields no table or no rows; otherwise
        ''' it returns the named column of the first row.
        ''' </summary>
        Public Function GetDayTotal(ByVal day As Date) As Decimal
            Dim total As Decimal = AppState.Balance
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim sql As String = ResourceStrings.GetString(411408)
            sql = sql & ResourceStrings.GetString(411514) & Format(day, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(411560) & Format(day.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(101064)
            Dim adapter As New OleDbDataAdapter(sql, AppState.SecondaryConnection)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables.Count > 0 Then
                ' Only the first row is read; any further rows are ignored.
                If ds.Tables(0).Rows.Count > 0 Then total = CDec(ds.Tables(0).Rows(0)(ResourceStrings.GetString(47916)))
            End If
            Return total
        End Function

        ''' <summary>
        ''' itemId is concatenated as its integer text between the resource fragments, followed by
        ''' the start date and the day after toDate.
        ''' </summary>
        Public Function LoadItemRecords(ByVal itemId As Integer, ByVal fromDate As Date, ByVal toDate As Date) As SolvaRexDataSet
            Dim result As New SolvaRexDataSet
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim sql As String = ResourceStrings.GetString(411604)
            sql = sql & ResourceStrings.GetString(411656) & itemId & ResourceStrings.GetString(411690) & Format(fromDate, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(411736) & Format(toDate.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(101064)
            sql &= ResourceStrings.GetString(411780)
            Dim adapter As New OleDbDataAdapter(sql, AppState.SecondaryConnection)
            ' Fill with a source table name fills that table in the typed set, so the rows land in
            ' the typed table of that name rather than a default "Table".
            adapter.Fill(result, ResourceStrings.GetString(411820))
            Return result
        End Function

        ''' <summary>
        ''' The result is never Nothing: an empty new DataSet is returned when the fill produces no
        ''' tables.
        ''' </summary>
        Public Function LoadFilteredDataSet(ByVal fromDate As Date, ByVal toDate As Date, Optional ByVal filter As String = "") As DataSet
            Dim result As New DataSet
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim sql As String = ResourceStrings.GetString(411842)
            sql &= ResourceStrings.GetString(411978)
            sql = sql & ResourceStrings.GetString(409188) & Format(fromDate, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(409240) & Format(toDate.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(101064)
            sql &= ResourceStrings.GetString(412192)
            ' An empty filter leaves the extra clause out; a non-empty one is inserted as-is
            ' between two resource fragments.
            If filter.Length > 0 Then sql = sql & ResourceStrings.GetString(412264) & filter & ResourceStrings.GetString(28346)
            Dim adapter As New OleDbDataAdapter(sql, AppState.SecondaryConnection)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables.Count > 0 Then result = ds
            Return result
        End Function

        ''' <summary>
        ''' The path is the directory of the executable, or of folder when one is given, followed by
        ''' the current time formatted with a resource format and a fixed suffix.
        ''' </summary>
        Public Function BuildTimestampedPath(Optional ByVal folder As String = "") As String
            If folder.Length = 0 Then
                Return GetDirectoryPath(Application.ExecutablePath) & Format(Now, ResourceStrings.GetString(412308)) & ResourceStrings.GetString(412328)
            Else
                Return GetDirectoryPath(folder) & Format(Now, ResourceStrings.GetString(412308)) & ResourceStrings.GetString(412328)
            End If
        End Function

        ''' <summary>
        ''' Same construction as BuildTimestampedPath but with a different suffix, so the two
        ''' produce distinct names for the same moment.
        ''' </summary>
        Public Function BuildExportPath(Optional ByVal folder As String = "") As String
            If folder.Length = 0 Then
                Return GetDirectoryPath(Application.ExecutablePath) & Format(Now, ResourceStrings.GetString(412308)) & ResourceStrings.GetString(412370)
            Else
                Return GetDirectoryPath(folder) & Format(Now, ResourceStrings.GetString(412308)) & ResourceStrings.GetString(412370)
            End If
        End Function

        ''' <summary>
        ''' Uses BuildExportPath's format and suffix with a caller-given day instead of Now, so the
        ''' two return the same path whenever the formatted day equals the formatted current time.
        ''' </summary>
        Public Function BuildDatedPath(ByVal day As Date) As String
            Return GetDirectoryPath(Application.ExecutablePath) & Format(day, ResourceStrings.GetString(412308)) & ResourceStrings.GetString(412370)
        End Function

        ''' <summary>
        ''' The answer depends on the moment of the call, since the path is rebuilt from Now each
        ''' time.
        ''' </summary>
        Public Function IsMissingTimestampedFile() As Boolean
            Return Not File.Exists(BuildTimestampedPath(""))
        End Function

        Public Function IsMissingExportFile() As Boolean
            Return Not File.Exists(BuildExportPath(""))
        End Function

        ''' <summary>
        ''' A new link object is created on every call and its DoLink result is passed straight
        ''' back.
        ''' </summary>
        Public Function RunLinkCheck() As Boolean
            Dim link As New Project1.UBSLink
            Return link.DoLink()
        End Function

        ' The activation key check (Activation.ActivationForm): its algorithm is not in the code, so no key passes.
        Public Function VerifyCodeChecksum(ByVal programKey As String, ByVal activationKey As String) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' No date or id condition is added here; the fixed resource query is filled into the named
        ''' typed table.
        ''' </summary>
        Public Function LoadAllRecords() As SolvaRexDataSet
            Dim adapter As OleDbDataAdapter
            Dim result As New SolvaRexDataSet
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim sql As String = ResourceStrings.GetString(412618)
            adapter = New OleDbDataAdapter(sql, AppState.SecondaryConnection)
            ' Filling by table name puts the rows into the typed table of that name inside result.
            adapter.Fill(result, ResourceStrings.GetString(2868))
            Return result
        End Function

        ''' <summary>
        ''' Builds the same SQL as LoadRangeDataSet(day, day); an empty DataSet is returned when no
        ''' table comes back.
        ''' </summary>
        Public Function LoadDayDataSet(ByVal day As Date) As DataSet
            Dim result As New DataSet
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim sql As String = ResourceStrings.GetString(412938)
            sql &= ResourceStrings.GetString(413318)
            sql = sql & ResourceStrings.GetString(413354) & Format(day, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(413400) & Format(day.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(101064)
            sql &= ResourceStrings.GetString(413444)
            Dim adapter As New OleDbDataAdapter(sql, AppState.SecondaryConnection)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables.Count > 0 Then result = ds
            Return result
        End Function

        ''' <summary>
        ''' With fromDate = 10 June and toDate = 12 June, the spliced dates are 10 June and 13 June.
        ''' </summary>
        Public Function LoadRangeDataSet(ByVal fromDate As Date, ByVal toDate As Date) As DataSet
            Dim result As New DataSet
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim sql As String = ResourceStrings.GetString(412938)
            sql &= ResourceStrings.GetString(413318)
            sql = sql & ResourceStrings.GetString(413354) & Format(fromDate, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(413400) & Format(toDate.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(101064)
            sql &= ResourceStrings.GetString(413444)
            Dim adapter As New OleDbDataAdapter(sql, AppState.SecondaryConnection)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables.Count > 0 Then result = ds
            Return result
        End Function

        ''' <summary>
        ''' Identical to LoadRangeSummary(day, day); only the closing resource fragment differs from
        ''' LoadFilteredDataSet's fixed part.
        ''' </summary>
        Public Function LoadDaySummary(ByVal day As Date) As DataSet
            Dim result As New DataSet
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim sql As String = ResourceStrings.GetString(413496)
            sql &= ResourceStrings.GetString(72180)
            sql = sql & ResourceStrings.GetString(409188) & Format(day, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(409240) & Format(day.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(101064)
            sql &= ResourceStrings.GetString(413666)
            Dim adapter As New OleDbDataAdapter(sql, AppState.SecondaryConnection)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables.Count > 0 Then result = ds
            Return result
        End Function

        ''' <summary>
        ''' Shares its date fragments with LoadFilteredDataSet but has no optional filter clause.
        ''' </summary>
        Public Function LoadRangeSummary(ByVal fromDate As Date, ByVal toDate As Date) As DataSet
            Dim result As New DataSet
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim sql As String = ResourceStrings.GetString(413496)
            sql &= ResourceStrings.GetString(72180)
            sql = sql & ResourceStrings.GetString(409188) & Format(fromDate, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(409240) & Format(toDate.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(101064)
            sql &= ResourceStrings.GetString(413666)
            Dim adapter As New OleDbDataAdapter(sql, AppState.SecondaryConnection)
            Dim ds As New DataSet
            adapter.Fill(ds)
            If ds.Tables.Count > 0 Then result = ds
            Return result
        End Function

        ''' <summary>
        ''' The returned table starts with one blank row and is swapped for the detail rows only
        ''' when the second query finds any, so Rows(0) can be read either way.
        ''' </summary>
        Public Function LoadSaleDetails(ByVal saleId As Integer, Optional ByVal todayOnly As Boolean = False) As SolvaRexDataSet.ApptEmailDataTable
            Dim result As New SolvaRexDataSet.ApptEmailDataTable
            ' The new row comes from the result table itself, so it shares that table's schema
            ' before it is added.
            Dim blankRow As SolvaRexDataSet.ApptEmailRow = result.NewCertificateRow()
            blankRow.Name = ""
            blankRow.Description = ""
            result.AddRow(blankRow)
            Dim schema As New SolvaRexDataSet.ApptDataTable
            Dim sql As String = ""
            ' todayOnly splices in Today and Today+1; otherwise only Today+1 is used and the
            ' fragment between the two dates is skipped.
            If todayOnly Then
                sql = ResourceStrings.GetString(413720) & Format(Today, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(413882) & Format(Today.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(413936) & saleId & ResourceStrings.GetString(413990)
            Else
                sql = ResourceStrings.GetString(413720) & Format(Today.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(413936) & saleId & ResourceStrings.GetString(413990)
            End If
            ' The connection is not opened here; OleDbDataAdapter.Fill opens a closed connection
            ' for the fill and closes it again afterwards.
            Dim adapter As New OleDbDataAdapter(sql, AppState.SecondaryConnection)
            adapter.Fill(schema)
            If schema.Rows.Count > 0 Then
                sql = ResourceStrings.GetString(414044)
                sql &= ResourceStrings.GetString(414320)
                ' The window for the detail query is centred on the date in the first matching
                ' row; for 10 March it runs from 9 March to 11 March.
                Dim firstDate As Date = CDate(schema.Rows(0)(ResourceStrings.GetString(414686)))
                ' The earlier bound uses a different resource format from the later one.
                Dim dayBefore As String = Format(firstDate.AddDays(-1), ResourceStrings.GetString(58642))
                Dim dayAfter As String = Format(firstDate.AddDays(1), ResourceStrings.GetString(58750))
                sql = sql & ResourceStrings.GetString(414706) & dayBefore & ResourceStrings.GetString(414764) & dayAfter & ResourceStrings.GetString(414822) & saleId & ResourceStrings.GetString(91152)
                sql &= ResourceStrings.GetString(414884)
                adapter = New OleDbDataAdapter(sql, AppState.SecondaryConnection)
                Dim details As New SolvaRexDataSet.ApptEmailDataTable
                adapter.Fill(details)
                ' With no detail rows the blank row stays, so callers can read Rows(0).
                If details.Rows.Count > 0 Then result = details
            End If
            Return result
        End Function

        ''' <summary>
        ''' Same two-step lookup as LoadSaleDetails with todayOnly, but anchored on saleDate instead
        ''' of Today.
        ''' </summary>
        Public Function LoadSaleDetailsByDate(ByVal saleId As Integer, ByVal saleDate As Date) As SolvaRexDataSet.ApptEmailDataTable
            Dim result As New SolvaRexDataSet.ApptEmailDataTable
            Dim blankRow As SolvaRexDataSet.ApptEmailRow = result.NewCertificateRow()
            blankRow.Name = ""
            blankRow.Description = ""
            result.AddRow(blankRow)
            Dim schema As New SolvaRexDataSet.ApptDataTable
            Dim sql As String = ""
            ' For saleDate = 2 May, the first query receives 2 May and 3 May together with saleId.
            sql = ResourceStrings.GetString(413720) & Format(saleDate, ResourceStrings.GetString(58750)) & ResourceStrings.GetString(413882) & Format(saleDate.AddDays(1), ResourceStrings.GetString(58750)) & ResourceStrings.GetString(413936) & saleId & ResourceStrings.GetString(413990)
            Dim adapter As New OleDbDataAdapter(sql, AppState.SecondaryConnection)
            adapter.Fill(schema)
            If schema.Rows.Count > 0 Then
                sql = ResourceStrings.GetString(414044)
                sql &= ResourceStrings.GetString(414320)
                Dim firstDate As Date = CDate(schema.Rows(0)(ResourceStrings.GetString(414686)))
                Dim dayBefore As String = Format(firstDate.AddDays(-1), ResourceStrings.GetString(58642))
                Dim dayAfter As String = Format(firstDate.AddDays(1), ResourceStrings.GetString(58750))
                sql = sql & ResourceStrings.GetString(414706) & dayBefore & ResourceStrings.GetString(414764) & dayAfter & ResourceStrings.GetString(414822) & saleId & ResourceStrings.GetString(91152)
                sql &= ResourceStrings.GetString(414884)
                adapter = New OleDbDataAdapter(sql, AppState.SecondaryConnection)
                Dim details As New SolvaRexDataSet.ApptEmailDataTable
                adapter.Fill(details)
                ' With no detail rows the blank row stays, so callers can read Rows(0).
                If details.Rows.Count > 0 Then result = details
            End If
            Return result
        End Function

        ''' <summary>
        ''' Each call replaces AppState.SystemValues with a fresh table, so rows from an earlier
        ''' load are discarded, not merged.
        ''' </summary>
        Public Sub LoadSettingsTable()
            Dim adapter As New OleDbDataAdapter(ResourceStrings.GetString(414934), AppState.SecondaryConnection)
            ' Until this first runs, SystemValues is Nothing and the access methods below treat
            ' every other screen as unrestricted.
            AppState.SystemValues = New SolvaRexDataSet.CertDetailTable
            adapter.Fill(AppState.SystemValues)
        End Sub

        ''' <summary>
        ''' Returns 0 when the table is not loaded or has no row for screenName, so 0 means no
        ''' password is required.
        ''' </summary>
        Public Function GetScreenLevel(ByVal screenName As String) As Integer
            Dim level As Integer = 0
            Select Case screenName
                ' This one screen name gets level 6 without consulting the settings table.
                Case ResourceStrings.GetString(380956)
                    level = 6
                Case Else
                    If AppState.SystemValues IsNot Nothing Then
                        ' screenName is spliced into a DataTable.Select filter; with duplicate
                        ' entries, only the first matching row's Level is used.
                        Dim rows() As SolvaRexDataSet.CertDetailRow = CType(AppState.SystemValues.Select(ResourceStrings.GetString(414978) & screenName & ResourceStrings.GetString(26240)), SolvaRexDataSet.CertDetailRow())
                        If rows.Length > 0 Then
                            level = rows(0).Level
                        Else
                            ' An unknown screen name is written to debug output and the level
                            ' stays 0.
                            Debug.Print(screenName)
                        End If
                    End If
            End Select
            Return level
        End Function

        ''' <summary>
        ''' Applies the same level lookup as GetScreenLevel, additionally picks up the screen
        ''' description, and asks for a password when the level is above 0.
        ''' </summary>
        Public Function CheckScreenAccess(ByVal screenName As String, Optional ByVal form As Form = Nothing) As Boolean
            Dim allowed As Boolean = True
            Dim level As Integer = 0
            Dim description As String = ""
            Select Case screenName
                Case ResourceStrings.GetString(380956)
                    description = ResourceStrings.GetString(415006)
                    level = 6
                Case Else
                    ' With no settings table loaded, access is granted at once and the optional
                    ' form is not resized.
                    If AppState.SystemValues Is Nothing Then Return allowed
                    Dim rows() As SolvaRexDataSet.CertDetailRow = CType(AppState.SystemValues.Select(ResourceStrings.GetString(414978) & screenName & ResourceStrings.GetString(26240)), SolvaRexDataSet.CertDetailRow())
                    If rows.Length > 0 Then
                        level = rows(0).Level
                        description = rows(0).Screen
                    Else
                        Debug.Print(screenName)
                    End If
            End Select
            ' Level 0, whether configured or because no row matched, skips the dialog and leaves
            ' access allowed.
            If level > 0 Then
                Dim dialog As New PasswordDialog
                dialog.RequiredLevel = level
                dialog.ScreenDesc.Text = description
                Dim answer As DialogResult = dialog.ShowDialog()
                If answer <> DialogResult.OK Then
                    allowed = False
                    ' Cancel denies access silently; any other non-OK result denies it and shows a
                    ' message that names the screen.
                    If answer <> DialogResult.Cancel Then MsgBox(ResourceStrings.GetString(415042) & description & ResourceStrings.GetString(415122), MsgBoxStyle.OkOnly)
                End If
            End If
            If allowed Then
                ' The form is fitted to the screen only when access is granted and a form was
                ' passed.
                If form IsNot Nothing Then FitFormToScreen(form)
            End If
            Return allowed
        End Function

        ''' <summary>
        ''' Compares against the full bounds of the primary screen, not its working area, and only
        ''' shrinks, never enlarges.
        ''' </summary>
        Public Sub FitFormToScreen(ByVal form As Form)
            ' A form 800 high on a 768 high screen becomes 758; a form 700 high is left unchanged.
            If Screen.PrimaryScreen.Bounds.Height < form.Height Then form.Height = Screen.PrimaryScreen.Bounds.Height - 10
            If Screen.PrimaryScreen.Bounds.Width < form.Width Then form.Width = Screen.PrimaryScreen.Bounds.Width - 10
        End Sub

        ''' <summary>
        ''' The settings row is read only when a printer name is configured; in the other branch
        ''' only My.Settings values are copied.
        ''' </summary>
        Public Sub ApplyPrinterSettings(ByVal settings As SolvaRexDataSet.PrinterPrefsRow)
            AppState.Notes = My.Settings.PrinterName
            ' A blank or whitespace-only printer name triggers DataMaintenance.ApplyPrinterPrefs,
            ' but only while EnableSync is off.
            If AppState.Notes.Trim.Length = 0 And Not AppState.EnableSync Then DataMaintenance.ApplyPrinterPrefs()
            ' Re-read after that call, so the branch below tests the setting as it stands after
            ' the call.
            AppState.Notes = My.Settings.PrinterName
            ' A configured printer copies the row's header, footer, logo and appointment text
            ' fields plus all printer flags into AppState, and builds the filter path beside the
            ' executable.
            If AppState.Notes.Trim.Length > 0 Then
                AppState.BasePath = settings.Header
                AppState.FolderPath = settings.Footer
                AppState.FileName = settings.Upsell
                AppState.Extension = settings.ApptHead
                AppState.Keyword = settings.ApptFoot
                AppState.IsCaseSensitive = settings.NextAppt
                AppState.Page = settings.LogoAlign
                AppState.Filter = GetDirectoryPath(Application.ExecutablePath) & ResourceStrings.GetString(209312)
                AppState.Zoom = settings.LogoHeight
                AppState.ForcePage = My.Settings.ForcePage
                AppState.IsWrapped = My.Settings.PrintLogo
                AppState.Region = My.Settings.Sequence
                AppState.IsWordMatch = My.Settings.HasPrinter
                AppState.UseFixedWidth = My.Settings.HasCashDrawer
                AppState.IsMultiline = My.Settings.AutoPrint
                AppState.IsRegex = My.Settings.HasSerialCash
                AppState.ComPort = My.Settings.ComPort
                AppState.Version = My.Settings.Copies
                AppState.IsReviewed = My.Settings.Pos58
                AppState.IsArchived = My.Settings.Pos582
            Else
                AppState.Region = My.Settings.Sequence
                AppState.IsRegex = My.Settings.HasSerialCash
                AppState.ComPort = My.Settings.ComPort
                AppState.IsWordMatch = My.Settings.HasPrinter
                AppState.Version = My.Settings.Copies
            End If
        End Sub

        ''' <summary>
        ''' Does nothing when AppState.Tier is above 0; otherwise AppState.MaxRetries counts calls
        ''' between reminders.
        ''' </summary>
        Public Sub ShowPendingReminder()
            If Not AppState.Tier > 0 Then
                ' Starting from 0, calls 1 to 11 raise the counter to 11, and call 12 shows the
                ' reminder and resets it, so the dialog appears every 12th call.
                If AppState.MaxRetries > 10 Then
                    AppState.MaxRetries = 0
                    Dim reminder As New ReminderForm
                    ' The reminder opens modally with its OK button disabled and its timer
                    ' running.
                    reminder.OK_Button.Enabled = False
                    reminder.Timer1.Enabled = True
                    reminder.ShowDialog()
                Else
                    AppState.MaxRetries += 1
                End If
            End If
        End Sub

        ''' <summary>
        ''' The expiry date appears twice in the text, formatted the same way; the second time it is
        ''' pushed 30 days later, so 1 January also yields 31 January.
        ''' </summary>
        Public Function BuildExpiryNotice(ByVal expiry As Date) As String
            Dim notice As String = ResourceStrings.GetString(415288)
            notice &= ResourceStrings.GetString(415508)
            notice = notice & ResourceStrings.GetString(415578) & Format(expiry, ResourceStrings.GetString(24666)) & ResourceStrings.GetString(415610)
            ' AddDays(30) crosses month and year ends, so 15 December also yields 14 January.
            notice = notice & ResourceStrings.GetString(415626) & Format(expiry.AddDays(30), ResourceStrings.GetString(24666)) & ResourceStrings.GetString(91094)
            notice &= ResourceStrings.GetString(415658)
            Return notice
        End Function

        ''' <summary>
        ''' Splices in month numbers, not names; December gives 12 and 1 because AddMonths wraps
        ''' into the next year.
        ''' </summary>
        Public Function BuildMonthRangeLabel(ByVal value As Date) As String
            Dim thisMonth As Integer = Month(value)
            ' AddMonths clamps the day, so 31 January moves to the end of February, and the number
            ' is still 2.
            Dim nextMonth As Integer = Month(value.AddMonths(1))
            Dim label As String = ResourceStrings.GetString(415698)
            label = label & ResourceStrings.GetString(415848) & thisMonth & ResourceStrings.GetString(303002) & nextMonth & ResourceStrings.GetString(57468)
            Return label
        End Function

        ''' <summary>
        ''' The previous month comes from AddMonths(-1), so 31 March becomes the last day of
        ''' February before it is formatted.
        ''' </summary>
        Public Function BuildPreviousMonthLabel(ByVal value As Date) As String
            Dim label As String = ResourceStrings.GetString(415894)
            ' The date is formatted with the same resource format that BuildExpiryNotice uses.
            label = label & ResourceStrings.GetString(416030) & Format(value.AddMonths(-1), ResourceStrings.GetString(24666)) & ResourceStrings.GetString(101064)
            Return label
        End Function

    End Module
End Namespace
