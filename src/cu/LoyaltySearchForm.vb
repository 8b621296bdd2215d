' A modal dialog that builds its controls in code and, on OK, turns the entered card number into a
' client id with one parameterized query against the program's database. The caller shows it with
' ShowDialog and reads ClientId after it returns.
Imports System.Data.OleDb

Namespace cu
''' <summary>
''' Takes a scanned or typed loyalty card number. OK looks up the client whose Loyalty number it
''' is and hands back the client id in ClientId (0 when no client has it).
''' </summary>
Public Class LoyaltySearchForm
    Inherits System.Windows.Forms.Form

    Public ClientId As Integer
    Friend WithEvents Label1 As New Label
    Friend WithEvents CodeTextBox As New TextBox
    Friend WithEvents OK_Button As New Button
    Friend WithEvents Cancel_Button As New Button

    Public Sub New()
        Text = "Loyalty Card"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(300, 100)
        Label1.Name = "Label1" : Label1.Text = "Scan the loyalty card" : Label1.SetBounds(12, 9, 276, 20)
        CodeTextBox.Name = "CodeTextBox" : CodeTextBox.SetBounds(12, 32, 276, 20)
        OK_Button.Name = "OK_Button" : OK_Button.Text = "OK" : OK_Button.SetBounds(213, 62, 75, 28)
        Cancel_Button.Name = "Cancel_Button" : Cancel_Button.Text = "Cancel" : Cancel_Button.SetBounds(132, 62, 75, 28)
        ' Cancel closes the dialog through this DialogResult without running the OK handler, so
        ' ClientId keeps whatever it held before (0 on a new form).
        Cancel_Button.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {Label1, CodeTextBox, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The reset comes first so that a reused form never reports an earlier lookup. Blank or
        ' whitespace-only input then skips the query but still closes with OK.
        ClientId = 0
        If CodeTextBox.Text.Trim.Length > 0 Then
            Using cn As New OleDbConnection(My.Settings.uniquegiftConnectionString)
                cn.Open()
                ' OLE DB binds ? placeholders by position, not by parameter name, so the one
                ' parameter added below fills it.
                Dim cmd As New OleDbCommand("SELECT Client_ID FROM Client WHERE Loyalty = ?", cn)
                cmd.Parameters.AddWithValue("Loyalty", CodeTextBox.Text.Trim)
                Dim id As Object = cmd.ExecuteScalar()
                ' ExecuteScalar gives Nothing when no row matches and DBNull when the matching
                ' Client_ID is empty, and both leave 0. With duplicate Loyalty values it returns
                ' the first row's id.
                If id IsNot Nothing AndAlso Not IsDBNull(id) Then ClientId = CInt(id)
            End Using
        End If
        DialogResult = DialogResult.OK
    End Sub
End Class
End Namespace
