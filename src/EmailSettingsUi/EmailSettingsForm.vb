' Edits one EmailSettings row whose phone number is split across three text boxes. On load the
' adapter fills the data set, seeds a default row if the table is empty, and splits NetPhone into
' the boxes. Saving joins the boxes again, writes only NetPhone, copies phone, zip and email into
' Session.AppState, and closes the form.
Namespace EmailSettingsUi
Public Class EmailSettingsForm
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("https://www.bookingdesk.example/")
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click

        ' Rows(0) relies on the load handler having ensured at least one row exists.
        Dim em As SolvaRex.SolvaRexDataSet.EmailSettingsRow = SolvaRex1.EmailSettings.Rows(0)
        ' The boxes are joined without separators, so "555", "123" and "4567" give "5551234567",
        ' which the load handler splits back at positions 3 and 6.
        em.NetPhone = AreaCode.Text & Suffix.Text & phone.Text
        Session.AppState.Details = em.NetPhone
        Session.AppState.Summary = em.Netzip
        Dim MsgToShow As String = "Phone Number and Zip pasted to the Call Panel on Right of Screen"
        ' A False result from the import selects the expired-account message below.
        Session.AppState.IsExpired = Utilities.AppointmentUtilities.ImportAppointmentsFromServer(False)
        If Session.AppState.IsExpired = False Then
            MsgToShow = "You have a EXPIRED/CANCELLED account. You TOP UP to Enable "
        End If
        MsgBox(MsgToShow)
    End Sub
    ''' <summary>
    ''' Any exception from opening the browser is swallowed.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Try
            Process.Start("https://learn.bookingdesk.example/auto-appointment-settings")

        Catch ex As Exception

        End Try

    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        EmailSettingsBindingSource.EndEdit()
        Dim em As SolvaRex.SolvaRexDataSet.EmailSettingsRow = SolvaRex1.EmailSettings.Rows(0)
        em.NetPhone = AreaCode.Text & Suffix.Text & phone.Text
        ' The update command is replaced so only NetPhone is written, matched on ID; OleDb
        ' parameters are positional, so NetPhone must be added before ID.
        EmailSettingsAdapter.UpdateCommand.CommandText = "Update EmailSettings set NetPhone=? where ID=?"
        EmailSettingsAdapter.UpdateCommand.Parameters.Clear()
        EmailSettingsAdapter.UpdateCommand.Parameters.Add("NetPhone", System.Data.OleDb.OleDbType.VarWChar, 0, "NetPhone")
        EmailSettingsAdapter.UpdateCommand.Parameters.Add("ID", System.Data.OleDb.OleDbType.Integer, 0, "ID")
        EmailSettingsAdapter.Update(SolvaRex1.EmailSettings)
        Session.AppState.Details = em.NetPhone
        Session.AppState.Summary = em.Netzip
        Session.AppState.Salutation = em.Email
        EmailSettingsBindingSource.ResumeBinding()
        Close()
    End Sub
    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Close()
    End Sub
    Private Sub EmailSettingsForm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter (character 13) is consumed and turned into a Tab, moving focus to the next
        ' control.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            ProcessDialogKey(Keys.Tab)
        End If
    End Sub
    Private Sub FillEmailSettingsToolStripButton_Click(sender As Object, e As EventArgs) Handles MyBase.Load
        EmailSettingsAdapter.Fill(SolvaRex1)
        If SolvaRex1.EmailSettings.Rows.Count = 0 Then
            ' The empty table gets a row with ID 1 and is refilled, so the Rows(0) read below
            ' succeeds.
            DataAccess.DatabaseHelper.TryExecuteCommand("INSERT INTO EmailSettings(ID,SMTPPort,Partner,NetPhone) VALUES(1,587,1,'6962TESTD')")
            EmailSettingsAdapter.Fill(SolvaRex1)
        End If
        Dim drow As SolvaRex.SolvaRexDataSet.EmailSettingsRow = SolvaRex1.EmailSettings.Rows(0)
        ' The first three characters go to AreaCode, the next three to Suffix and the rest to
        ' phone; a shorter value leaves later boxes unchanged.
        If drow.NetPhone.Length >= 3 Then AreaCode.Text = drow.NetPhone.Substring(0, 3)
        If drow.NetPhone.Length >= 6 Then Suffix.Text = drow.NetPhone.Substring(3, 3)
        If drow.NetPhone.Length > 6 Then phone.Text = drow.NetPhone.Substring(6, drow.NetPhone.Length - 6)
    End Sub
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            Process.Start("https://www.bookingdesk.example/ustempora.php?")
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
