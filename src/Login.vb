Imports Newtonsoft.Json.Linq

''' <summary>
''' Sign-in window. When Main.CheckUserKeyStatus accepts the stored key at load, it opens Main and
''' closes itself without asking.
''' </summary>
Public Class Login
    Private Sub Login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnLogin.BackColor = CommonStuff.GarmeLixBlue
        btnLogin.ForeColor = Color.White
        If Main.CheckUserKeyStatus() Then
            Main.Show()
            Me.Close()
        End If
    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        ' Either empty field gives one message box and sends no request.
        If txtEmail.Text = "" Or txtPassword.Text = "" Then
            MsgBox("Enter your email and your password.")
            Exit Sub
        End If
        Dim user As JToken
        Try
            ' A refused sign-in shows one message box and stores nothing, since the writes below
            ' are never reached.
            user = PostRESTData(DefaultAPIUrl2 & "/login", New JObject From {{"email", txtEmail.Text}, {"password", txtPassword.Text}})
        Catch ex As Exception
            WriteToLogger("Login Error: " & ex.Message, Main.GarmeLixRed)
            MsgBox("The sign-in was refused." & vbCrLf & ex.Message)
            Exit Sub
        End Try
        ' The registry gets the encrypted user key, while the settings get the plain one along
        ' with the other seven fields of the reply.
        My.Computer.Registry.SetValue(GarmeLixRegistryKey, "userKey", Encrypt(CStr(user("UserKey"))))
        For Each name As String In {"UserKey", "UserID", "FullName", "PhoneNumber", "DeviceID", "RegKey", "Lat", "Lon"}
            My.Settings(name) = CStr(user(name))
        Next
        My.Settings.LoginEmail = txtEmail.Text
        My.Settings.Save()
        WriteToLogger("Signed in as " & My.Settings.FullName, Color.Black)
        Main.Show()
        Me.Close()
    End Sub
End Class
