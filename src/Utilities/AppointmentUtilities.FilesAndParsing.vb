' Handles upkeep of the application's database and dated files, along with small helpers for
' number text, key presses and client lookups. Database upkeep runs through CompactAndCopyDatabase
' or CompactJetDatabase: the working file beside the executable is backed up to a timestamped
' path, compacted into a second file and copied back over the original, and old dated files are
' removed by DeleteStaleFiles, DeleteStaleFilesIn and DeleteOldFiles. CompactJetDatabase falls
' back to CompactAndCopyDatabase when its own compaction fails. The lookup functions share
' AppState.SecondaryConnection, opening it if needed and leaving it open. Each fills a new
' SolvaRexDataSet from a query built by appending an ID or name, reads only the first row, and
' returns an empty or zero default when nothing is found or any exception occurs.
#Region "Namespaces"
Imports System.Data.OleDb
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports SolvaRex
Imports Localization
Imports Session
Imports Ini
Imports AppointmentMail
#End Region
Namespace Utilities
Partial Module AppointmentUtilities
    ''' <summary>
    ''' Deletes files in the program's folder that are more than a week old.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoOptimization Or MethodImplOptions.NoInlining)>
    Public Sub DeleteStaleFiles()
        ' Each file in the executable's folder that matches pattern aced(418558) is judged by the
        ' date ParseFileDate reads from its name. Anything older than seven days before now is
        ' deleted. Nothing is caught here, so an exception from ParseFileDate or Kill stops the
        ' loop and reaches the caller.
        Dim strFileList() As String = Directory.GetFiles(GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath), ResourceStrings.aced(418558))
        For Each strFile As String In strFileList
            If ParseFileDate(GetFileNameOnly(strFile)) < Now.AddDays(-7) Then
                Kill(strFile)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Removes files in the directory that are more than a week old.
    ''' </summary>
    ''' <param name="Path"></param>
    <MethodImpl(MethodImplOptions.NoOptimization Or MethodImplOptions.NoInlining)>
    Public Sub DeleteStaleFilesIn(ByVal Path As String)
        Dim strFileList() As String
        Dim strFileToCopy As String
        Try
            ' Applies the same seven-day rule as DeleteStaleFiles, but to the folder
            ' GetDirectoryPath derives from Path and to pattern aced(418514). Any exception ends
            ' the whole pass silently and leaves the remaining files in place.
            strFileList = Directory.GetFiles(GetDirectoryPath(Path), ResourceStrings.aced(418514))
            For Each strFileToCopy In strFileList
                If ParseFileDate(GetFileNameOnly(strFileToCopy)) < Now.AddDays(-7) Then
                    Kill(strFileToCopy)
                End If
            Next
        Catch
            ' Do nothing...
        End Try
    End Sub
    '''<summary>Reads a setting from the INI file beside the executable.</summary>
    Public Function ReadSettingsString() As String
        Dim olcName As String = ""
        ' The INI file is named by aced(378638) in the executable's folder. When it does not
        ' exist, the empty string comes back; CompactAndCopyDatabase treats an empty result as no
        ' extra backup folder.
        Dim strEPath As String = GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath) & ResourceStrings.aced(378638)
        If File.Exists(strEPath) Then
            Dim mojDBCommon As IniFile = New IniFile(strEPath)
            olcName = mojDBCommon.ReadString(ResourceStrings.aced(378662), ResourceStrings.aced(378676), "")
        End If
        Return olcName
    End Function
    Public Sub ArchiveSettingsFile()
        ' Any failure while building, archiving or mailing is swallowed, so callers get no signal
        ' when the export did not go out.
        Try
            ' The existence test and the archive entry both use BuildTimestampedPath with an empty
            ' folder. The archive is made only when that timestamped file exists and
            ' IsMissingExportFile returns True.
            Dim strArchive As String = BuildTimestampedPath("")
            If File.Exists(BuildTimestampedPath("")) Then
                If IsMissingExportFile() Then
                    Dim mailer As AppointmentMailer
                    ' The archive is created at BuildExportPath(""), and the timestamped file is
                    ' added to it. The same export path is then passed to SendToPipeList, with a
                    ' second argument made of aced(418602) followed by that path, and
                    ' aced(418646).
                    Dim archiver As bc.FileArchiver = New bc.FileArchiver(BuildExportPath(""))
                    archiver.AddFile(strArchive)
                    mailer = New AppointmentMailer
                    mailer.SendToPipeList(BuildExportPath(""),
                    ResourceStrings.aced(418602) & BuildExportPath(""), ResourceStrings.aced(418646))
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Backs up, compacts and replaces the database file beside the executable, and returns False
    ''' when the first backup or the compaction fails. The attribute keeps the JIT from inlining or
    ''' optimizing this method, as it does on the other file routines here.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoOptimization Or MethodImplOptions.NoInlining)>
    Public Function CompactAndCopyDatabase(Optional ByVal strThisCodeMoved As Integer = 0,
    Optional ByVal blnUseTempFile As Boolean = False) As Boolean
        ' When sync is enabled, the method only shows a message and reports success; no backup,
        ' compaction or DeleteOldFiles happens in that case.
        If AppState.EnableSync Then
            MsgBox(ResourceStrings.aced(418688))
            Return True
        End If
        Dim strSrcFile As String
        Dim strDestFile As String
        Dim strAppPath As String = GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath)
        ' aced(418792) names the working database and aced(418824) names the compaction target,
        ' both in the executable's folder.
        strSrcFile = strAppPath & ResourceStrings.aced(418792)
        strDestFile = strAppPath & ResourceStrings.aced(418824)
        ' Backup and compaction run only when IsMissingTimestampedFile returns True or the caller
        ' forces them with blnUseTempFile. Otherwise the method goes straight to DeleteOldFiles
        ' and returns True.
        If (IsMissingTimestampedFile() Or blnUseTempFile) Then
            Dim strLastKnownDB As String = BuildTimestampedPath("")
            Dim excCopy As Exception
            ' With blnUseTempFile the first backup is skipped, so strLastKnownDB, which a failed
            ' compaction restores from, is whatever file already sits at the timestamped path. A
            ' failed backup returns False before anything is compacted.
            If Not blnUseTempFile Then
                Try
                    FileCopy(strAppPath & ResourceStrings.aced(418792), strLastKnownDB)
                Catch excCopy
                    If AppState.EnableAlerts Then
                        MsgBox(excCopy.Message)
                    End If
                    Return False
                End Try
            End If
            ' Tier 5 switches on IsExpanded and AllowExport in the shared AppState, so later code
            ' sees both set after this call returns.
            If AppState.Tier = 5 Then
                AppState.IsExpanded = True
                AppState.AllowExport = True
            End If
            ' The second backup runs only when export or expanded mode is on and nobody is logged
            ' in, and only if the INI setting names a folder.
            If (AppState.AllowExport Or AppState.IsExpanded) And Not AppState.IsLoggedIn Then
                ' Now let's move the temp file to the appropriate spot.
                Dim strDrive As String
                strDrive = ReadSettingsString()
                If strDrive.Length > 0 Then
                    ' The check is Contains, not EndsWith, so a folder text that holds
                    ' aced(194986) anywhere is left as it is.
                    If Not strDrive.Contains(ResourceStrings.aced(194986)) Then
                        strDrive = strDrive & ResourceStrings.aced(194986)
                    End If
                    Try
                        ' strLastKnownDB now points to the copy in that folder, so both the
                        ' restore after a failed compaction and the final refresh below use this
                        ' location. A failed copy only raises an alert, and stale files in the
                        ' folder are still pruned.
                        strLastKnownDB = BuildTimestampedPath(strDrive)
                        FileCopy(strAppPath & ResourceStrings.aced(418792), strLastKnownDB)
                    Catch excBackup As Exception
                        If AppState.EnableAlerts Then
                            MsgBox(excBackup.Message)
                        End If
                    End Try
                    DeleteStaleFilesIn(strDrive)
                End If
            End If

            Try
                ' The DAO engine is created through COM from the CLSID in aced(418844). It then
                ' compacts the working file into the target file, with aced(418920) as the fifth
                ' argument.
                Dim guidEngine As New Guid(ResourceStrings.aced(418844))
                Dim dbeCompact As DAO.DBEngine = Activator.CreateInstance(Marshal.GetTypeFromCLSID(guidEngine))
                dbeCompact.CompactDatabase(strSrcFile, strDestFile, , , ResourceStrings.aced(418920))
            Catch excCompact As Exception
                If AppState.EnableAlerts Then
                    MsgBox(excCompact.Message)
                End If
                ' Error number 3356 returns False at once and skips the restore. Every other
                ' failure deletes the working file and copies strLastKnownDB back in its place
                ' before returning False.
                If Err.Number = 3356 Then Return False
                Try ' to copy back the other file.
                    Kill(strAppPath & ResourceStrings.aced(418792))
                    FileCopy(strLastKnownDB, strAppPath & ResourceStrings.aced(418792))
                Catch excRestore As Exception
                    If AppState.EnableAlerts Then
                        MsgBox(excRestore.Message)
                    End If
                End Try
                Return False
            End Try
            ' At this point, the database has been compacted. Copy it to DB1.
            ' Getting rid of the old file.
            Kill(strAppPath & ResourceStrings.aced(418792))
            ' Renaming the compacted version to the DB1 filename.
            FileCopy(strAppPath & ResourceStrings.aced(418824), strAppPath & ResourceStrings.aced(418792))
            ' Messy: Now, we have to get rid of the temp file - we no longer need it.
            Kill(strAppPath & ResourceStrings.aced(418954))
            ' The lines just above replace the working file with the compacted one and delete
            ' aced(418954) with no Catch, so a failure there propagates to the caller. This copy
            ' then refreshes the backup at strLastKnownDB from the compacted file, and its failure
            ' only raises an alert.
            Try
                FileCopy(strAppPath & ResourceStrings.aced(418792), strLastKnownDB)
            Catch excFinalCopy As Exception
                If AppState.EnableAlerts Then
                    MsgBox(excFinalCopy.Message)
                End If
            End Try
        End If
        ' DeleteOldFiles runs on every path that reaches here, whether or not compaction happened.
        DeleteOldFiles()
        Return True
    End Function
    ''' <summary>
    ''' Compacts the database through JRO and swaps the result in. The attribute keeps the JIT from
    ''' inlining or optimizing this method.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoOptimization Or MethodImplOptions.NoInlining)>
    Public Function CompactJetDatabase(Optional ByVal strThisCodeMoved As Integer = 0) As Boolean
        On Error GoTo ErrorHandler
        Dim jroEngine As JRO.JetEngine
        jroEngine = New JRO.JetEngine
        Dim strSrcFile As String
        Dim strDestFile As String
        Dim strAppPath As String = GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath)
        ' JRO's CompactDatabase takes connection strings rather than bare paths, so the prefix
        ' aced(401610) goes in front of each full path.
        strSrcFile = ResourceStrings.aced(401610) & strAppPath & ResourceStrings.aced(418976)
        strDestFile = ResourceStrings.aced(401610) & strAppPath & ResourceStrings.aced(419086)
        ' The wait cursor is shown on ScreenForm around the compaction. It is reset on the success
        ' path and on the error path when the fallback does not succeed.
        My.Forms.ScreenForm.Cursor = Cursors.WaitCursor
        jroEngine.CompactDatabase(strSrcFile, strDestFile) ' Looks like that did it
        ' Looks like that worked.  Now to prepare for the switch.
        My.Forms.ScreenForm.Cursor = Cursors.Default
        ' The file that replaces aced(418792) is copied from aced(419234), and aced(418954) is
        ' then deleted. A failure in any of these steps also jumps to ErrorHandler.
        Kill(strAppPath & ResourceStrings.aced(418792))
        FileCopy(strAppPath & ResourceStrings.aced(419234), strAppPath & ResourceStrings.aced(418792))
        Kill(strAppPath & ResourceStrings.aced(418954))
        jroEngine = Nothing
        Return True
