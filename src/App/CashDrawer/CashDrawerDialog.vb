Namespace App.CashDrawer
Public Class CashDrawerDialog
    ''' <summary>
    ''' Merges the CashDrawerMgt data from the passed form's SolvaRex into this dialog's own
    ''' SolvaRex, which has to come after InitializeComponent because the dataset component is
    ''' created there.
    ''' </summary>
    Public Sub New(ByVal Mydt As CashDrawer3.CashDrawerCloseForm)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.SolvaRex.Merge(Mydt.SolvaRex.CashDrawerMgt)
    End Sub

    ''' <summary>
    ''' One key filter serves all three amount boxes, and setting e.Handled to the helper's result
    ''' drops any key it returns True for.
    ''' </summary>
    Private Sub HcCashTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HcCashTextBox.KeyPress, HcCheckTextBox.KeyPress, HcCCTextBox.KeyPress
        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub

    ''' <summary>
    ''' Leaving any amount box reformats all four amount fields, so the opening amount is tidied too
    ''' even though it is not part of the total.
    ''' </summary>
    Private Sub SomeTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HcCashTextBox.LostFocus, HcCheckTextBox.LostFocus, HcCCTextBox.LostFocus
        OpenAmountTextBox.Text = Utilities.AppointmentUtilities.FormatDecimalText(OpenAmountTextBox.Text)
        HcCashTextBox.Text = Utilities.AppointmentUtilities.FormatDecimalText(HcCashTextBox.Text)
        HcCheckTextBox.Text = Utilities.AppointmentUtilities.FormatDecimalText(HcCheckTextBox.Text)
        HcCCTextBox.Text = Utilities.AppointmentUtilities.FormatDecimalText(HcCCTextBox.Text)

        ' Each part goes through FormatDecimalText before CDec, so CDec gets helper output rather
        ' than raw text; for example 10, 5 and 2.5 sum to 17.5 before final formatting.
        Me.tbTotal.Text = Utilities.AppointmentUtilities.FormatDecimalText(CDec(Utilities.AppointmentUtilities.FormatDecimalText(HcCashTextBox.Text)) + CDec(Utilities.AppointmentUtilities.FormatDecimalText(HcCheckTextBox.Text)) + CDec(Utilities.AppointmentUtilities.FormatDecimalText(HcCCTextBox.Text)))
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Setting DialogResult closes the modal dialog without the EndEdit call the Close button
        ' makes.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' EndEdit pushes pending text box edits into the current CashDrawerMgt row before
        ' returning OK, so the last typed value is not left uncommitted.
        CashDrawerMgtBindingSource.EndEdit()
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Load applies the same formatting and total as the LostFocus handler, so the dialog opens
    ''' with the merged values already formatted and summed.
    ''' </summary>
    Private Sub ManageEmployeeCash_Close_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OpenAmountTextBox.Text = Utilities.AppointmentUtilities.FormatDecimalText(OpenAmountTextBox.Text)
        HcCashTextBox.Text = Utilities.AppointmentUtilities.FormatDecimalText(HcCashTextBox.Text)
        HcCheckTextBox.Text = Utilities.AppointmentUtilities.FormatDecimalText(HcCheckTextBox.Text)
        HcCCTextBox.Text = Utilities.AppointmentUtilities.FormatDecimalText(HcCCTextBox.Text)
        Me.tbTotal.Text = Utilities.AppointmentUtilities.FormatDecimalText(CDec(Utilities.AppointmentUtilities.FormatDecimalText(HcCashTextBox.Text)) + CDec(Utilities.AppointmentUtilities.FormatDecimalText(HcCheckTextBox.Text)) + CDec(Utilities.AppointmentUtilities.FormatDecimalText(HcCCTextBox.Text)))
    End Sub

    Private Sub HcCashTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HcCashTextBox.TextChanged

    End Sub
End Class
End Namespace
