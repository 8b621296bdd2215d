' Keeps the employee form's pricing level and commission fields in step with the current employee
' row, and saves employees. When BindingSource1 moves to another row, RefreshCommissionState loads
' the pricing combo box and the four commission radio buttons from columns of the current row,
' then reformats the commission text boxes. The combo box and radio-button handlers write the
' user's choices back to those same columns. The shared _initialized flag orders these calls:
' LoadCommissionModes raises it while setting the buttons, so their CheckedChanged handlers store
' nothing. SaveEmployee checks row limits and two required fields before pushing the table through
' EmpAdapter.
Namespace App.Employees
Partial Public Class EmployeeForm
    Inherits Form

    ''' <summary>
    ''' Stores the combo box index as the pricing level of the current row. Any failure, such as no
    ''' current row, is swallowed and nothing is stored.
    ''' </summary>
    Private Sub SavePricingLevel()
        Try
            BindingSource1.Current(Localization.ResourceStrings.aced(320650)) = PricingLevelComboBox.SelectedIndex
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Any exception, such as a null column value or an index the combo box can't hold, falls back
    ''' to the first entry. Changing SelectedIndex raises SelectedIndexChanged, so
    ''' OnPricingLevelChanged writes the loaded index straight back to the row.
    ''' </summary>
    Private Sub LoadPricingLevel()
        Try
            PricingLevelComboBox.SelectedIndex = BindingSource1.Current(Localization.ResourceStrings.aced(320650))
        Catch ex As Exception
            PricingLevelComboBox.SelectedIndex = 0
        End Try
    End Sub
    ''' <summary>
    ''' Only the sliding buttons are read: a checked sliding button stores 0 and any other state
    ''' stores 1. For example, a row loaded with 2 has both buttons unchecked, yet the first save
    ''' after that writes 1 to the service column.
    ''' </summary>
    Private Sub SaveCommissionModes()
        If Localization.ResourceStrings.acec(1612) Then
            ' LoadCommissionModes raises _initialized while it sets the buttons, so this return
            ' keeps the handlers from saving half-loaded button states.
            If _initialized = True Then Return
            Try
                If rbSrvCommSlide.Checked = True Then
                    BindingSource1.Current(Localization.ResourceStrings.aced(320678)) = 0
                Else
                    BindingSource1.Current(Localization.ResourceStrings.aced(320678)) = 1
                End If
                If rbRetCommSlide.Checked = True Then
                    BindingSource1.Current(Localization.ResourceStrings.aced(321264)) = 0
                Else
                    BindingSource1.Current(Localization.ResourceStrings.aced(321264)) = 1
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Skips all loading when acec(1616) is true, so the buttons then keep the previous row's
    ''' states.
    ''' </summary>
    Private Sub LoadCommissionModes()
        If Localization.ResourceStrings.acec(1616) Then Return
        ' The earlier flag value is restored after loading rather than reset to False, so a caller
        ' that had already raised it keeps saves blocked.
        Dim wasInitialized As Boolean = _initialized
        _initialized = True
        Try
            ' A stored 0 checks sliding and a 1 checks stepped. Any other value leaves both
            ' buttons unchecked. Each Checked change raises CheckedChanged, but
            ' SaveCommissionModes writes nothing while the buttons are being loaded.
            rbSrvCommSlide.Checked = If(BindingSource1.Current(Localization.ResourceStrings.aced(320678)) = 0, True, False)
            rbSrvCommStep.Checked = If(BindingSource1.Current(Localization.ResourceStrings.aced(320678)) = 1, True, False)
            rbRetCommSlide.Checked = If(BindingSource1.Current(Localization.ResourceStrings.aced(321264)) = 0, True, False)
            rbRetCommStep.Checked = If(BindingSource1.Current(Localization.ResourceStrings.aced(321264)) = 1, True, False)
        Catch ex As Exception
        End Try
        ' Sits outside the Try, so the flag is restored even when reading a column throws and the
        ' Catch swallows it.
        _initialized = wasInitialized
    End Sub
    ''' <summary>
    ''' Runs on every position change, in this order: pricing level, then radio buttons, then text
    ''' box formatting.
    ''' </summary>
    Private Sub RefreshCommissionState(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingSource1.PositionChanged
        LoadPricingLevel()
        LoadCommissionModes()
        FormatCommissionTextBoxes()
    End Sub
    ''' <summary>
    ''' Passes each of the 22 commission, booth rental and miscellaneous deduction text boxes to
    ''' IncrementLateBoundValue. The same pass runs on the lost-focus handlers and whenever the tab
    ''' page changes.
    ''' </summary>
    Private Sub FormatCommissionTextBoxes()
        If Localization.ResourceStrings.acec(1620) Then Return
        Utilities.AppointmentUtilities.IncrementLateBoundValue(SrvCommScale1TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(SrvCommScale2TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(SrvCommScale3TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(SrvCommScale4TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(SrvCommScale5TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(RtlCommScale1TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(RtlCommScale2TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(RtlCommScale3TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(RtlCommScale4TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(RtlCommScale5TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(RtlCommPct1TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(RtlCommPct2TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(RtlCommPct3TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(RtlCommPct4TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(RtlCommPct5TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(SrvCommPct1TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(SrvCommPct2TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(SrvCommPct3TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(SrvCommPct4TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(SrvCommPct5TextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(BoothRentalTextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(MiscDeductTextBox)
    End Sub
    ''' <summary>
    ''' The resource string at 26880 is both the default code and the format pattern for the next
    ''' one. If the Employee rows chosen by the select expression include one whose EmpCode is
    ''' numeric, such as "41", the result is 41 + 1 = 42 formatted with that pattern. A non-numeric
    ''' code gives an empty string, and no matching rows leave the default.
    ''' </summary>
    Private Function NextEmployeeCode() As String
        Dim code As String = Localization.ResourceStrings.aced(26880)
        ' Only the first returned row is read, so the select expression decides which code the
        ' next one follows.
        Dim rows() As SolvaRex.SolvaRexDataSet.EmployeeRow = SolvaRex1.Employee.Select(Localization.ResourceStrings.aced(27240))
        If rows.Length > 0 Then
            If IsNumeric(rows(0).EmpCode) Then
                code = Format(CInt(rows(0).EmpCode) + 1, Localization.ResourceStrings.aced(26880))
            Else
                code = ""
            End If
        End If
        Return code
    End Function
    ''' <summary>
    ''' Does nothing unless acec(1624) is true.
    ''' </summary>
    Private Sub SaveEmployee(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If Localization.ResourceStrings.acec(1624) Then
            ' At tier 0, a table with more than 24 rows stops the save: at 25 rows the reminder
            ' shows, then the form closes without updating.
            If Session.AppState.Tier = 0 Then
                If SolvaRex1.Employee.Rows.Count > 24 Then
                    Dim reminder As New Dialogs8.ReminderForm
                    reminder.MessageLabel.Text = Localization.ResourceStrings.aced(326954)
                    reminder.MessageLabel.Visible = True
                    reminder.ShowDialog()
                    Me.Close()
                    Exit Sub
                End If
            End If
            ' In trial mode the limit is one row: at 2 rows the reminder shows and the form
            ' closes.
            If Session.AppState.HasTrialMode = True Then
                If SolvaRex1.Employee.Rows.Count > 1 Then
                    Dim reminder As New Dialogs8.ReminderForm
                    reminder.MessageLabel.Text = Localization.ResourceStrings.aced(327058)
                    reminder.MessageLabel.Visible = True
                    reminder.ShowDialog()
                    Me.Close()
                    Exit Sub
                End If
            End If
            ' Commits the pending edit into the row, so the two required-field checks below read
            ' what the user just typed.
            BindingSource1.EndEdit()
            ' When either required column is empty, the user is told, focus moves to the matching
            ' text box, and nothing is written to the database.
            If BindingSource1.Current(Localization.ResourceStrings.aced(45006)) = "" Then
                MsgBox(Localization.ResourceStrings.aced(326186))
                EmpCodeTextBox.Focus()
                BindingSource1.ResumeBinding()
            ElseIf BindingSource1.Current(Localization.ResourceStrings.aced(17938)) = "" Then
                MsgBox(Localization.ResourceStrings.aced(326258), MsgBoxStyle.Information)
                TextBox1.Focus()
                BindingSource1.ResumeBinding()
            Else
                ' Writes the table named by the resource string through EmpAdapter, then shows the
                ' second tab and starts a new blank row for the next entry.
                Dim rowsUpdated As Integer = Me.EmpAdapter.Update(SolvaRex1, Localization.ResourceStrings.aced(17884))
                TabControl1.SelectedIndex = 1
                BindingSource1.ResumeBinding()
                BindingSource1.AddNew()
            End If
        End If
    End Sub

    Private Sub OnPricingLevelChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PricingLevelComboBox.SelectedIndexChanged
        SavePricingLevel()
    End Sub
    Private Sub OnServiceScaleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSrvCommSlide.CheckedChanged
        SaveCommissionModes()
    End Sub
    Private Sub OnServiceStepChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSrvCommStep.CheckedChanged
        SaveCommissionModes()
    End Sub
    ''' <summary>
    ''' Both retail buttons share this handler, while each service button has its own; all of them
    ''' end in the same SaveCommissionModes call.
    ''' </summary>
    Private Sub OnRetailScaleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRetCommStep.CheckedChanged, rbRetCommSlide.CheckedChanged
        SaveCommissionModes()
    End Sub
    Private Sub OnServiceScaleLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SrvCommScale5TextBox.LostFocus, SrvCommScale4TextBox.LostFocus, SrvCommScale3TextBox.LostFocus, SrvCommScale2TextBox.LostFocus, SrvCommScale1TextBox.LostFocus
        Utilities.AppointmentUtilities.IncrementLateBoundValue(sender)
    End Sub
    Private Sub OnServiceScaleKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SrvCommPct5TextBox.KeyPress, SrvCommPct4TextBox.KeyPress, SrvCommPct3TextBox.KeyPress, SrvCommPct2TextBox.KeyPress, SrvCommPct1TextBox.KeyPress
        ' Setting Handled to True stops the text box from taking the character, so
        ' IsSignedKeyAllowed's result decides which keys each box accepts.
        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub
    Private Sub OnRetailScaleKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RtlCommPct5TextBox.KeyPress, RtlCommPct4TextBox.KeyPress, RtlCommPct3TextBox.KeyPress, RtlCommPct2TextBox.KeyPress, RtlCommPct1TextBox.KeyPress
        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub
    ''' <summary>
    ''' The text is read and written late-bound through a property named by a resource string. The
    ''' text, after a resource prefix, must convert with CDec, otherwise the conversion throws. A
    ''' value above 100 is replaced by a fixed resource value before the box is reformatted.
    ''' </summary>
    Private Sub ValidateDeductOnLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SrvCommPct5TextBox.LostFocus, SrvCommPct4TextBox.LostFocus, SrvCommPct3TextBox.LostFocus, SrvCommPct2TextBox.LostFocus, SrvCommPct1TextBox.LostFocus
        If CDec(Localization.ResourceStrings.aced(444) & CallByName(sender, Localization.ResourceStrings.aced(798), CallType.Get)) > 100 Then
            CallByName(sender, Localization.ResourceStrings.aced(798), CallType.Let, Localization.ResourceStrings.aced(327152))
        End If
        Utilities.AppointmentUtilities.IncrementLateBoundValue(sender)
    End Sub
    ''' <summary>
    ''' Applies the same over-100 replacement and reformatting as ValidateDeductOnLeave, but to the
    ''' five retail percentage boxes.
    ''' </summary>
    Private Sub ValidateBoothOnLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RtlCommPct5TextBox.LostFocus, RtlCommPct4TextBox.LostFocus, RtlCommPct3TextBox.LostFocus, RtlCommPct2TextBox.LostFocus, RtlCommPct1TextBox.LostFocus
        If CDec(Localization.ResourceStrings.aced(444) & CallByName(sender, Localization.ResourceStrings.aced(798), CallType.Get)) > 100 Then
            CallByName(sender, Localization.ResourceStrings.aced(798), CallType.Let, Localization.ResourceStrings.aced(327152))
        End If
        Utilities.AppointmentUtilities.IncrementLateBoundValue(sender)
    End Sub
    ''' <summary>
    ''' Handles the retail scale boxes, despite its name.
    ''' </summary>
    Private Sub OnServicePercentKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RtlCommScale5TextBox.KeyPress, RtlCommScale4TextBox.KeyPress, RtlCommScale3TextBox.KeyPress, RtlCommScale2TextBox.KeyPress, RtlCommScale1TextBox.KeyPress
        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub
    ''' <summary>
    ''' Handles the service scale boxes, despite its name.
    ''' </summary>
    Private Sub OnRetailPercentKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SrvCommScale5TextBox.KeyPress, SrvCommScale4TextBox.KeyPress, SrvCommScale3TextBox.KeyPress, SrvCommScale2TextBox.KeyPress, SrvCommScale1TextBox.KeyPress
        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub
    Private Sub OnRetailScaleLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RtlCommScale5TextBox.LostFocus, RtlCommScale4TextBox.LostFocus, RtlCommScale3TextBox.LostFocus, RtlCommScale2TextBox.LostFocus, RtlCommScale1TextBox.LostFocus
        Utilities.AppointmentUtilities.IncrementLateBoundValue(sender)
    End Sub
    Private Sub OnCommissionFormatRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        FormatCommissionTextBoxes()
    End Sub
    Private Sub OnSettingsShown(ByVal sender As Object, ByVal e As System.EventArgs) Handles SrvCommPct1TextBox.TextChanged
    End Sub
    Private Sub OnBoothKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BoothRentalTextBox.KeyPress, MiscDeductTextBox.KeyPress
        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub
    Private Sub OnBoothLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoothRentalTextBox.LostFocus, MiscDeductTextBox.LostFocus
        Utilities.AppointmentUtilities.IncrementLateBoundValue(sender)
    End Sub
    Private Sub OnDeductLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoothRentalTextBox.TextChanged
    End Sub
    Private Sub OpenHelp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' With HasUpdate set, starts the file at a resource path beside the running executable.
        ' Otherwise it opens the time clock form modally.
        If Session.AppState.HasUpdate Then
            Process.Start(Utilities.AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & Localization.ResourceStrings.aced(327162))
        Else
            Dim timeClock As New TimeClock2.TimeClockForm
            timeClock.ShowDialog()
        End If
    End Sub
    Private Sub OnTabChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub SuppressDataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        ' Cancelling keeps the grid from throwing when a cell value can't be shown or stored.
        e.Cancel = True
    End Sub
    Private Sub OnGridRowEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles InactiveCheckBox.CheckedChanged
    End Sub
    ''' <summary>
    ''' Every radio button's CheckedChanged runs all three checks, so unchecking one button simply
    ''' reapplies the filter for whichever is now checked. If none is checked, the filter stays as
    ''' it was.
    ''' </summary>
    Private Sub ApplyEmployeeFilter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged, RadioButton2.CheckedChanged, RadioButton1.CheckedChanged
        If RadioButton1.Checked Then BindingSource1.Filter = Localization.ResourceStrings.aced(327186)
        If RadioButton2.Checked Then BindingSource1.Filter = Localization.ResourceStrings.aced(327218)
        If RadioButton3.Checked Then BindingSource1.Filter = Localization.ResourceStrings.aced(4880)
    End Sub
    ''' <summary>
    ''' Resets only the ten service scale and percentage boxes, and only when acec(1628) is true.
    ''' The retail boxes, booth rental and miscellaneous deduction keep their values. The first
    ''' service percentage gets a different resource value from the other nine boxes.
    ''' </summary>
    Private Sub ClearCommissionTextBoxes(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Localization.ResourceStrings.acec(1628) Then
            SrvCommScale1TextBox.Text = Localization.ResourceStrings.aced(4934)
            SrvCommPct1TextBox.Text = Localization.ResourceStrings.aced(327248)
            SrvCommScale2TextBox.Text = Localization.ResourceStrings.aced(4934)
            SrvCommPct2TextBox.Text = Localization.ResourceStrings.aced(4934)
            SrvCommScale3TextBox.Text = Localization.ResourceStrings.aced(4934)
            SrvCommPct3TextBox.Text = Localization.ResourceStrings.aced(4934)
            SrvCommScale4TextBox.Text = Localization.ResourceStrings.aced(4934)
            SrvCommPct4TextBox.Text = Localization.ResourceStrings.aced(4934)
            SrvCommScale5TextBox.Text = Localization.ResourceStrings.aced(4934)
            SrvCommPct5TextBox.Text = Localization.ResourceStrings.aced(4934)
        End If
    End Sub
End Class
End Namespace
