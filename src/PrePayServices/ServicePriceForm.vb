' Edits the pre-pay definitions in the PrePays table of the SolvaRex dataset through
' PrePaysBindingSource, and PrePayAdapter writes the changes to the database. Load fills the
' services and pre-pays before anything is edited. Delete, OK and closing the form each end the
' pending edit on the binding source before calling Update, so values still in the edit boxes
' reach the table first. Check boxes enable their dependent panels, and the price box filters
' keystrokes.
Imports Session
Imports Utilities

Namespace PrePayServices
Public Class ServicePriceForm
    Private Sub IsTimedServiceCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsTimedServiceCheckBox.CheckedChanged
        ' The panel follows the check box, so unchecking it disables the wait-hour controls.
        WaitHoursPanel.Enabled = IsTimedServiceCheckBox.Checked
    End Sub

    Private Sub ServicePriceForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The current row's edits must be committed before GetChanges, or they would be missed.
        ' GetChanges returns Nothing when no row was added, changed or deleted, so Update runs
        ' only when there is something to save.
        Me.PrePaysBindingSource.EndEdit()
        If Not SolvaRex.PrePays.GetChanges Is Nothing Then
            Me.PrePayAdapter.Update(SolvaRex.PrePays)
        End If
    End Sub

    Private Sub ServicePriceForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Both tables are filled into the same dataset before any record is shown.
        Me.ServiceAdapter.Fill(SolvaRex)
        Me.PrePayAdapter.Fill(SolvaRex)
        AppointmentUtilities.IncrementLateBoundValue(PriceTextBox)
        ' Only rows added after this line get the default, e.g. a Discount of 0.075 gives a
        ' TaxRate of 7.5.
        Me.SolvaRex.PrePays.Columns("TaxRate").DefaultValue = AppState.Discount * 100

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.Close()
    End Sub

    Private Sub NameComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        PrePaysBindingSource.EndEdit()
        ' THIS Writes any changes in EditBoxes and Combo boxes to Table.
        Me.PrePayAdapter.Update(SolvaRex.PrePays)

        Me.PrePaysBindingSource.ResumeBinding()

    End Sub

    Private Sub Deletebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deletebutton.Click
        ' Nothing is removed unless the user answers Yes.
        If MsgBox("Are you sure you want remove this Pre-Pay Definition from the Table", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Try
                ' Remove the Current Data in the Dialog Box.
                Me.PrePaysBindingSource.RemoveCurrent()
                ' Close the Edit Boxes
                Me.PrePaysBindingSource.EndEdit()
                ' Update the Data in the Table
                Me.PrePayAdapter.Update(SolvaRex.PrePays)


            Catch ex As Exception
                MsgBox("The Pre-Pay Definition could not be removed from the Table: " & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
        Me.PrePaysBindingSource.ResumeBinding()

    End Sub

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click

        ' The new row takes the TaxRate default and is not saved until OK, Delete or closing.
        Me.PrePaysBindingSource.AddNew()
    End Sub

    Private Sub PriceTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PriceTextBox.KeyPress
        ' Setting Handled to True discards the keystroke, so a True result rejects the character.
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub

    Private Sub PriceTextBox_LostFocus(sender As Object, e As EventArgs) Handles PriceTextBox.LostFocus
        AppointmentUtilities.IncrementLateBoundValue(sender)
    End Sub

    Private Sub PriceTextBox_TextChanged(sender As Object, e As EventArgs) Handles PriceTextBox.TextChanged

    End Sub

    Private Sub TaxableCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles TaxableCheckBox.CheckedChanged
        TaxRatePanel.Enabled = TaxableCheckBox.Checked

    End Sub

    Private Sub PrePaysBindingSource_PositionChanged(sender As Object, e As EventArgs) Handles PrePaysBindingSource.PositionChanged

        ' Runs again for each newly shown record, as on load and when the box loses focus.
        AppointmentUtilities.IncrementLateBoundValue(PriceTextBox)
    End Sub

    Private Sub NameComboBox_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles NameComboBox.SelectedIndexChanged

    End Sub
End Class
End Namespace
