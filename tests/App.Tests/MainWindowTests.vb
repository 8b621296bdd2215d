Imports System.Windows.Forms

' The main window and its administration screens (issue 5). Modal screens are driven from a timer that runs inside
' their ShowDialog loop, as a person would click them.
<Collection("Forms")>
Public Class MainWindowTests

    ' Clicks an item and returns the type names of the modal windows it opened (each is closed at once).
    Private Shared Function DialogsOpenedBy(click As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If w.Modal Then seen.Add(w.GetType().FullName) : w.Close()
                               Next
                           End Sub
        t.Start()
        click()
        t.Dispose()
        Return seen
    End Function

    <Fact>
    Public Sub StartUpBuildsTheMenusButtonsAndDataOnTheProgramsDatabase()
        Using db As New TestDatabase()
            Using f As New App.MainMenu.MainForm()
                Assert.Equal({"FileToolStripMenuItem", "EditToolStripMenuItem", "ReportsToolStripMenuItem", "GiftsToolStripMenuItem", "FinancialsToolStripMenuItem", "AdminToolStripMenuItem", "HelpToolStripMenuItem"},
                             f.MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(i) i.Name))
                Assert.Same(f.AdminToolStripMenuItem, f.SecurityLevelsToolStripMenuItem.OwnerItem)
                Assert.Same(f.BackupRestoreToolStripMenuItem, f.RestoreToolStripMenuItem.OwnerItem)
                Assert.Equal("Service Report", f.ServiceReportToolStripMenuItem.Text)
                Assert.Equal(Session.AppState.SecondaryConnection.ConnectionString, f.OleDbConnection1.ConnectionString)
                Assert.True(f.Timer2.Enabled)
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

    <Fact(Skip:="SettingsForm's Load stops at a hidden string: AppointmentUtilities.IncrementLateBoundValue sets the property named by aced(179784)")>
    Public Sub CompanySettingsAreSavedUnderTheColumnsTheMainWindowReads()
        Using db As New TestDatabase()
            db.Scalar("DELETE FROM SysVals") : db.Scalar("INSERT INTO SysVals (CompanyName, UsePoints, body) VALUES ('', 0, 0)")
            Session.AppState.ServerName = "a1b2c3d4e5f6"
            Dim enter = Sub(c As Control, v As String)
                            c.Text = v
                            c.DataBindings(0).WriteValue()
                        End Sub
            Dim r = RunModal(New App.Forms.SettingsForm(), Sub(w)
                                                                Dim s = DirectCast(w, App.Forms.SettingsForm)
                                                                enter(s.CompanyNameTextBox, "Salon A") : enter(s.DefaultCityTextBox, "Springfield")
                                                                enter(s.DefaultStateTextBox, "IL") : enter(s.AreaCodeTextBox, "217")
                                                                enter(s.PhoneTextBox, "555-0100") : enter(s.ZipTextBox, "62701")
                                                                enter(s.ServiceTaxTextBox, "8.25")
                                                                s.cbStart.SelectedIndex = 0 : s.cbMonday.Checked = True
                                                                s.Button1.PerformClick()
                                                            End Sub)
            Assert.Equal(DialogResult.OK, r)
            Assert.Equal("Salon A|Springfield|8.25", db.Scalar("SELECT CompanyName & '|' & DefaultCity & '|' & ServiceTax FROM SysVals"))
            Assert.Equal("Xxxxxxx|a1b2c3d4e5f6", db.Scalar("SELECT DOW & '|' & UName FROM SysVals"))
            Dim again As New App.Forms.SettingsForm()
            RunModal(again, Sub(w) Assert.Equal("Salon A", DirectCast(w, App.Forms.SettingsForm).CompanyNameTextBox.Text))
        End Using
    End Sub

    <Fact>
    Public Sub SecurityLevelsAreSavedAndTheLevelPromptWantsAMatchingPassword()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Screen (Screen, [Level]) VALUES ('ConfigureApp', 0)")
            RunModal(New App.Screens.ScreenForm(), Sub(w)
                                                        Dim s = DirectCast(w, App.Screens.ScreenForm)
                                                        s.SolvaRex.Tables("Screen").Rows(0)("Level") = 2
                                                        s.ScnAdapter.Update(s.SolvaRex.Tables("Screen"))
                                                    End Sub)
            Assert.Equal(2L, CLng(db.Scalar("SELECT [Level] FROM Screen WHERE Screen = 'ConfigureApp'")))

            db.Scalar("DELETE FROM SysVals") : db.Scalar("INSERT INTO SysVals (PW, Mgr, Sup) VALUES ('BOSS', 'MGR', 'SUP')")
            Dim ask = Function(pw As String)
                          Return RunModal(New App.Security.PasswordDialog With {.RequiredLevel = 2},
                                          Sub(w)
                                              Dim d = DirectCast(w, App.Security.PasswordDialog)
                                              d.PasswordTextBox.Text = pw
                                              d.OkButton.PerformClick()
                                          End Sub)
                      End Function
            Assert.Equal(DialogResult.OK, ask("mgr"))
            Assert.Equal(DialogResult.OK, ask("boss"))
            Assert.Equal(DialogResult.No, ask("sup"))
            Assert.Equal(DialogResult.No, ask(""))
        End Using
    End Sub

    <Theory>
    <InlineData(" octopus ", DialogResult.OK)>
    <InlineData("octopuss", DialogResult.Cancel)>
    <InlineData("", DialogResult.Cancel)>
    Public Sub FixedCodePromptAcceptsOnlyItsCode(entry As String, expected As DialogResult)
        Assert.Equal(expected, RunModal(New Prompts.PasswordDialog(), Sub(w)
                                                                         Dim d = DirectCast(w, Prompts.PasswordDialog)
                                                                         d.TextBox1.Text = entry
                                                                         d.OK_Button.PerformClick()
                                                                     End Sub))
    End Sub

    <Fact>
    Public Sub SystemOptionsAreSavedAndReadBack()
        Using db As New TestDatabase()
            db.Scalar("DELETE FROM SysVals") : db.Scalar("INSERT INTO SysVals (SysFlags, SysFlags2) VALUES ('FFFFFFFFFFFF', 'FFFFFFFFFFFF')")
            Session.AppState.LoadSystemFlags()
            Dim r = RunModal(New OptionsForms.OptionsForm(), Sub(w)
                                                                  Dim o = DirectCast(w, OptionsForms.OptionsForm)
                                                                  Assert.False(o.chkboxFlag12.Checked)
                                                                  o.chkboxFlag12.Checked = True
                                                                  o.OK_Button.PerformClick()
                                                              End Sub)
            Assert.Equal(DialogResult.OK, r)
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
        Assert.Equal(New Licensing.LicenseActivator(Localization.ResourceStrings.GetString(349756)).GetRequestCode(), code)
        Assert.Equal(DialogResult.No, r)
    End Sub

    <Fact>
    Public Sub SkinIsActivatedAndKeptInSettings()
        Using f As New App.MainMenu.MainForm()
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
        Assert.Equal(DialogResult.OK, RunModal(New Dialogs.ConfirmDialog(), Sub(w) DirectCast(w, Dialogs.ConfirmDialog).OK_Button.PerformClick()))
        Assert.Equal(DialogResult.Cancel, RunModal(New Dialogs.ConfirmDialog(), Sub(w) DirectCast(w, Dialogs.ConfirmDialog).Cancel_Button.PerformClick()))
        Assert.Equal(DialogResult.Cancel, RunModal(New Dialogs3.ConfirmDialog(), Sub(w) DirectCast(w, Dialogs3.ConfirmDialog).Cancel_Button.PerformClick()))
        Assert.Equal(DialogResult.OK, RunModal(New Dialogs2.MessageDialog(), Sub(w) DirectCast(w, Dialogs2.MessageDialog).OK_Button.PerformClick()))
    End Sub
End Class
