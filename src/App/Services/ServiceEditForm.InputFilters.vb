' Filters keystrokes and keeps dependent controls in step on the service edit form. Check boxes
' enable or disable their panels. Text boxes and grid cells drop unwanted keys through KeyPress
' handlers. The prepaid unit price is recomputed as rate divided by quantity when the rate or
' quantity box loses focus or the tab changes. Each grid's editing text box gets its key filter
' attached again every time a cell edit begins.
Namespace App.Services
Partial Class ServiceEditForm
    Inherits System.Windows.Forms.Form

    Private Sub ToggleWaitHoursPanel(sender As Object, e As System.EventArgs) Handles IsTimedServiceCheckBox.CheckedChanged
        waitpanel.Enabled = IsTimedServiceCheckBox.Checked
        ' Focus moves to the hours box only after the panel has been enabled, because a control
        ' inside a disabled panel cannot take focus.
        If IsTimedServiceCheckBox.Checked = True Then WaitHoursTextBox.Focus()

    End Sub

    Private Sub ValidateInputKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Service_NumberTextBox.KeyPress
        ' The helper's result becomes Handled, so a True return discards the typed key.
        e.Handled = (Utilities.AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True))
    End Sub

    Private Sub Service_NumberTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles Service_NumberTextBox.TextChanged

    End Sub

    Private Sub AttachServicePriceKeyFilter(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles ServicePriceLevelDataGridView.EditingControlShowing
        ' Assumes the cell's editing control is a TextBox; any other editing control type makes
        ' this cast throw.
        Dim cFails As TextBox = CType(e.Control, TextBox)
        ' The grid reuses its editing control across edits, so removing before adding keeps
        ' exactly one copy of the filter attached; adding alone would stack a duplicate handler on
        ' every edit.
        RemoveHandler cFails.KeyPress, AddressOf Me.FilterServicePriceKeyPress
        AddHandler cFails.KeyPress, AddressOf Me.FilterServicePriceKeyPress

    End Sub
    Private Sub AttachEmpServicePriceKeyFilter(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles EmpServicePriceLevelDataGridView.EditingControlShowing
        Dim cFails As TextBox = CType(e.Control, TextBox)

        RemoveHandler cFails.KeyPress, AddressOf Me.FilterEmpServicePriceKeyPress
        AddHandler cFails.KeyPress, AddressOf Me.FilterEmpServicePriceKeyPress
    End Sub

    Private Sub FilterServicePriceKeyPress(sender As Object, e As KeyPressEventArgs)
        ' Only column 1 is filtered: digits, backspace (ChrW(8)) and the period pass, and any
        ' other key is swallowed; keys in other columns pass untouched.
        If ServicePriceLevelDataGridView.CurrentCell.ColumnIndex = 1 Then
            If IsNumeric(e.KeyChar.ToString()) Or e.KeyChar = Microsoft.VisualBasic.ChrW(8) Or e.KeyChar = "." Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub FilterEmpServicePriceKeyPress(sender As Object, e As KeyPressEventArgs)
        ' When the value from acec(4324) is true, the handler returns before any column is
        ' filtered.
        If Localization.ResourceStrings.acec(4324) Then Exit Sub
        If EmpServicePriceLevelDataGridView.CurrentCell.ColumnIndex = 1 Then ' only let to be entered numbers for second column
            If IsNumeric(e.KeyChar.ToString()) Or e.KeyChar = Microsoft.VisualBasic.ChrW(8) Or e.KeyChar = "." Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
        ' Column 2 is stricter than column 1 because it rejects the period, so only whole numbers
        ' can be typed there.
        If EmpServicePriceLevelDataGridView.CurrentCell.ColumnIndex = 2 Then ' only let to be entered numbers for third column
            If IsNumeric(e.KeyChar.ToString()) Or e.KeyChar = Microsoft.VisualBasic.ChrW(8) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub TogglePrepaidPanel(sender As System.Object, e As System.EventArgs) Handles PrepaidCheckBox.CheckedChanged
        PrepaidPanel.Enabled = PrepaidCheckBox.Checked
    End Sub
    Private Sub ValidateAmountKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles PrepaidRateTextBox.KeyPress
        e.Handled = (Utilities.AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True))
    End Sub
    Private Sub UpdatePrepaidUnitPrice(sender As System.Object, e As System.EventArgs) Handles PrepaidRateTextBox.LostFocus
        Utilities.AppointmentUtilities.IncrementLateBoundValue(sender)
        ' Quantity must be above zero before dividing, which avoids a division by zero. For
        ' example, rate 100 and quantity 3 give 100 / 3, which formats with "#0.00" as 33.33,
        ' while quantity 0 clears the unit box. The string from aced(444) is put in front of each
        ' text before conversion.
        If CInt(Localization.ResourceStrings.aced(444) & PrepaidQtyTextBox.Text) > 0 Then
            tbPrepaidUnit.Text = Format(CDbl(Localization.ResourceStrings.aced(444) & PrepaidRateTextBox.Text) / CInt(PrepaidQtyTextBox.Text), "#0.00")
        Else
            tbPrepaidUnit.Text = ""
        End If

    End Sub

    Private Sub ValidateQuantityKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles PrepaidQtyTextBox.KeyPress
        e.Handled = (Utilities.AppointmentUtilities.IsNumericKeyAllowed(e.KeyChar, Me, sender))
    End Sub

    Private Sub PrepaidRateTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles PrepaidRateTextBox.TextChanged

    End Sub

    Private Sub RecalculatePrepaidUnitFromTax(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Repeats the unit price calculation whenever the selected tab changes, and also passes
        ' TaxRateTextBox to the helper first.
        Utilities.AppointmentUtilities.IncrementLateBoundValue(TaxRateTextBox)
        Utilities.AppointmentUtilities.IncrementLateBoundValue(PrepaidRateTextBox)
        If (CInt(Localization.ResourceStrings.aced(444) & PrepaidQtyTextBox.Text) > 0) Then
            tbPrepaidUnit.Text = Format(CDbl(Localization.ResourceStrings.aced(444) & PrepaidRateTextBox.Text) / CInt(PrepaidQtyTextBox.Text), "#0.00")
        Else
            tbPrepaidUnit.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Runs when the quantity box loses focus, so a changed quantity updates the unit price at
    ''' once.
    ''' </summary>
    Private Sub RecalculatePrepaidUnitOnRateChange(sender As System.Object, e As System.EventArgs) Handles PrepaidQtyTextBox.LostFocus
        Utilities.AppointmentUtilities.IncrementLateBoundValue(PrepaidRateTextBox)
        If CInt(Localization.ResourceStrings.aced(444) & PrepaidQtyTextBox.Text) > 0 Then
            tbPrepaidUnit.Text = Format(CDbl(Localization.ResourceStrings.aced(444) & PrepaidRateTextBox.Text) / CInt(PrepaidQtyTextBox.Text), "#0.00")
        Else
            tbPrepaidUnit.Text = ""
        End If

    End Sub

    Private Sub ShowDetailsDialog(sender As System.Object, e As System.EventArgs) Handles ServiceGroupsToolStripMenuItem.Click
        ' Shown modally, and the Using block disposes the group form once the dialog closes.
        Using fg As New ServiceGroups.ServiceGroupForm
            fg.ShowDialog()
        End Using

    End Sub


End Class
End Namespace
