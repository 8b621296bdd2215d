' Edits the single settings row of the SysVals table and writes it back through an OleDb data
' adapter. On load the form fills SolvaRex from SysVals, copies the unbound values (times, work
' days, points) into controls, and shows or hides panels from AppState flags. The adapter in da is
' kept for the Save button, which commits bound edits, copies the unbound controls back into row 0
' and calls Update. The Ingenico setup button replaces da with a fresh adapter, so a later save
' goes through the newer one. The three payment processor check boxes exclude each other, and the
' second tab page asks for a password before it is shown.
Imports Utilities
Imports DataAccess
Imports Session
Imports App.Prompts

Namespace App.Forms
Public Class SettingsForm
    ''' <summary>
    ''' Created in Load and recreated after Ingenico setup; Button1_Click needs it to exist, so Load
    ''' must have run before any save.
    ''' </summary>
    Dim da As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Set while TabControl1_SelectedIndexChanged changes SelectedIndex itself, so the nested
    ''' change events return at once instead of opening the password dialog again.
    ''' </summary>
    Dim ignoreEvent As Boolean = False

    Private Sub SettingsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Leaving before the adapter is created means da stays Nothing, which is harmless only
        ' because the form closes here.
        If Not AppointmentUtilities.CheckScreenAccess(Me.Name, Me) Then
            Me.Close()
            Exit Sub
        End If

        da = DatabaseHelper.CreateAdapterWithAllCommands("SELECT * FROM SysVals")
        da.Fill(SolvaRex, "SysVals")

        ' FindStringExact returns -1 when the stored time is not among the items, which leaves the
        ' combo box with no selection.
        cbStart.SelectedIndex = cbStart.FindStringExact(SolvaRex.SysVals.Rows(0)("StartTime"))
        cbEnd.SelectedIndex = cbEnd.FindStringExact(SolvaRex.SysVals.Rows(0)("EndTime"))
        ' Appending "" turns a DBNull DOW into an empty string, which SetCbs then treats as no
        ' work days.
        SetCbs(SolvaRex.SysVals.Rows(0)("DOW") & "")
        loyalpanel.Enabled = SolvaRex.SysVals.Rows(0)("UsePoints")
        mwPanel.Visible = (True)
        cbTrackReferral.Visible = AppState.IsExpanded Or AppState.IsHidden
        PayProPanel.Visible = True
        IngenicoPanel.Visible = True

        EnableTextMsgCheckBox.Visible = AppState.IsExpired
        PromptForTextMsgCheckBox.Visible = AppState.IsExpired
        SendImmediateThanksCheckBox.Visible = AppState.IsExpired
        Cloudpanel.Visible = AppState.SysFlag6
        UseEmployeePassCheckBox.Visible = Not AppState.IsQueued

        AppointmentUtilities.IncrementLateBoundValue(DailyCashDefaultTextBox)

        ' Runs after the visibility settings above, so in queued mode it hides Cloudpanel and
        ' PromptForTextMsgCheckBox even when the earlier flags showed them.
        If AppState.IsQueued Then TabPage_HideAllPlanningStuff()

        UseEmployeePassCheckBox.Visible = AppState.IsHidden
        EmployeeTimeClockPasswordCheckBox.Visible = AppState.IsHidden
        UsePOSEmployeePassCheckBox.Visible = AppState.IsHidden
        SendImmediateThanksCheckBox.Visible = AppState.UseDarkMode

        CCPanel.Visible = AppState.IsRegistered

        CCSurchargeFlatTextBox.Enabled = Me.CCIsSurchargePctCheckBox.Checked
        ' Same pairing as chkSurchargeForPctCredit_CheckedChanged, but without resetting either
        ' text box, so both loaded surcharge values are kept.
        CCSurchargePctTextBox.Enabled = Not Me.CCIsSurchargePctCheckBox.Checked

        If Not AppState.SysFlag7 Then
            ' Index 2 is the third page; it is removed last, so the pages at indexes 0 and 1 stay
            ' where the password check in TabControl1_SelectedIndexChanged expects them.
            Me.TabControl1.TabPages.Remove(Me.TabControl1.TabPages(2))
        End If

        Load_IngenicoTB()
    End Sub

    Private Sub Load_IngenicoTB()
        Dim sINData As String = ""
        ' A text file next to the executable overrides the built-in instructions below.
        If IO.File.Exists(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "Ingenico.txt") Then
            sINData = IO.File.ReadAllText(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "Ingenico.txt")
        Else
            'Data has not been added to Ingenico File yet, so read the default text directly into the component below.
            sINData = "Assumptions:"
            sINData += vbNewLine
            sINData += "- Ingenico program is installed on the server and loaded from start menu."
            sINData += vbNewLine
            sINData += "- A unique name is created to identify this element. Our procedure is to create a number for the IP address so a customer 1-10 can be used in login."
            sINData += vbNewLine
            sINData += vbNewLine & "Instructions:"
            sINData += vbNewLine
            sINData += "- Enter a number in the IP Address Field below (i.e. 1 for Customer 1)."
            sINData += vbNewLine & "- From the Menu in the application, select Ingenico - Pair Unit."
            sINData += vbNewLine & "- The computer will lock up while it looks for a unit attached to an active USB port."
            sINData += vbNewLine & "- If this step fails. Restart the computer and the Ingenico program and repeat the step above."
        End If

        tbIngenicoInstruct.Text = sINData

    End Sub

    Private Sub SettingsForm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Character 13 is Enter; it is swallowed and turned into a Tab so that Enter moves to the
        ' next control instead of submitting.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            Me.ProcessDialogKey(Keys.Tab)
        End If

    End Sub

    ''' <summary>
    ''' Expects one character per weekday, Monday first; only an uppercase X checks a day. For
    ''' "XXXXXxx", Monday to Friday are checked and Saturday and Sunday are not. An empty value
    ''' becomes seven lowercase x, so no day is checked. Any other string shorter than seven
    ''' characters makes Substring throw ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub SetCbs(sVal As String)
        If sVal.Length = 0 Then sVal = "xxxxxxx"
        cbMonday.Checked = sVal.Substring(0, 1) = "X"
        cbTuesday.Checked = sVal.Substring(1, 1) = "X"
        cbWednesday.Checked = sVal.Substring(2, 1) = "X"
        cbThursday.Checked = sVal.Substring(3, 1) = "X"
        cbFriday.Checked = sVal.Substring(4, 1) = "X"
        cbSaturday.Checked = sVal.Substring(5, 1) = "X"
        cbSunday.Checked = sVal.Substring(6, 1) = "X"
    End Sub

    ''' <summary>
    ''' Builds the inverse of SetCbs, Monday to Sunday, with X for checked and x for unchecked. With
    ''' only Monday and Wednesday checked the result is "XxXxxxx". That string is what Button1_Click
    ''' stores in DOW.
    ''' </summary>
    Private Function GetCbs() As String
        Dim iii As String
        Dim xxx As String
        GetCbs = ""
        iii = "x"
        xxx = "X"
        If cbMonday.Checked Then GetCbs = GetCbs & xxx Else GetCbs = GetCbs & iii
        If cbTuesday.Checked Then GetCbs = GetCbs & xxx Else GetCbs = GetCbs & iii
        If cbWednesday.Checked Then GetCbs = GetCbs & xxx Else GetCbs = GetCbs & iii
        If cbThursday.Checked Then GetCbs = GetCbs & xxx Else GetCbs = GetCbs & iii
        If cbFriday.Checked Then GetCbs = GetCbs & xxx Else GetCbs = GetCbs & iii
        If cbSaturday.Checked Then GetCbs = GetCbs & xxx Else GetCbs = GetCbs & iii
        If cbSunday.Checked Then GetCbs = GetCbs & xxx Else GetCbs = GetCbs & iii
    End Function

    Private Sub TabPage_HideAllPlanningStuff()
        Me.Panel1.Visible = False 'Work Days
        Me.ShowWaitListCheckBox.Visible = False
        Me.UseApptTypeCheckBox.Visible = False
        Me.ShowDailyConflictCheckBox.Visible = False
        Me.PromptForTextMsgCheckBox.Visible = False
        Me.cbStart.Visible = False
        Me.cbEnd.Visible = False
        Me.Panel2.Visible = False
        Me.Cloudpanel.Visible = False

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim isValidAddy As Boolean

        ' All six identification fields must hold something other than spaces; one blank field
        ' stops the save before anything is written.
        isValidAddy = (Trim(CompanyNameTextBox.Text).Length > 0)
        isValidAddy = isValidAddy And (Trim(DefaultCityTextBox.Text).Length > 0)
        isValidAddy = isValidAddy And (Trim(DefaultStateTextBox.Text).Length > 0)
        isValidAddy = isValidAddy And (Trim(AreaCodeTextBox.Text).Length > 0)
        isValidAddy = isValidAddy And (Trim(PhoneTextBox.Text).Length > 0)
        isValidAddy = isValidAddy And (Trim(ZipTextBox.Text).Length > 0)

        If Not isValidAddy Then
            MsgBox("Please fill in all company identification data to help facilitate a seamless operation for ""Unique"" Support personal")
            Exit Sub

        End If

        ' Commits pending edits in bound controls to row 0 first, so the explicit assignments
        ' below are not overwritten by a later commit.
        SysValsBindingSource.EndEdit()
        SolvaRex.SysVals.Rows(0).Item("body") = CInt(SolvaRex.SysVals.Rows(0).Item("body") - 0.5)
        SolvaRex.SysVals.Rows(0).Item("UName") = AppState.ServerName
        ' These columns have no data binding, so their controls must be copied into the row by
        ' hand here, or their changes would be lost.
        SolvaRex.SysVals.Rows(0).Item("EndTime") = cbEnd.Text
        SolvaRex.SysVals.Rows(0).Item("StartTime") = cbStart.Text
        SolvaRex.SysVals.Rows(0).Item("DOW") = GetCbs()
        SolvaRex.SysVals.Rows(0).Item("UseApptType") = UseApptTypeCheckBox.Checked
        SolvaRex.SysVals.Rows(0).Item("UsePoints") = UsePointsCheckBox.Checked
        SolvaRex.SysVals.Rows(0).Item("XChargeFile") = XChargeFileTextBox.Text
        SolvaRex.SysVals.Rows(0).Item("CCSurcharge") = CCSurchargeCheckBox.Checked


        ' Turning the surcharge off stores zero in both surcharge columns.
        If Not CCSurchargeCheckBox.Checked Then
            SolvaRex.SysVals.Rows(0).Item("CCSurchargePct") = 0
            SolvaRex.SysVals.Rows(0).Item("CCSurchargeFlat") = 0
        End If
        ' Sends every changed row of SysVals to the database through the adapter built in Load or
        ' in btnIngenico_Click.
        Dim ra As Integer = da.Update(SolvaRex, "SysVals")

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        Try
            ' /K keeps the command window open after GetMac.bat finishes. The batch file is looked
            ' up from the process working directory, and any exception from starting it is
            ' discarded.
            System.Diagnostics.Process.Start("CMD", "/K" & "GetMac.bat")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then Me.XChargeFileTextBox.Text = Me.OpenFileDialog1.FileName

    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Me.XChargeFileTextBox.Text = ""

    End Sub

    Private Sub chkPWB_CheckChanged(sender As Object, e As EventArgs) Handles UsePointsCheckBox.CheckedChanged
        ' Keeps the loyalty panel enabled only while points are on, matching the state set from
        ' UsePoints at load.
        loyalpanel.Enabled = UsePointsCheckBox.Checked
    End Sub

    Private Sub cbMW_CheckedChanged(sender As Object, e As EventArgs) Handles cbMW.CheckedChanged
        btnMW.Enabled = cbMW.Checked
        ' Choosing this processor clears the XCharge file path and unchecks the other two. Their
        ' handlers then run with Checked False, which only disables their setup buttons, so the
        ' changes do not cascade back.
        If cbMW.Checked Then
            XChargeFileTextBox.Text = ""
            cbPayPro.Checked = False
            cbIngenico.Checked = False
        End If
    End Sub

    Private Sub btnMW_Click(sender As Object, e As EventArgs) Handles btnMW.Click
        Dim mw As MerchantWare.SalonMW = New MerchantWare.SalonMW(AppState.CanDelete, AppState.SecondaryConnection)

        ' The result of Setup is not used; the form does nothing differently when setup fails.
        If mw.Setup() Then
        End If

    End Sub

    Private Sub btnPayPro_Click(sender As Object, e As EventArgs) Handles btnPayPro.Click

        Dim pp As UniquePayPro.SalonPP = New UniquePayPro.SalonPP(True, AppState.SecondaryConnection)
        pp.Setup()

    End Sub

    Private Sub cbPayPro_CheckedChanged(sender As Object, e As EventArgs) Handles cbPayPro.CheckedChanged
        btnPayPro.Enabled = cbPayPro.Checked
        If cbPayPro.Checked Then
            XChargeFileTextBox.Text = ""
            cbMW.Checked = False
            cbIngenico.Checked = False
        End If

    End Sub

    Private Sub CloudApptTimerTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CloudApptTimerTextBox.KeyPress
        ' Setting Handled to True drops the typed character, so the helper's return value decides
        ' which keys reach the box.
        e.Handled = AppointmentUtilities.IsNumericKeyAllowed(e.KeyChar, Me, sender)

    End Sub

    Private Sub PointCalcTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PointCalcTextBox.KeyPress
        e.Handled = AppointmentUtilities.IsNumericKeyAllowed(e.KeyChar, Me, sender)

    End Sub

    Private Sub DailyCashDefaultTextBox_LostFocus(sender As Object, e As EventArgs) Handles DailyCashDefaultTextBox.LostFocus
        ' The same call runs on this box in SettingsForm_Load, so loaded and edited values get the
        ' same treatment.
        AppointmentUtilities.IncrementLateBoundValue(DailyCashDefaultTextBox)

    End Sub

    Private Sub DailyCashDefaultTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DailyCashDefaultTextBox.KeyPress
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)

    End Sub

    Private Sub CashMgtCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles CashMgtCheckBox.CheckedChanged

    End Sub

    Private Sub chkSurchargeForPctCredit_CheckedChanged(sender As Object, e As EventArgs) Handles CCIsSurchargePctCheckBox.CheckedChanged
        ' A checked box enables the flat box and disables the percent box, and the unchecked state
        ' does the reverse. The box that becomes disabled is reset to "0", so only one surcharge
        ' kind carries a value.
        CCSurchargeFlatTextBox.Enabled = Me.CCIsSurchargePctCheckBox.Checked
        CCSurchargePctTextBox.Enabled = Not Me.CCIsSurchargePctCheckBox.Checked

        If Me.CCIsSurchargePctCheckBox.Checked Then
            CCSurchargePctTextBox.Text = "0"
        Else
            CCSurchargeFlatTextBox.Text = "0"
        End If

    End Sub

    Private Sub chkSurchargeForCredit_CheckedChanged(sender As Object, e As EventArgs) Handles CCSurchargeCheckBox.CheckedChanged
        ' The fee entry panel is usable only while a surcharge is on; when it is off,
        ' Button1_Click stores zero in both surcharge columns.
        CCFEEPanel.Enabled = CCSurchargeCheckBox.Checked

    End Sub

    Private Sub SurchargeTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CCSurchargeFlatTextBox.KeyPress
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)

    End Sub

    Private Sub CCSurchargeFlatTextBox_LostFocus(sender As Object, e As EventArgs) Handles CCSurchargeFlatTextBox.LostFocus
        AppointmentUtilities.IncrementLateBoundValue(CCSurchargeFlatTextBox)

    End Sub

    Private Sub CCSurchargeFlatTextBox_TextChanged(sender As Object, e As EventArgs) Handles CCSurchargeFlatTextBox.TextChanged

    End Sub

    Private Sub SurchargePercentTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CCSurchargePctTextBox.KeyPress
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)

    End Sub

    Private Sub SurchargePercentTextBox_LostFocus(sender As Object, e As EventArgs) Handles CCSurchargePctTextBox.LostFocus
        AppointmentUtilities.IncrementLateBoundValue(CCSurchargePctTextBox)

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If Me.ignoreEvent Then
            Return
        End If
        Me.ignoreEvent = True
        ' Snapping back to page 0 first keeps the protected page hidden while the dialog is open.
        ' Only an OK result moves to page 1, and since ignoreEvent is set, these assignments do
        ' not re-enter this handler.
        If Me.TabControl1.SelectedIndex = 1 Then
            Me.TabControl1.SelectedIndex = 0
            Dim popup As Global.Prompts.PasswordDialog = New Global.Prompts.PasswordDialog()
            If popup.ShowDialog <> Windows.Forms.DialogResult.OK Then
                Me.TabControl1.SelectedIndex = 0
            Else
                Me.TabControl1.SelectedIndex = 1
            End If
            popup.Dispose()
        End If
        Me.ignoreEvent = False
    End Sub

    Private Sub btnIngenico_Click(sender As Object, e As EventArgs) Handles btnIngenico.Click
        Dim IngenicoItf As New UniqueIngenico.IngenicoInterface
        IngenicoItf.LoadSetup()
        ' Clearing and refilling shows any values the setup wrote to SysVals, but it discards
        ' unsaved edits in the row. The new adapter replaces da, so Button1_Click saves through
        ' it.
        SolvaRex.SysVals.Clear()
        da = DatabaseHelper.CreateAdapterWithAllCommands("SELECT * FROM SysVals")
        da.Fill(SolvaRex, "SysVals")
    End Sub

    Private Sub cbIngenico_CheckedChanged(sender As Object, e As EventArgs) Handles cbIngenico.CheckedChanged
        btnIngenico.Enabled = cbIngenico.Checked
        ' Same mutual exclusion as cbMW_CheckedChanged and cbPayPro_CheckedChanged: at most one of
        ' the three processors stays checked.
        If cbIngenico.Checked Then
            XChargeFileTextBox.Text = ""
            cbMW.Checked = False
            cbPayPro.Checked = False
        End If
    End Sub

End Class
End Namespace
