' The caller sets PreviousAmount and OpenDate before showing this dialog. Load shows them. OK
' checks the amount, stores the edited values back in both fields, and saves the amount for that
' day in CashDrawerMgt. It updates the day's row, and inserts a new row only when none exists.
' Cancel closes without writing anything, and both fields keep their old values.
Imports System.Data.OleDb

Namespace CashDrawer
''' <summary>
''' Opens the drawer for a day with its starting cash: PreviousAmount fills the amount,
''' OpenDate the day. OK writes the day's CashDrawerMgt row (OpenAmount), or sets the amount on
''' the row the day already has.
''' </summary>
Public Class CashDrawerForm
    Inherits System.Windows.Forms.Form

    Public PreviousAmount As Double
    ''' <summary>
    ''' Defaults to today when the caller sets no day.
    ''' </summary>
    Public OpenDate As Date = Today
    Friend WithEvents DateTimePicker1 As New DateTimePicker
    Friend WithEvents AmountTextBox As New TextBox
    Friend WithEvents OK_Button As New Button
    Friend WithEvents Cancel_Button As New Button

    Public Sub New()
        Text = "Starting Cash"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(260, 110)
        Controls.Add(New Label With {.Text = "Date", .Left = 10, .Top = 13, .Width = 100})
        Controls.Add(New Label With {.Text = "Starting Cash", .Left = 10, .Top = 43, .Width = 100})
        DateTimePicker1.Name = "DateTimePicker1" : DateTimePicker1.Format = DateTimePickerFormat.Short : DateTimePicker1.SetBounds(120, 10, 128, 20)
        AmountTextBox.Name = "AmountTextBox" : AmountTextBox.TextAlign = HorizontalAlignment.Right : AmountTextBox.SetBounds(120, 40, 128, 20)
        OK_Button.Name = "OK_Button" : OK_Button.Text = "OK" : OK_Button.SetBounds(173, 72, 75, 28)
        Cancel_Button.Name = "Cancel_Button" : Cancel_Button.Text = "Cancel" : Cancel_Button.SetBounds(92, 72, 75, 28)
        Cancel_Button.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {DateTimePicker1, AmountTextBox, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    Private Sub CashDrawerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DateTimePicker1.Value = OpenDate
        ' The amount is shown with two decimals, so 125 appears as 125.00.
        AmountTextBox.Text = Format(PreviousAmount, "0.00")
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' A non-numeric amount keeps the dialog open, with focus back on the box, and writes
        ' nothing.
        If Not IsNumeric(AmountTextBox.Text) Then
            AmountTextBox.Focus()
            Exit Sub
        End If
        PreviousAmount = CDbl(AmountTextBox.Text)
        ' The time part is dropped, so the day is written and matched as midnight of the chosen
        ' date.
        OpenDate = DateTimePicker1.Value.Date
        ' This uses its own connection from the settings string, and the Using block closes it.
        Using cn As New OleDbConnection(My.Settings.uniquegiftConnectionString)
            cn.Open()
            ' The "?" markers bind by position, so OpenAmount is added before EodDate to match the
            ' SQL.
            Dim cmd As New OleDbCommand("UPDATE CashDrawerMgt SET OpenAmount = ? WHERE EodDate = ?", cn)
            cmd.Parameters.AddWithValue("OpenAmount", PreviousAmount)
            cmd.Parameters.AddWithValue("EodDate", OpenDate)
            ' Zero rows updated means the day has no row yet, so one is inserted as not complete.
            ' The first OK for a day inserts the row, and any later OK only changes its amount.
            If cmd.ExecuteNonQuery() = 0 Then
                cmd = New OleDbCommand("INSERT INTO CashDrawerMgt (EodDate, OpenAmount, IsComplete) VALUES (?, ?, ?)", cn)
                cmd.Parameters.AddWithValue("EodDate", OpenDate)
                cmd.Parameters.AddWithValue("OpenAmount", PreviousAmount)
                cmd.Parameters.AddWithValue("IsComplete", False)
                cmd.ExecuteNonQuery()
            End If
        End Using
        ' The dialog closes with OK only after the database write has finished.
        DialogResult = DialogResult.OK
    End Sub
End Class
End Namespace
