' Loads the single SysVals row through an adapter from DatabaseHelper, shows six of its columns in
' masked text boxes and writes them back on Save. The Fields table drives both the labels and the
' column names, so a row index means the same field in the constructor, the load loop and the save
' loop. The load runs only after the level check passes or is skipped.
Namespace PasswordDialogs
''' <summary>
''' Sets the access-level passwords kept in SysVals. Unless _passwordValidated is set by the
''' caller, the level 6 (admin) password is asked for first.
''' </summary>
Public Class PasswordForm
    Inherits System.Windows.Forms.Form

    Public _passwordValidated As Boolean = False
    Dim da As OleDb.OleDbDataAdapter
    Dim sysVals As New DataTable
    ' Column and caption of each password, by level as App.Security.PasswordDialog reads them.
    Shared ReadOnly Fields As String(,) = {{"PW", "Admin (6)"}, {"EnaEmpHourChg", "Closer (5)"}, {"EnaEmpCashAdvs", "View (4)"}, {"CloserPW", "Administrator (3)"}, {"Mgr", "Manager (2)"}, {"Sup", "Supervisor (1)"}}
    ''' <summary>
    ''' Boxes(i) pairs with row i of Fields, and every loop runs 0 To 5 to match the six rows.
    ''' </summary>
    Friend Boxes(5) As TextBox
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button

    Public Sub New()
        For i = 0 To 5
            Controls.Add(New Label With {.Text = Fields(i, 1), .Location = New Point(12, 15 + i * 30), .Size = New Size(120, 20)})
            Boxes(i) = New TextBox With {.Name = Fields(i, 0), .Location = New Point(140, 12 + i * 30), .Size = New Size(170, 20), .UseSystemPasswordChar = True}
            Controls.Add(Boxes(i))
        Next
        OK_Button = New Button With {.Name = "OK_Button", .Text = "Save", .Location = New Point(120, 195), .Size = New Size(90, 30)}
        Cancel_Button = New Button With {.Name = "Cancel_Button", .Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(220, 195), .Size = New Size(90, 30)}
        Controls.AddRange(New Control() {OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        ClientSize = New Size(324, 237)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        Name = "PasswordForm"
        Text = "Passwords"
    End Sub

    Private Sub PasswordForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Not _passwordValidated Then
            Dim pd As New App.Security.PasswordDialog
            pd.RequiredLevel = 6
            If pd.ShowDialog <> DialogResult.OK Then
                ' Closing inside Load ends the form before it shows. Exit Sub keeps the adapter
                ' from being created.
                Me.Close()
                Exit Sub
            End If
        End If
        da = Global.DataAccess.DatabaseHelper.CreateAdapterWithAllCommands("SELECT * FROM SysVals")
        da.Fill(sysVals)
        ' With no SysVals row the boxes stay empty and Save writes nothing back.
        If sysVals.Rows.Count = 0 Then Exit Sub
        For i = 0 To 5
            ' Appending "" turns a DBNull column into an empty string.
            Boxes(i).Text = sysVals.Rows(0)(Fields(i, 0)) & ""
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        If sysVals.Rows.Count > 0 Then
            For i = 0 To 5
                ' Values are trimmed, so a password typed with spaces around it is stored without
                ' them.
                sysVals.Rows(0)(Fields(i, 0)) = Boxes(i).Text.Trim
            Next
            da.Update(sysVals)
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
End Namespace
