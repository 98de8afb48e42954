''' <summary>
''' The notice that Main shows while the platform counts an active emergency.
''' </summary>
Public Class EmergencyNotification
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
