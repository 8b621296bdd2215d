' The tips dialog shows the amount due, the tips already paid and the change, and takes a cash tip
' and a check tip. The caller sets the public fields before showing the form, because Load copies
' them into the boxes only once. OK updates those same fields in place, so the caller reads the
' results from them after ShowDialog returns OK. Cancel closes the form and leaves every field as
' the caller set it.
Namespace App.Tips
''' <summary>
''' Tips on a sale: cash and check tips are typed in. OK hands back _cashTendered and
''' _checkTendered, adds them to _previouslyPaid (the sale's tip total), takes a cash tip out of
''' _change as far as it goes, and sets _isLoaded. _isReadOnly shows the tips without entry;
''' _amountEntryEnabled lets the amount due be changed.
''' </summary>
Public Class TenderForm
    Inherits System.Windows.Forms.Form

    Public _transactionId As Integer
    Public _tipType As String = ""
    Public _isTipTransaction As Boolean
    Public _amountDue As Decimal
    Public _change As Decimal
    Public _amountEntryEnabled As Boolean = True
    Public _previouslyPaid As Decimal
    Public _employeeId As Integer
    Public _cashTendered As Decimal
    Public _checkTendered As Decimal
    Public _isReadOnly As Boolean
    Public _isLoaded As Boolean

    Friend WithEvents AmountDueTextBox As New TextBox
    Friend WithEvents PaidTextBox As New TextBox
    Friend WithEvents ChangeTextBox As New TextBox
    Friend WithEvents CashTextBox As New TextBox
    Friend WithEvents CheckTextBox As New TextBox
    Friend WithEvents OK_Button As New Button
    Friend WithEvents Cancel_Button As New Button

    Public Sub New()
        Text = "Tips"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(260, 220)
        Dim y As Integer = 10
        ' The array alternates label text and text box. Each string places a label at the current
        ' y, and the box after it goes on the same row before y moves down 30. The five pairs land
        ' at y = 10, 40, 70, 100 and 130.
        For Each t In New Object() {"Amount Due", AmountDueTextBox, "Tips Paid", PaidTextBox, "Change", ChangeTextBox, "Cash Tip", CashTextBox, "Check Tip", CheckTextBox}
            If TypeOf t Is String Then
                Controls.Add(New Label With {.Text = CStr(t), .Left = 10, .Top = y + 3, .Width = 100})
            Else
                CType(t, TextBox).SetBounds(120, y, 128, 20)
                CType(t, TextBox).TextAlign = HorizontalAlignment.Right
                Controls.Add(CType(t, TextBox))
                y += 30
            End If
        Next
        AmountDueTextBox.Name = "AmountDueTextBox" : PaidTextBox.Name = "PaidTextBox" : ChangeTextBox.Name = "ChangeTextBox"
        CashTextBox.Name = "CashTextBox" : CheckTextBox.Name = "CheckTextBox"
        ' These two boxes only show figures taken from the fields, so they are read-only in every
        ' mode.
        PaidTextBox.ReadOnly = True : ChangeTextBox.ReadOnly = True
        OK_Button.Name = "OK_Button" : OK_Button.Text = "OK" : OK_Button.SetBounds(173, 180, 75, 28)
        Cancel_Button.Name = "Cancel_Button" : Cancel_Button.Text = "Cancel" : Cancel_Button.SetBounds(92, 180, 75, 28)
        ' Only Cancel closes the form through its DialogResult. OK closes from its click handler,
        ' after the tips are stored.
        Cancel_Button.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    Private Sub TenderForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AmountDueTextBox.Text = Format(_amountDue, "0.00")
        PaidTextBox.Text = Format(_previouslyPaid, "0.00")
        ChangeTextBox.Text = Format(_change, "0.00")
        AmountDueTextBox.ReadOnly = Not _amountEntryEnabled
        CashTextBox.ReadOnly = _isReadOnly
        CheckTextBox.ReadOnly = _isReadOnly
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' In read-only mode OK closes the form without changing any field.
        If Not _isReadOnly Then
            _cashTendered = Utilities.AppointmentUtilities.ParseDecimal(CashTextBox.Text)
            _checkTendered = Utilities.AppointmentUtilities.ParseDecimal(CheckTextBox.Text)
            ' Only a cash tip reduces the change, and never below zero. If change is 5, a cash tip
            ' of 3 leaves 2 and a cash tip of 8 leaves 0. A negative change is not touched,
            ' because Max(change, 0) is 0.
            _change -= Math.Min(_cashTendered, Math.Max(_change, 0))
            _previouslyPaid += _cashTendered + _checkTendered
            ' The flag is set only when the tips entered add up to more than zero.
            _isLoaded = _cashTendered + _checkTendered > 0
        End If
        DialogResult = DialogResult.OK
    End Sub
End Class
End Namespace
