' Activates the program: the form shows the server name as the program key, checks a typed
' activation key against it, and on success saves a tier read from that key to the database.
Namespace Activation
Public Class ActivationForm

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If Utilities.AppointmentUtilities.VerifyCodeChecksum(ProgKey.Text, ActKey.Text) Then
            ' The key's 13th character sets the tier, so 'C' (code 67) gives 67 - 64 = 3.
            Session.AppState.Tier = Asc(ActKey.Text.Substring(12, 1)) - 64
            ' Filling first makes the stored row 0 available before it is overwritten.
            Me.OleDbDataAdapter1.Fill(Me.SolvaRex1)
            Me.SolvaRex1.SysVals.Rows(0).Item("Value") = Session.AppState.Tier
            Me.OleDbDataAdapter1.Update(Me.SolvaRex1)
            MsgBox("You Have Successfully Activated the Program")
        Else
        End If
        ' The form closes whether or not the key passed.
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim stringb As String = "mailto:support@salonvendor.example?Subject=Activate&Body=" & Session.AppState.ServerName
        Process.Start(stringb)
    End Sub

    Private Sub Activate_Loading(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ProgKey.Text = Session.AppState.ServerName
    End Sub
End Class
End Namespace
