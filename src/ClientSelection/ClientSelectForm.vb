Imports System.Data.OleDb

Namespace ClientSelection
''' <summary>
''' Picks a client: typing narrows the list by name; OK (or a double-click) hands back
''' _selectedClientId.
''' </summary>
Public Class ClientSelectForm
    Inherits System.Windows.Forms.Form

    Public _selectedClientId As Integer
    Private ReadOnly _clients As New DataTable
    Friend WithEvents SearchTextBox As New TextBox
    Friend WithEvents ClientListBox As New ListBox
    Friend WithEvents OK_Button As New Button
    Friend WithEvents Cancel_Button As New Button

    Public Sub New()
        Text = "Select Client"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(320, 330)
        SearchTextBox.Name = "SearchTextBox" : SearchTextBox.SetBounds(12, 12, 296, 20)
        ClientListBox.Name = "ClientListBox" : ClientListBox.SetBounds(12, 40, 296, 240)
        OK_Button.Name = "OK_Button" : OK_Button.Text = "OK" : OK_Button.SetBounds(233, 292, 75, 28)
        Cancel_Button.Name = "Cancel_Button" : Cancel_Button.Text = "Cancel" : Cancel_Button.SetBounds(152, 292, 75, 28)
        Cancel_Button.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {SearchTextBox, ClientListBox, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    Private Sub ClientSelectForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Using da As New OleDbDataAdapter("SELECT Client_ID, Trim(Fname & ' ' & Lname) AS FullName FROM Client ORDER BY Lname, Fname", My.Settings.uniquegiftConnectionString)
            da.Fill(_clients)
        End Using
        ClientListBox.DisplayMember = "FullName"
        ClientListBox.ValueMember = "Client_ID"
        ClientListBox.DataSource = _clients.DefaultView
    End Sub

    Private Sub SearchTextBox_TextChanged(sender As Object, e As EventArgs) Handles SearchTextBox.TextChanged
        _clients.DefaultView.RowFilter = "FullName LIKE '%" & SearchTextBox.Text.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]") & "%'"
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click, ClientListBox.DoubleClick
        If ClientListBox.SelectedValue Is Nothing Then Exit Sub
        _selectedClientId = CInt(ClientListBox.SelectedValue)
        DialogResult = DialogResult.OK
    End Sub
End Class
End Namespace
