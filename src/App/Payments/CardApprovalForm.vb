' Dialog that shows a preset amount, takes a card number and approval code, and on OK stores them
' and a combined summary in public fields for the caller.
Imports System.Windows.Forms

Namespace App.Payments
Public Class CardApprovalForm
    Public Amount As Decimal = 0
    Public CardNumber As String = ""
    Public ApprovalCode As String = ""
    Public Tip As Decimal = 0
    Public Fee As Decimal = 0
    Public Summary As String = ""
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim cardnum As String = tbCCNumber.Text
        Me.CardNumber = cardnum
        Me.ApprovalCode = tbApproval.Text
        ' Card 1234 with approval code AB9 gives "ccterminal-1234-AB9-terminalend".
        Summary = "ccterminal-" + cardnum + "-" + ApprovalCode + "-terminalend"

        DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CardApprovalForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Amount must be set before the form is shown, because it is formatted only once here;
        ' 1234.56 displays as "$1,235".
        ccAmount.Text = Format(Amount, "$#,##0")
    End Sub

End Class
End Namespace
