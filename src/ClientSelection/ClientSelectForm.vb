Namespace ClientSelection
''' <summary>
''' The client picker of the sale, booking, certificate, prepaid and e-mail screens: App.Clients.ClientSelectionForm's
''' filtered client list; OK hands back the client of the current row in _selectedClientId.
''' </summary>
Public Class ClientSelectForm
    Inherits App.Clients.ClientSelectionForm

    Public _selectedClientId As Integer

    Private Sub TakeCurrentClient(sender As Object, e As EventArgs) Handles Button1.Click
        If ClientBindingSource.Current IsNot Nothing Then _selectedClientId = CInt(ClientBindingSource.Current("Client_ID"))
    End Sub
End Class
End Namespace
