Namespace App.Security
Public Class PasswordDialog
    Dim PassWord As String = ""
    Dim mgrPW As String = ""
    Dim supPW As String = ""
    Dim adminPW As String = ""
    Dim viewPW As String = ""
    Dim closerPW As String = ""

    Public RequiredLevel As Integer = 1
    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Session.AppState.Errors = 0                                      'default to deny access to data
        'VERY IMPORTANT. IF YOU CHANGE THE ACCESS LEVEL TOTAL MAX, DON'T FORGET TO CHANGE THE HIGHEST
        'PASSWORD "PER OCCUPIED SYSTEM VALUE" IN THE LOGO BOX PROCCESSING
        If PasswordTextBox.Text.Trim.Length = 0 Then
            Session.AppState.Errors = 0
        Else
            'the support passwords are an install's own settings; with none set (the default) there are none
            If UCase(PasswordTextBox.Text) = UCase(My.Settings.SupportPassword1) Or UCase(PasswordTextBox.Text) = UCase(My.Settings.SupportPassword2) Then
                Dim passwordForm As New PasswordDialogs.PasswordForm
                passwordForm._passwordValidated = True
                passwordForm.ShowDialog()
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
                Exit Sub
            End If
            If UCase(PasswordTextBox.Text) = UCase(PassWord) Then
                'ADMIN PW
                Session.AppState.Errors = 6
            ElseIf UCase(PasswordTextBox.Text) = UCase(closerPW) Then
                'for close out decrypting
                Session.AppState.Errors = 5
            ElseIf UCase(PasswordTextBox.Text) = UCase(viewPW) Then
                'for viewPW  it is admin without all data access
                Session.AppState.Errors = 4
            ElseIf UCase(PasswordTextBox.Text) = UCase(adminPW) Then
                'for admin
                Session.AppState.Errors = 3
            ElseIf UCase(PasswordTextBox.Text) = UCase(mgrPW) Then
                'for mgr
                Session.AppState.Errors = 2
            ElseIf UCase(PasswordTextBox.Text) = UCase(supPW) Then
                'for sup
                Session.AppState.Errors = 1
            End If
        End If

        'the master password is an install's own setting; with none set (the default) there is none
        If My.Settings.MasterPassword <> "" And UCase(PasswordTextBox.Text) = UCase(My.Settings.MasterPassword) Then               'Enable screens with no comments
            Session.AppState.Errors = 10
        End If
        If Session.AppState.Errors >= RequiredLevel Then
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            DialogResult = Windows.Forms.DialogResult.No                'tell calling routine they they do not have correct password for what they wanted to do
        End If
        Me.Close()
    End Sub

    Private Sub CancelClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub PasswordDialogLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Session.AppState.Errors = 0                                      'default to no access to data
        'load up passwords
        pwdAdapter.Fill(SystemValues)
        If SystemValues.SysVals.Rows.Count > 0 Then
            PassWord = SystemValues.SysVals.Rows(0).Item("PW") & ""
            mgrPW = SystemValues.SysVals.Rows(0).Item("Mgr") & ""
            supPW = SystemValues.SysVals.Rows(0).Item("Sup") & ""
            adminPW = SystemValues.SysVals.Rows(0).Item("CloserPW") & ""
            viewPW = SystemValues.SysVals.Rows(0).Item("EnaEmpCashAdvs") & ""
            closerPW = SystemValues.SysVals.Rows(0).Item("EnaEmpHourChg") & ""
        End If

        If UCase(PassWord) = UCase("atpzfvb") And UCase(PassWord) = UCase(closerPW) Or UCase(PassWord) = "" Then
            'if the password is still the base password then by pass the password entry into the system
            Session.AppState.Errors = 6
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            Exit Sub
        End If

        'Change screen title based on passed level
        PasswordLabel.Text = "Enter Level " & RequiredLevel & " or greater Password"

    End Sub
End Class
End Namespace
