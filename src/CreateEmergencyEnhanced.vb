Imports Newtonsoft.Json.Linq

''' <summary>
''' The emergency countdown window: unless cancelled, the emergency is declared when the
''' countdown reaches zero.
''' </summary>
Public Class CreateEmergencyEnhanced
    ''' <summary>
    ''' Seconds still to count; only the Tick handler lowers it.
    ''' </summary>
    Private SecondsLeft As Integer

    Private Sub CreateEmergencyEnhanced_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnCancel.BackColor = Main.GarmeLixRed
        btnCancel.ForeColor = Color.White
        ' Starts at five, so the emergency is declared on the fifth tick unless it is cancelled
        ' first.
        SecondsLeft = 5
        lblCountdown.Text = SecondsLeft
        Timer1.Enabled = True
        WriteToLogger("Emergency countdown started", Color.Black)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        SecondsLeft -= 1
        lblCountdown.Text = SecondsLeft
        If SecondsLeft = 0 Then
            ' The timer stops before the post, so this window declares the emergency only once.
            Timer1.Enabled = False
            DeclareEmergency()
            Me.Close()
        End If
    End Sub

    Private Sub DeclareEmergency()
        Try
            ' The org and geofence ids are read from the registry at the moment of declaring, and
            ' the location from settings. A failed post is only logged, and the window closes
            ' either way.
            PostRESTData(DefaultAPIUrl2 & "/platform/" & My.Settings.UserID & "/emergencies", New JObject From {
                {"UserKey", My.Settings.UserKey},
                {"OrgID", CStr(My.Computer.Registry.GetValue(GarmeLixRegistryKey, "userDefaultOrgID", ""))},
                {"GeofenceID", CStr(My.Computer.Registry.GetValue(GarmeLixRegistryKey, "userDefaultGeofenceID", ""))},
                {"Lat", My.Settings.Lat},
                {"Lon", My.Settings.Lon}})
            WriteToLogger("The emergency has been declared.", Color.Black)
        Catch ex As Exception
            WriteToLogger("The emergency could NOT be declared: " & ex.Message, Main.GarmeLixRed)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Stopping the timer first means no tick can reach zero after cancelling.
        Timer1.Enabled = False
        WriteToLogger("The emergency countdown was cancelled; no emergency was declared.", Color.Black)
        Me.Close()
    End Sub
End Class
