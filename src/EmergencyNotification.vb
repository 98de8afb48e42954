''' <summary>
''' The notice that Main shows while the platform counts an active emergency.
''' </summary>
Public Class EmergencyNotification
    ''' <summary>
    ''' Main hides the notice when no emergency is left. A hidden window would keep the program
    ''' running after Main closes, so the notice closes; the next emergency opens a new one.
    ''' </summary>
    Private Sub EmergencyNotification_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Me.Close()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
