' Copies the machine's network availability into the session's default-enabled flag whenever the
' application framework reports a change.
Namespace My

    Partial Friend Class MyApplication

        Private Sub StartupApplication_NetworkAvailabilityChanged(sender As Object, e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged
            ' Each change overwrites the flag, so going offline sets it False and reconnecting
            ' sets it True.
            Global.Session.AppState.IsEnabledByDefault = e.IsNetworkAvailable
        End Sub
    End Class
End Namespace
