' Copies each network-availability change raised by the application into FrmMain's
' IsNetworkAvailable flag.
Namespace My
Partial Class MyApplication
    Private Sub MyApplication_NetworkAvailabilityChanged(sender As Object, e As Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged
        FrmMain.IsNetworkAvailable = e.IsNetworkAvailable
    End Sub
End Class
End Namespace
