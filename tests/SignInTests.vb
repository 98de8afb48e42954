Imports WelvoTo.My

''' <summary>The start, signing in and logging out.</summary>
Public Class SignInTests
    ''' <summary>
    ''' Reads the key that Login stores; gives Nothing when the value is absent.
    ''' </summary>
    Private Function StoredUserKey() As String
        Return My.Computer.Registry.GetValue(GarmeLixRegistryKey, "userKey", Nothing)
    End Function

    <Fact>
    Public Sub SigningInStoresTheEncryptedKeyAndTheSettingsAndShowsMain()
        OnUiThread(Sub()
                       ' An empty stored key keeps Login on its sign-in form instead of skipping
                       ' to Main.
                       My.Computer.Registry.SetValue(GarmeLixRegistryKey, "userKey", "")
                       Dim login As Login = MyProject.Forms.Login
                       login.Show()
                       login.txtEmail.Text = "ann@example.org"
                       login.txtPassword.Text = "ann-secret"
                       login.btnLogin.PerformClick()

                       ' The registry holds cipher text that differs from the key and decrypts
                       ' back to it.
                       Assert.NotEqual("UK-7d41a2", StoredUserKey())
                       Assert.Equal("UK-7d41a2", Decrypt(StoredUserKey()))
                       Assert.Equal("1001", MySettings.Default.UserID)
                       Assert.Equal("Ann Rivera", MySettings.Default.FullName)
                       Assert.Equal("ann@example.org", MySettings.Default.LoginEmail)
                       Assert.Equal("40.7128", MySettings.Default.Lat)
                       Assert.True(login.IsDisposed)
                       Assert.True(MyProject.Forms.Main.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyFieldOrAWrongPasswordIsRefusedAndStoresNothing()
        OnUiThread(Sub()
                       My.Computer.Registry.SetValue(GarmeLixRegistryKey, "userKey", "")
                       ' A marker value: if it survives, the refused sign-ins wrote no settings.
                       MySettings.Default.UserID = "none"
                       Dim login As Login = MyProject.Forms.Login
                       login.Show()
                       login.txtEmail.Text = "ann@example.org"
                       ' The password is still empty here, so the first click is refused locally;
                       ' the second click is refused by the platform.
                       Assert.Equal(1, MessageBoxesShownBy(AddressOf login.btnLogin.PerformClick))
                       login.txtPassword.Text = "wrong"
                       Assert.Equal(1, MessageBoxesShownBy(AddressOf login.btnLogin.PerformClick))

                       Assert.Equal("", StoredUserKey())
                       Assert.Equal("none", MySettings.Default.UserID)
                       Assert.True(login.Visible)
                       Assert.False(MyProject.Forms.Main.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AStoredKeyGoesStraightToMainAndLogoutMakesTheNextStartAskAgain()
        OnUiThread(Sub()
                       SignedInAsAnn()
                       ' Clears the key in memory only; the assert after the start shows it was
                       ' put back from the stored encrypted key.
                       MySettings.Default.UserKey = ""
                       Dim login As Login = MyProject.Forms.Login
                       login.Show()
                       Assert.True(login.IsDisposed)
                       Assert.True(MyProject.Forms.Main.Visible)
                       Assert.Equal("UK-7d41a2", MySettings.Default.UserKey)

                       MyProject.Forms.Main.LogoutMenuItem.PerformClick()
                       Assert.True(MyProject.Forms.Login.Visible)
                       ' Reload drops the in-memory values and rereads the saved ones, so the
                       ' check sees what logout persisted.
                       MySettings.Default.Reload()
                       Assert.Equal("", MySettings.Default.UserKey)
                       ' With the key gone, the start check no longer accepts the user.
                       Assert.False(MyProject.Forms.Main.CheckUserKeyStatus())
                   End Sub)
    End Sub
End Class
