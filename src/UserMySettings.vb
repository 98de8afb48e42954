''' <summary>
''' Shows the values stored in My.Settings as read-only labels and loads the user's picture when the
''' form opens. Two buttons either close the form or call SendDiagnostics and report the outcome in
''' a message box.
''' </summary>
Public Class UserMySettings
    Private Sub UserMySettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnSendDiags.BackColor = CommonStuff.GarmeLixBlue
        btnSendDiags.ForeColor = Color.White
        lblUserKey.Text = My.Settings.UserKey
        lblUserID.Text = My.Settings.UserID
        lblFullName.Text = My.Settings.FullName
        lblEmail.Text = My.Settings.LoginEmail
        lblPhone.Text = My.Settings.PhoneNumber
        lblDeviceID.Text = My.Settings.DeviceID
        lblRegKey.Text = My.Settings.RegKey
        lblLat.Text = My.Settings.Lat
        lblLon.Text = My.Settings.Lon
        ' StretchImage in a fixed 200x200 box scales any picture to a square, so non-square images
        ' are distorted.
        pbUserImage.SizeMode = PictureBoxSizeMode.StretchImage
        pbUserImage.Size = New Size(200, 200)
        ' The address ends in My.Settings.UserID plus ".png", so UserID "42" gives "42.png". The
        ' call is made directly in Load, so the form waits for it to return.
        pbUserImage.Image = GetImageFromString(_DownloadFromAzureToBase64("https://usermedia.example/user-images/" & My.Settings.UserID & ".png"))
        lblOSName.Text = My.Settings.OSName
        lblOSVersion.Text = My.Settings.OSVersion
        lblCompName.Text = My.Settings.ComputerName
        lblHostname.Text = My.Settings.HostName
        lblWANIP.Text = My.Settings.WANIPAddress
        lblLANIP.Text = My.Settings.LANIPAddress
        lblMAC.Text = My.Settings.MACAddress
        lblMan.Text = My.Settings.Manufacturer
        lblModel.Text = My.Settings.Model
        lblSysType.Text = My.Settings.SysType
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSendDiags_Click(sender As Object, e As EventArgs) Handles btnSendDiags.Click
        ' Only a True result shows the success message; any other result shows the failure
        ' message.
        If SendDiagnostics() = True Then
            MsgBox("Diagnostics have been sent!")
        Else
            MsgBox("Sending Diagnostics Failed!")
        End If
    End Sub
End Class
