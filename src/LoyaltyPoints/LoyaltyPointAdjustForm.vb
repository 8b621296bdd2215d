' Lets a user enter a signed point adjustment for one client, previews the resulting balance and,
' on OK, writes that balance to the Client table. The caller must set ClientId before showing the
' form, because Load uses it to merge the client row and its adjustment history into SolvaRex.
' TextChanged keeps Label3 equal to the current balance plus the entry, and OK reads Label3 back
' as the new balance.
Namespace LoyaltyPoints
Public Class LoyaltyPointAdjustForm
    Public ClientId As Integer = 0
    Public NewBalance As Integer = 0

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Checking the rounded double against Integer bounds keeps the later CInt calls from
        ' overflowing; invalid text just leaves the dialog open.
        If IsNumeric(TextBox1.Text) = False OrElse Math.Round(CDbl(TextBox1.Text)) > Integer.MaxValue OrElse Math.Round(CDbl(TextBox1.Text)) < Integer.MinValue Then
            Exit Sub
        End If
        ' A zero adjustment skips every write but still closes with OK, leaving NewBalance
        ' unchanged.
        If CInt(TextBox1.Text) <> 0 Then
            DataAccess.DatabaseHelper.TryExecuteCommand("Changed From " & Label3.Text & " To " & CStr(ClientId))
            DataAccess.DatabaseHelper.TryExecuteCommand(" Managers " & CStr(ClientId) & " " & Format(Now, "MMddyyyy") & " (" & TextBox1.Text & ") From Screen " & TextBox2.Text.Replace("'", "''") & "")
            ' The saved balance is taken from the preview label rather than recomputed, so a
            ' balance of 120 with an entry of -20 stores 100.
            NewBalance = CInt(Label3.Text)
            Dim cmd As New OleDb.OleDbCommand("UPDATE Client SET PointBalance = ? WHERE Client_ID = ?", Session.AppState.SecondaryConnection)
            cmd.Parameters.AddWithValue("PointBalance", NewBalance)
            cmd.Parameters.AddWithValue("Client_ID", ClientId)
            ' The shared connection is opened only when needed and is left open afterwards.
            If Session.AppState.SecondaryConnection.State <> ConnectionState.Open Then Session.AppState.SecondaryConnection.Open()
            cmd.ExecuteNonQuery()
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FillClientGrid(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SolvaRex.Merge(CType(DataAccess.DatabaseHelper.FillPbDataSet("Select * from Client where Client_ID = " & CStr(ClientId), "Client"), System.Data.DataSet))

        Me.SolvaRex.Merge(CType(DataAccess.DatabaseHelper.FillPbDataSet("Select * from GiftCardAdj where clientid = " & CStr(ClientId) & " Order By Enterdate Desc ", "LoyaltyPointAdj"), System.Data.DataSet))

    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Setting Handled to True discards the typed character.
        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(CStr(e.KeyChar), Me, sender, True)
    End Sub


    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If IsNumeric(TextBox1.Text) AndAlso Math.Round(CDbl(TextBox1.Text)) <= Integer.MaxValue AndAlso Math.Round(CDbl(TextBox1.Text)) >= Integer.MinValue Then
            ' A client with no balance yet (an empty label) has 0.
            Label3.Text = CStr(CInt(Val(PointBalanceLabel1.Text)) + CInt(TextBox1.Text))
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MsgBox("Set Amount To Use The Remaining GiftCard Balance Amount As The Credit Amount", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Negating the current balance makes the preview total zero, so a balance of 75
            ' becomes an entry of -75.
            TextBox1.Text = CStr(-CInt(Val(PointBalanceLabel1.Text)))
            TextBox2.Text = "Use Balance"
        End If
    End Sub


End Class
End Namespace
