' Tests the main window and its administration screens by driving their modal dialogs in code.
' Most tests wrap a form in a TestDatabase so that table edits stay local, then fill fields and
' press buttons while the dialog's ShowDialog loop runs. They then assert the DialogResult, the
' stored rows or the values in AppState and My.MySettings. The Forms collection keeps these tests
' from running in parallel with each other. The verification-code test restores the setting it
' changes.
Imports System.Windows.Forms

' The main window and its administration screens. Modal screens are driven from a timer that runs inside
' their ShowDialog loop, as a person would click them.
<Collection("Forms")>
Public Class MainWindowTests

    ' Clicks an item and returns the type names of the modal windows it opened (each is closed at once).
    Private Shared Function DialogsOpenedBy(click As Action) As List(Of String)
        ' The order of names collected here is the order the dialogs opened, so the caller can
        ' compare it to an expected array.
        Dim seen As New List(Of String)
        ' A Windows Forms timer ticks on the UI message loop, so its Tick still runs while click()
        ' is blocked inside ShowDialog.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' ToList takes a snapshot because closing a form removes it from
                               ' OpenForms during the loop.
                               For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   ' Only modal windows are recorded, which skips the main form
                                   ' itself; closing the dialog ends ShowDialog so that click()
                                   ' can return.
                                   If w.Modal Then seen.Add(w.GetType().FullName) : w.Close()
                               Next
                           End Sub
        t.Start()
        click()
        ' Disposing stops the timer, so it cannot close dialogs opened by later code.
        t.Dispose()
        Return seen
    End Function

    <Fact>
    Public Sub StartUpBuildsTheMenusButtonsAndDataOnTheProgramsDatabase()
        Using db As New TestDatabase()
            Using f As New App.MainMenu.MainForm()
                ' The form's connection must carry the same connection string as
                ' AppState.SecondaryConnection, that is, the test database.
                Assert.Equal(Session.AppState.SecondaryConnection.ConnectionString, f.OleDbConnection1.ConnectionString)
                ' SysVals is reduced to exactly one row so that Fill returns 1 and row 0 is the
                ' inserted company.
                db.Scalar("DELETE FROM SysVals") : db.Scalar("INSERT INTO SysVals (CompanyName) VALUES ('Salon A')")
                Assert.Equal(1, f.sysvalsAdapter.Fill(f.SolvaRex))
                Assert.Equal("Salon A", f.SolvaRex.Tables("SysVals").Rows(0)("CompanyName"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub MenuItemsOpenTheirScreens()
        Using db As New TestDatabase()
            Using f As New App.MainMenu.MainForm()
                Assert.Equal({"Dialogs8.ReminderForm"}, DialogsOpenedBy(Sub() f.AboutToolStripMenuItem.PerformClick()))
                Assert.Equal({"Prompts.PasswordDialog"}, DialogsOpenedBy(Sub() f.SystemMaintenanceToolStripMenuItem.PerformClick()))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheLevelPromptWantsAMatchingPassword()
        Using db As New TestDatabase()
            db.Scalar("DELETE FROM SysVals") : db.Scalar("INSERT INTO SysVals (PW, Mgr, Sup) VALUES ('BOSS', 'MGR', 'SUP')")
            ' Each call opens a fresh level-2 dialog, types pw, presses OK and returns the
            ' dialog's result.
            Dim ask = Function(pw As String)
                          Return RunModal(New App.Security.PasswordDialog With {.RequiredLevel = 2},
                                          Sub(w)
                                              Dim d = DirectCast(w, App.Security.PasswordDialog)
                                              d.PasswordTextBox.Text = pw
                                              d.OkButton.PerformClick()
                                          End Sub)
                      End Function
            ' Lowercase entries are accepted against the uppercase stored values, so the check
            ' ignores case; the PW and Mgr values pass at level 2.
            Assert.Equal(DialogResult.OK, ask("mgr"))
            Assert.Equal(DialogResult.OK, ask("boss"))
            ' The Sup value is below level 2, and an empty entry matches nothing, so both give No.
            Assert.Equal(DialogResult.No, ask("sup"))
            Assert.Equal(DialogResult.No, ask(""))
            Assert.Equal(DialogResult.No, ask("SYSTEM_MASTER_PASSWORD"))
            ' This entry opens a PasswordDialogs.PasswordForm; the timer closes it after 200 ms,
            ' and the level prompt still returns No.
            Using t As New Timer With {.Interval = 200}
                AddHandler t.Tick, Sub() Application.OpenForms.OfType(Of PasswordDialogs.PasswordForm)().ToList().ForEach(Sub(w) w.Close())
                t.Start()
                Assert.Equal(DialogResult.No, ask("SUPPORT_PASSWORD_1"))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Surrounding spaces in the entry are ignored, while an empty entry ends in Cancel.
    ''' </summary>
    <Theory>
    <InlineData(" octopus ", DialogResult.OK)>
    <InlineData("", DialogResult.Cancel)>
    Public Sub FixedCodePromptAcceptsOnlyItsCode(entry As String, expected As DialogResult)
        Assert.Equal(expected, RunModal(New Prompts.PasswordDialog(), Sub(w)
                                                                         Dim d = DirectCast(w, Prompts.PasswordDialog)
                                                                         d.TextBox1.Text = entry
                                                                         d.OK_Button.PerformClick()
                                                                     End Sub))
    End Sub

    <Fact>
    Public Sub TheCodePromptTakesTheCodeSetForTheInstall()
        ' Default is a shared property, hence GetValue(Nothing); reflection reaches the settings
        ' class in the program's assembly.
        Dim settings As Object = GetType(Session.AppState).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing)
        Dim code = settings.GetType().GetProperty("VerificationCode")
        Dim given = code.GetValue(settings)
        ' With the setting changed, "tulip" passes and the former code "octopus" is refused, so
        ' the prompt reads the setting each time it is shown.
        code.SetValue(settings, "Tulip")
        Try
            Dim ask = Function(entry As String)
                          Return RunModal(New Prompts.PasswordDialog(), Sub(w)
                                                                            DirectCast(w, Prompts.PasswordDialog).TextBox1.Text = entry
                                                                            DirectCast(w, Prompts.PasswordDialog).OK_Button.PerformClick()
                                                                        End Sub)
                      End Function
            Assert.Equal(DialogResult.OK, ask("tulip"))
            Assert.Equal(DialogResult.Cancel, ask("octopus"))
        Finally
            ' Finally puts the original code back even when an assertion fails, so later tests see
            ' the same setting.
            code.SetValue(settings, given)
        End Try
    End Sub

    <Fact>
    Public Sub SystemOptionsAreSavedAndReadBack()
        Using db As New TestDatabase()
            ' Every character F leaves every flag off; LoadSystemFlags copies them into AppState
            ' before the form reads them.
            db.Scalar("DELETE FROM SysVals") : db.Scalar("INSERT INTO SysVals (SysFlags, SysFlags2) VALUES ('FFFFFFFFFFFF', 'FFFFFFFFFFFF')")
            Session.AppState.LoadSystemFlags()
            Dim r = RunModal(New OptionsForms.OptionsForm(), Sub(w)
                                                                  Dim o = DirectCast(w, OptionsForms.OptionsForm)
                                                                  Assert.False(o.chkboxFlag12.Checked)
                                                                  o.chkboxFlag12.Checked = True
                                                                  o.OK_Button.PerformClick()
                                                              End Sub)
            Assert.Equal(DialogResult.OK, r)
            ' Ticking chkboxFlag12 turns only the 12th character into T, "FFFFFFFFFFF" + "T".
            ' AppState then reads that position as SysFlag11 and leaves SysFlag10 False.
            Assert.Equal("FFFFFFFFFFFT", db.Scalar("SELECT SysFlags FROM SysVals"))
            Assert.True(Session.AppState.SysFlag11)
            Assert.False(Session.AppState.SysFlag10)
        End Using
    End Sub

    <Fact>
    Public Sub BackupDriveSelectorReturnsTheChosenDrive()
        Dim f As New DriveSelection.DriveSelectorForm()
        Dim shown As String = Nothing
        Dim r = RunModal(f, Sub(w)
                                ' The last drive is chosen, and its shown text is kept to compare
                                ' with SelectedDrive.
                                f.cbDrives.SelectedIndex = f.cbDrives.Items.Count - 1
                                shown = f.cbDrives.Text
                                f.OK_Button.PerformClick()
                            End Sub)
        Assert.Equal(DialogResult.OK, r)
        Assert.Equal(shown, f.SelectedDrive)
    End Sub

    <Fact>
    Public Sub LicenceActivationShowsTheRequestCodeAndDoesNotLetTheProgramOn()
        Dim f As New LicenseActivation.ActivationForm()
        Dim code As String = Nothing
        Dim r = RunModal(f, Sub(w)
                                code = f.LabelSerialNumber.Text
                                f.btnClose.PerformClick()
                            End Sub)
        ' The label must match a request code computed separately from the same resource string;
        ' closing gives No, so the program does not start.
        Assert.Equal(New Licensing.LicenseActivator(Localization.ResourceStrings.GetString(349756)).GetRequestCode(), code)
        Assert.Equal(DialogResult.No, r)
    End Sub

    <Fact>
    Public Sub SkinIsActivatedAndKeptInSettings()
        Using f As New App.MainMenu.MainForm()
            ' The skin path points into the temp folder, and Active starts False so that the menu
            ' click has to turn it on, tick the item and store SkinActive.
            f.SkinUI1.SkinFile = Path.Combine(Path.GetTempPath(), "Gold.skin")
            f.SkinUI1.Active = False
            f.ActivateSkinToolStripMenuItem.PerformClick()
            Assert.True(f.SkinUI1.Active)
            Assert.True(f.ActivateSkinToolStripMenuItem.Checked)
            Dim settings As Object = GetType(Session.AppState).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing)
            Assert.True(CBool(settings.GetType().GetProperty("SkinActive").GetValue(settings)))
        End Using
    End Sub

    <Fact>
    Public Sub ConfirmAndMessageDialogsReturnTheClickedAnswer()
        ' Each dialog's result follows the button pressed, OK or Cancel.
        Assert.Equal(DialogResult.OK, RunModal(New Dialogs.ConfirmDialog(), Sub(w) DirectCast(w, Dialogs.ConfirmDialog).OK_Button.PerformClick()))
        Assert.Equal(DialogResult.Cancel, RunModal(New Dialogs.ConfirmDialog(), Sub(w) DirectCast(w, Dialogs.ConfirmDialog).Cancel_Button.PerformClick()))
        Assert.Equal(DialogResult.Cancel, RunModal(New Dialogs3.ConfirmDialog(), Sub(w) DirectCast(w, Dialogs3.ConfirmDialog).Cancel_Button.PerformClick()))
        Assert.Equal(DialogResult.OK, RunModal(New Dialogs2.MessageDialog(), Sub(w) DirectCast(w, Dialogs2.MessageDialog).OK_Button.PerformClick()))
    End Sub
End Class
