' Dialog that collects a cash amount: keystrokes pass through a shared filter, each text change
' decides whether OK is enabled, and OK stores the converted text in Cash before closing with
' DialogResult.OK.
Namespace CashEntry
Public Class CashInputForm
    Public Cash As Decimal = 0.0

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Cash = CDec(CashTextBox.Text)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub PrintOptionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub CashTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CashTextBox.KeyPress
        ' Setting Handled to the helper's result drops the keystroke whenever the helper returns
        ' True.
        e.Handled = Global.Utilities.AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)


    End Sub

    Private Sub CashTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CashTextBox.TextChanged

        Try
            ' The resource string is prepended before conversion, and a converted value of zero
            ' disables OK.
            OK_Button.Enabled = Not (CDec(Global.Localization.ResourceStrings.aced(444) & CashTextBox.Text) = 0)
        Catch ex As InvalidCastException
            ' When the combined text won't convert, fall back to whether the text alone is
            ' numeric.
            OK_Button.Enabled = IsNumeric(CashTextBox.Text)
        Catch ex As OverflowException
            ' Values too large for Decimal disable OK.
            OK_Button.Enabled = False
        End Try
    End Sub
End Class
End Namespace