ErrorHandler:
        ' With the default strThisCodeMoved of 0, any error tries CompactAndCopyDatabase(1) as a
        ' fallback and reports its success. A caller passing a nonzero value skips the fallback
        ' and gets False.
        If strThisCodeMoved = 0 Then
            If CompactAndCopyDatabase(1) Then
                Return True
            End If
        End If
        My.Forms.ScreenForm.Cursor = Cursors.Default
        Debug.Print(Err.Description)
        Return False
    End Function
    Public Function NormalizeNumericText(ByVal strSearch As String) As String
        ' Builds cleaned number text one character at a time. Numeric characters are kept in
        ' order, aced(117502) is kept only once, and characters that are not numeric and match
        ' neither case are dropped. For example, the digits-only input 123 comes back as 123.
        Dim strReplace As String = ""
        Dim olcCharacter As Char
        Dim olcSource As String = strSearch
        Dim intCounter As Integer 'Loop control
        For intCounter = 0 To olcSource.Length - 1
            olcCharacter = olcSource.Chars(intCounter)
            'Check for numbers
            If IsNumeric(olcCharacter) Then
                strReplace = strReplace & olcCharacter
            Else
                Select Case olcCharacter
                    Case ResourceStrings.aced(117502)
                        If strReplace.Contains(ResourceStrings.aced(117502)) Then
                            ' Do nothing to get rid of extra ones.
                        Else
                            ' When aced(117502) would be the first kept character, aced(419254) is
                            ' written in its place.
                            If strReplace = "" Then
                                strReplace = strReplace & ResourceStrings.aced(419254)
                            Else
                                strReplace = strReplace & olcCharacter
                            End If
                        End If

                    Case ResourceStrings.aced(26352) 'Minus
                        'Keep negative values
                        If Not strReplace.Contains(ResourceStrings.aced(26352)) Then
                            ' The kept text is prefixed with aced(444), converted with CDec and
                            ' negated, and the Decimal result is stored back as text; digits that
                            ' come later are appended to that converted text. CDec throws if the
                            ' prefixed text does not parse, and nothing here catches it.
                            strReplace = -CDec(ResourceStrings.aced(444) & strReplace)
                        End If
                End Select
            End If
        Next
        ' When nothing was kept, aced(444) is returned rather than an empty string.
        If strReplace.Length = 0 Then strReplace = ResourceStrings.aced(444)
        Return strReplace
    End Function
    Public Function FormatDecimalText(ByVal strSearch As String) As String
        ' When strSearch is not numeric, the format pattern aced(4934) itself is returned, not a
        ' formatted number.
        Dim strReplace As String = ResourceStrings.aced(4934)
        If IsNumeric(strSearch) Then
            strReplace = Format(CDec(strSearch), ResourceStrings.aced(4934))
        End If
        Return strReplace
    End Function
    Public Function ParseDecimal(ByVal strSearch As String) As Decimal
        Dim decReplace As Decimal = 0
        ' Text that IsNumeric rejects, including an empty string, yields 0.
        If IsNumeric(strSearch) Then
            decReplace = CDec(strSearch)
        End If
        Return decReplace
    End Function
    Public Function ParseInteger(ByVal searchValue As String) As Integer
        Dim intReplace As Integer = 0
        ' Empty or non-numeric text yields 0. Numeric text goes through CInt, which rounds halves
        ' to the nearest even integer (2.5 gives 2, 3.5 gives 4) and throws for values outside the
        ' Integer range. A Nothing argument throws at the Length check.
        If searchValue.Length > 0 Then
            If IsNumeric(searchValue) Then
                intReplace = CInt(searchValue)
            End If
        End If
        Return intReplace
    End Function
    Public Sub IncrementLateBoundValue(ByVal frmCurrent As Object)
        Dim frmThis As Object = frmCurrent
        ' The object's aced(179784) property is read late-bound, reformatted through
        ' FormatDecimalText and written back, so a non-numeric value is replaced by the format
        ' pattern text.
        CallByName(frmThis, ResourceStrings.aced(179784), CallType.Set,
            FormatDecimalText(CStr(CallByName(frmCurrent, ResourceStrings.aced(179784), CallType.Get))))
    End Sub
    ''' <summary>
    ''' Checks to see if a key is OK for a decimal/money box.
    ''' </summary>
    ''' <param name="strKeyPress"></param>
    ''' <param name="frmThis"></param>
    ''' <param name="objThis"></param>
    ''' <returns></returns>
    Public Function IsNumericKeyAllowed(ByVal strKeyPress As String, ByVal frmThis As Form, ByVal objThis As Object) As Boolean
        Dim blnPress As Boolean = False
        ' Character code 13, the Enter key, moves focus to the next control in tab order (wrapping
        ' around) and returns True at once.
        If Asc(strKeyPress) = 13 Then
            frmThis.SelectNextControl(objThis, True, True, True, True)
            Return True
        Else
            ' A key passes the numeric test when it is numeric placed between two aced(444)
            ' strings, or when followed by one. A key that fails both sets the result to True.
            If Not (IsNumeric(ResourceStrings.aced(444) & strKeyPress & ResourceStrings.aced(444)) Or
        IsNumeric(strKeyPress & ResourceStrings.aced(444))) Then
                blnPress = True
            End If
        End If
        ' Backspace (code 8) and aced(117502) are forced to False after the test, whatever it
        ' decided.
        If Asc(strKeyPress) = 8 Or strKeyPress = ResourceStrings.aced(117502) Then blnPress = False
        Return blnPress
    End Function
    Public Function IsSignedKeyAllowed(ByVal strKeyPress As String, ByVal frmThis As Form, ByVal objThis As Object,
    Optional ByVal blnStrict As Boolean = True) As Boolean
        ' Handles Enter, the numeric test and backspace as IsNumericKeyAllowed does, but gives
        ' aced(117502) no exemption. With blnStrict False, the hyphen key (code 45) returns True
        ' straight away, before the numeric test runs.
        Dim blnPress As Boolean = False
        If Asc(strKeyPress) = 13 Then
            frmThis.SelectNextControl(objThis, True, True, True, True)
            Return True
        Else
            If Not blnStrict Then
                If Asc(strKeyPress) = 45 Then
                    blnPress = True
                    Return blnPress
                End If
            End If
        End If
        If Not (IsNumeric(ResourceStrings.aced(444) & strKeyPress & ResourceStrings.aced(444)) Or
    IsNumeric(strKeyPress & ResourceStrings.aced(444))) Then
            blnPress = True
        End If
        If Asc(strKeyPress) = 8 Then blnPress = False
        Return blnPress
    End Function
    ''' <summary>
    ''' Checks to see if a key is OK for a phone number box; dashes are allowed.
    ''' </summary>
    ''' <param name="strKeyPress"></param>
    ''' <param name="frmThis"></param>
    ''' <param name="objThis"></param>
    ''' <returns></returns>
    Public Function IsPhoneKeyAllowed(ByVal strKeyPress As String, ByVal frmThis As Form, ByVal objThis As Object) As Boolean
        Dim blnPress As Boolean = False
        If Asc(strKeyPress) = 13 Then
            frmThis.SelectNextControl(objThis, True, True, True, True)
            Return True
        Else
            ' The aced(26352) key returns False at once, the same result a passing digit gets.
            ' Backspace is also forced to False below.
            If strKeyPress = ResourceStrings.aced(26352) Then Return False
            If Not (IsNumeric(ResourceStrings.aced(444) & strKeyPress & ResourceStrings.aced(444)) Or
        IsNumeric(strKeyPress & ResourceStrings.aced(444))) Then
                blnPress = True
            End If
            If Asc(strKeyPress) = 8 Then blnPress = False
            Return blnPress
        End If
    End Function
    Public Function FormatPhoneNumber(ByVal strPhone As String) As String
        Dim strQ As String = ""
        ' Every aced(26352) is stripped first, then one is inserted after the first three
        ' characters. For example, 5551234 becomes 555, then aced(26352), then 1234. Text of three
        ' characters or fewer comes back stripped with nothing inserted, and a Nothing argument
        ' throws.
        strPhone = strPhone.Replace(ResourceStrings.aced(26352), "")
        strQ = strPhone
        If strPhone.Length > 3 Then
            strQ = strPhone.Substring(0, 3) & ResourceStrings.aced(26352) & strPhone.Substring(3, strPhone.Length - 3)
        End If
        Return strQ
    End Function
    Public Function GetServiceValue(ByVal intServiceId As Integer) As Integer
        ' The result starts as aced(444) and goes through CInt at the end. With no matching row,
        ' or after any exception, the return is whatever CInt makes of that starting text.
        Dim strPercent As String = ResourceStrings.aced(444)
        Try
            ' The shared connection is opened on demand and left open for later callers, and every
            ' lookup below repeats this step.
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            Dim dapCommand As OleDbDataAdapter
            Dim datPercent As SolvaRexDataSet = New SolvaRexDataSet
            dapCommand = New OleDbDataAdapter(ResourceStrings.aced(419262) & intServiceId, AppState.SecondaryConnection)
            dapCommand.Fill(datPercent, ResourceStrings.aced(17904))
            If datPercent.Service.Rows.Count > 0 Then
                ' A null value is replaced by 0 only in the local row, since nothing here writes
                ' it back, so the read below never meets DBNull.
                If datPercent.Service.Rows(0).IsNull(ResourceStrings.aced(419356)) Then
                    datPercent.Service.Rows(0)(ResourceStrings.aced(419356)) = 0
                End If
                strPercent = datPercent.Service.Rows(0)(ResourceStrings.aced(419356))
            End If
        Catch excThis As Exception
        End Try
        Return CInt(strPercent)
    End Function
    Public Function GetClientIntField(ByVal intClientId As Integer) As Integer
        ' The function never uses Return; its name variable is assigned only when a row is found.
        ' A missing client or any exception therefore yields the Integer default 0.
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            Dim dapCommand As OleDbDataAdapter
            Dim datCMM As SolvaRexDataSet = New SolvaRexDataSet
            dapCommand = New OleDbDataAdapter(ResourceStrings.aced(419370) & intClientId, AppState.SecondaryConnection)
            dapCommand.Fill(datCMM, ResourceStrings.aced(782))
            If datCMM.Client.Rows.Count > 0 Then
                GetClientIntField = datCMM.Client.Rows(0)(ResourceStrings.aced(419448))
            End If
        Catch excThis As Exception
        End Try
    End Function
    ''' <summary>
    ''' Returns a text field from a client's record.
    ''' </summary>
    ''' <param name="intClientId">The customer's ID.</param>
    ''' <returns>The field's text.</returns>
    Public Function GetClientStringField(ByVal intClientId As Integer) As String
        Dim strMBK As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            ' The query prefix here is aced(419466), not the aced(419370) the other client lookups
            ' use. A null in field aced(179374) makes the String assignment throw, and the Catch
            ' then leaves the empty result.
            Dim dapCommand = New OleDbDataAdapter(ResourceStrings.aced(419466) & intClientId, AppState.SecondaryConnection)
            Dim datCMM As SolvaRexDataSet = New SolvaRexDataSet
            dapCommand.Fill(datCMM, ResourceStrings.aced(782))
            If datCMM.Client.Rows.Count > 0 Then
                strMBK = datCMM.Client.Rows(0)(ResourceStrings.aced(179374))
            End If
        Catch excThis As Exception
        End Try
        Return strMBK
    End Function
    Public Function HasClientPhoneNumber(ByVal intClientId As Integer) As Boolean
        Dim strMBK As Boolean = False
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            Dim dapCommand As OleDbDataAdapter
            Dim datCMM As SolvaRexDataSet = New SolvaRexDataSet
            dapCommand = New OleDbDataAdapter(ResourceStrings.aced(419370) & intClientId, AppState.SecondaryConnection)
            dapCommand.Fill(datCMM, ResourceStrings.aced(782))
            If datCMM.Client.Rows.Count > 0 Then
                ' Null area or phone fields are set to empty in the local row. Both must be
                ' non-blank after trimming for the result to be True.
                With CType(datCMM.Client.Rows(0), SolvaRexDataSet.ClientRow)
                    If .IsPhone3Null() Then .Phone3 = ""
                    If .IsArea3Null() Then .Area3 = ""
                    strMBK = .Area3.Trim.Length > 0 And .Phone3.Trim.Length > 0
                End With
            End If
        Catch excThis As Exception
        End Try
        Return strMBK
    End Function
    Public Function GetClientBoolField(ByVal intClientId As Integer) As Boolean
        Dim strMBK As Boolean = False
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            Dim dapCommand As OleDbDataAdapter
            Dim datCMM As SolvaRexDataSet = New SolvaRexDataSet
            dapCommand = New OleDbDataAdapter(ResourceStrings.aced(419370) & intClientId, AppState.SecondaryConnection)
            dapCommand.Fill(datCMM, ResourceStrings.aced(782))
            If datCMM.Client.Rows.Count > 0 Then
                ' Field aced(419716) is converted to Boolean on assignment. GetClientStatus reads
                ' the same field and treats any nonzero value as its overriding case.
                strMBK = datCMM.Client.Rows(0)(ResourceStrings.aced(419716))
            End If
        Catch excThis As Exception
        End Try
        Return strMBK
    End Function
    Public Function GetSmsPhoneNumber(ByVal intClientId As Integer) As String
        Dim strMBK As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            Dim dapCommand As OleDbDataAdapter
            Dim datCMM As SolvaRexDataSet = New SolvaRexDataSet
            dapCommand = New OleDbDataAdapter(ResourceStrings.aced(419370) & intClientId, AppState.SecondaryConnection)
            dapCommand.Fill(datCMM, ResourceStrings.aced(782))
            If datCMM.Client.Rows.Count > 0 Then
                With CType(datCMM.Client.Rows(0), SolvaRexDataSet.ClientRow)
                    ' The number is built only when UseSMS is set: the area code, then the phone
                    ' text with every aced(26352) removed. There is no null guard here, so a null
                    ' Area3 or Phone3 makes the typed property throw, and the Catch returns an
                    ' empty string.
                    If .UseSMS Then
                        strMBK = .Area3 & .Phone3.Replace(ResourceStrings.aced(26352), "")
                    End If
                End With
            End If
        Catch excThis As Exception
        End Try
        Return strMBK
    End Function
    Public Function GetClientEmail(ByVal intClientId As Integer) As String
        Dim strMBK As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            Dim dapCommand As OleDbDataAdapter
            Dim datCMM As SolvaRexDataSet = New SolvaRexDataSet
            dapCommand = New OleDbDataAdapter(ResourceStrings.aced(419370) & intClientId, AppState.SecondaryConnection)
            dapCommand.Fill(datCMM, ResourceStrings.aced(782))
            If datCMM.Client.Rows.Count > 0 Then
                With CType(datCMM.Client.Rows(0), SolvaRexDataSet.ClientRow)
                    ' A null email leaves the result empty. The value is trimmed on return, so
                    ' surrounding spaces never reach the caller.
                    If Not .IsEmailNull() Then
                        strMBK = .Email
                    End If
                End With
            End If
        Catch excThis As Exception
        End Try
        Return strMBK.Trim
    End Function
    Public Function GetCarrierName(ByVal intCarrierId As Integer) As String
        Dim strMBK As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            Dim dapCommand As OleDbDataAdapter
            Dim datCMM As SolvaRexDataSet = New SolvaRexDataSet
            dapCommand = New OleDbDataAdapter(ResourceStrings.aced(419732) & intCarrierId, AppState.SecondaryConnection)
            dapCommand.Fill(datCMM, ResourceStrings.aced(164462))
            If datCMM.Carrier.Rows.Count > 0 Then
                ' A null in field aced(12192) makes the String assignment throw, and the Catch
                ' returns an empty string.
                strMBK = datCMM.Carrier.Rows(0)(ResourceStrings.aced(12192))
            End If
        Catch excThis As Exception
        End Try
        Return strMBK
    End Function
    Public Function GetCarrierId(ByVal strCarrierName As String) As Integer
        Dim strMBK As Integer = 0
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            Dim dapCommand As OleDbDataAdapter
            Dim datCMM As SolvaRexDataSet = New SolvaRexDataSet
            Dim strQuote As String = ResourceStrings.aced(26240)
            ' Each aced(26240) in the carrier name is doubled, and one more aced(26240) is
            ' appended after the name. When no carrier matches, the result stays 0.
            dapCommand = New OleDbDataAdapter(ResourceStrings.aced(419800) & Replace(strCarrierName, strQuote, strQuote & strQuote) & strQuote, AppState.SecondaryConnection)
            dapCommand.Fill(datCMM, ResourceStrings.aced(164462))
            If datCMM.Carrier.Rows.Count > 0 Then
                strMBK = datCMM.Carrier.Rows(0)(ResourceStrings.aced(31582))
            End If
        Catch excThis As Exception
        End Try
        Return strMBK
    End Function
    Public Function GetClientStatus(ByVal intClientId As Integer) As String
        Dim strName As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            Dim dapCommand As OleDbDataAdapter
            Dim datClient As SolvaRexDataSet = New SolvaRexDataSet
            dapCommand = New OleDbDataAdapter(ResourceStrings.aced(419370) & intClientId, AppState.SecondaryConnection)
            dapCommand.Fill(datClient, ResourceStrings.aced(782))
            If datClient.Client.Rows.Count > 0 Then
                If Not datClient.Client.Rows(0).IsNull(ResourceStrings.aced(130686)) Then
                    ' The aced(130686) field is inspected late-bound. Its aced(408494) property,
                    ' then that value's aced(178948) property, is compared with zero, and a
                    ' positive result gives aced(142606).
                    If CallByName(CallByName(datClient.Client.Rows(0).Item(ResourceStrings.aced(130686)), ResourceStrings.aced(408494), CallType.Get),
                        ResourceStrings.aced(178948), CallType.Get) > 0 Then
                        strName = ResourceStrings.aced(142606)
                    End If
                End If
                ' This check runs after the first and overwrites its result, so a nonzero
                ' aced(419716) always yields aced(419872).
                If datClient.Client.Rows(0).Item(ResourceStrings.aced(419716)) <> 0 Then
                    strName = ResourceStrings.aced(419872)
                End If
            End If
        Catch excThis As Exception
        End Try
        Return strName
    End Function
    Public Function GetClientFullContact(ByVal intClientId As Integer) As String
        Dim strAddress As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            Dim dapCommand As OleDbDataAdapter
            Dim datClient As SolvaRexDataSet = New SolvaRexDataSet
            dapCommand = New OleDbDataAdapter(ResourceStrings.aced(419370) & intClientId, AppState.SecondaryConnection)
            dapCommand.Fill(datClient, ResourceStrings.aced(782))
            If datClient.Client.Rows.Count > 0 Then
                With CType(datClient.Client.Rows(0), SolvaRexDataSet.ClientRow)
                    ' Nulls become empty strings in the local row before joining. Every
                    ' aced(26240) is stripped from the first and last names, and each name is
                    ' followed by aced(131050). Next comes one of two fixed texts chosen by
                    ' UseSMS, then aced(57462), the area code, aced(57468) and the phone.
                    If .IsLnameNull() Then .Lname = ""
                    If .IsFnameNull() Then .Fname = ""
                    If .IsArea3Null() Then .Area3 = ""
                    If .IsPhone3Null() Then .Phone3 = ""
                    strAddress = .Fname.Replace(ResourceStrings.aced(26240), "") & ResourceStrings.aced(131050) _
                    & .Lname.Replace(ResourceStrings.aced(26240), "") & ResourceStrings.aced(131050)
                    If .UseSMS Then
                        strAddress = strAddress & ResourceStrings.aced(419880)
                    Else
                        strAddress = strAddress & ResourceStrings.aced(419892)
                    End If
                    strAddress = strAddress & ResourceStrings.aced(57462) & .Area3 & ResourceStrings.aced(57468) & .Phone3
                End With
            End If
        Catch excThis As Exception
        End Try
        Return strAddress
    End Function
    Public Function GetClientPhoneDigits(ByVal intClientId As Integer) As String
        Dim strMBK As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            Dim dapCommand As OleDbDataAdapter
            Dim datCMM As SolvaRexDataSet = New SolvaRexDataSet
            dapCommand = New OleDbDataAdapter(ResourceStrings.aced(419370) & intClientId, AppState.SecondaryConnection)
            dapCommand.Fill(datCMM, ResourceStrings.aced(782))
            If datCMM.Client.Rows.Count > 0 Then
                With CType(datCMM.Client.Rows(0), SolvaRexDataSet.ClientRow)
                    If .IsArea3Null() Then .Area3 = ""
                    If .IsPhone3Null() Then .Phone3 = ""
                    ' Gives the same digits as GetSmsPhoneNumber but ignores UseSMS and treats
                    ' nulls as empty, so a client without a number gives an empty string.
                    strMBK = .Area3 & .Phone3.Replace(ResourceStrings.aced(26352), "")
                End With
            End If
        Catch excThis As Exception
        End Try
        Return strMBK
    End Function
    Public Function GetEmployeeName(ByVal intEmployeeId As Integer) As String
        Dim strName As String = ""
        Try
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            Dim dapCommand As OleDbDataAdapter
            Dim datClient As SolvaRexDataSet = New SolvaRexDataSet
            ' Looks up the employee with query prefix aced(419902) and returns field aced(17938)
            ' of the first row. The result is an empty string when no row is found or the read
            ' fails.
            dapCommand = New OleDbDataAdapter(ResourceStrings.aced(419902) & intEmployeeId, AppState.SecondaryConnection)
            dapCommand.Fill(datClient, ResourceStrings.aced(17884))
            If datClient.Employee.Rows.Count > 0 Then
                strName = datClient.Employee.Rows(0)(ResourceStrings.aced(17938))
            End If
        Catch excThis As Exception
        End Try
        Return strName
    End Function
End Module
End Namespace
