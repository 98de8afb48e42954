' Main window of a desktop client that listens for global Alt hotkeys, polls a REST endpoint for
' counts every 20 seconds, and keeps login state in the current user's Registry. On load it checks
' connectivity, registers four hotkeys with ids 100 to 103 against this window's handle, and
' starts Timer1. WndProc later maps each WM_HOTKEY id back to a form. Each tick calls
' GetUserCounts, which shows or hides the emergency notification from the TotalEmergencies entry.
' CheckUserKeyStatus and Logout_Click share the same Registry values and My.Settings.UserKey: the
' first stores Decrypt's result in settings, and the second blanks the values and returns to
' Login.
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Net.Mail
Imports System.Management
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class Main

    ''' <summary>
    ''' Holds the User32 hotkey imports, and the private constructor keeps it from being
    ''' instantiated. RegisterHotKey binds a modifier and key to a window handle and id, and Windows
    ''' then posts WM_HOTKEY with that id in WParam.
    ''' </summary>
    Friend NotInheritable Class NativeMethods
        Public Declare Function RegisterHotKey Lib "User32.dll" (ByVal hwnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Integer
        Public Declare Function UnregisterHotKey Lib "User32.dll" (ByVal hwnd As IntPtr, ByVal id As Integer) As Integer

        Private Sub New()
        End Sub
    End Class
    Private Dim int As Integer = 2
    Public userKey As String

    Public GarmeLixRed As Color = Color.FromArgb(231, 47, 72)
    Public GarmeLixBlue As Color = Color.FromArgb(92, 184, 225)

    ''' <summary>
    ''' MOD_ALT is the Win32 Alt modifier flag and WM_HOTKEY the message number Windows sends when a
    ''' registered hotkey is pressed.
    ''' </summary>
    Public Const MOD_ALT = &H1
    Public Const MOD_SPACE = &H20
    Public Const WM_HOTKEY = &H312

    Private Shared myFonts As PrivateFontCollection
    Private Shared fontBuffer As IntPtr


    Protected Overrides Sub WndProc(ByRef m As Message) 'Checking to see if one of the registered hotkeys has been triggered
        If m.Msg = WM_HOTKEY Then
            ' WParam holds the id given to RegisterHotKey in Main_Load, compared here as text, so
            ' Alt+L yields 101 and shows ActivityLogger. Ids outside 100 to 103 fall through
            ' untouched.
            Select Case m.WParam.ToString
                Case "100"
                    CreateEmergencyEnhanced.Show()
                    WriteToLogger("Hotkey triggered, displaying emergency countdown window", Color.Brown)
                Case "101"
                    ActivityLogger.Show()
                    WriteToLogger("Hotkey triggered, displaying the activity logger", Color.Brown)
                Case "102"
                    UserMySettings.Show()
                    WriteToLogger("Hotkey triggered, displaying the User Info page", Color.Brown)
                Case "103"
                    Map.Show()
                    WriteToLogger("Hotkey triggered, displaying the Map", Color.Brown)
            End Select
        End If
        ' Every message, hotkey or not, still reaches the base handler, so normal window behaviour
        ' is kept.
        MyBase.WndProc(m)
    End Sub

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When offline at start, the form closes before any hotkey or timer is set up, so nothing
        ' later in Main_Load runs.
        If HaveInternetConnection() = False Then
            MsgBox("This computer is not connected to the Internet." & vbCrLf & "Check the network connection and try again.")
            WriteToLogger("This computer is not connected to the Internet. Check the network connection and try again.", GarmeLixRed)
            Me.Close()
            Exit Sub
        End If

        WriteToLogger("Starting up...", Color.Black)

        ' Keys values equal Win32 virtual-key codes, so they pass directly as vk. Each id here
        ' must match a Case in WndProc.
        NativeMethods.RegisterHotKey(Me.Handle, 100, MOD_ALT, Keys.P) 'Alt + P Triggers pulling up the "Create Emergency window"

        NativeMethods.RegisterHotKey(Me.Handle, 101, MOD_ALT, Keys.L) 'ALT + L displays the Activity Logger

        NativeMethods.RegisterHotKey(Me.Handle, 102, MOD_ALT, Keys.U) ' ALT + U pulls up the User Info page

        NativeMethods.RegisterHotKey(Me.Handle, 103, MOD_ALT, Keys.M) 'ALT + M Opens the Map form

        WriteToLogger("Hotkeys registered", Color.Black)

        ' 20000 ms gives a counts poll every 20 seconds, and the first poll comes only after one
        ' full interval, not at load.
        Timer1.Interval = 20000
        Timer1.Enabled = True

        WriteToLogger("Count Timer enabled", Color.Black)

    End Sub

    Public Function CheckUserKeyStatus() 'Checking to see if the User has authenticated on this device, i.e. is their userKey present in the Registry?
        Dim userKeyDecryptedValue As String

        ' A value missing from the Registry, or the empty one that Logout leaves, returns False.
        ' Any other stored value is passed to Decrypt and saved to My.Settings.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\FendaTec, Inc.\GarmeLix - Desktop", "userKey", Nothing) = "" Then 'The key doesn't exist in the Registry, or Logout emptied it
            WriteToLogger("The user key was NOT previously set.", Color.Black)
            Return (False)
        Else
            WriteToLogger("The user key was previously set. Loading the main form.", Color.Black)
            ' The Registry is read a second time here, and My.Settings.UserKey receives Decrypt's
            ' result rather than the stored text.
            userKeyDecryptedValue = Decrypt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\FendaTec, Inc.\GarmeLix - Desktop", "userKey", Nothing))
            My.Settings.UserKey = userKeyDecryptedValue
            My.Settings.Save()
            Return (True)
        End If
    End Function

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim _userDefaultOrgID As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\FendaTec, Inc.\GarmeLix - Desktop", "userDefaultOrgID", Nothing)
        Dim _userDefaultGeofenceID As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\FendaTec, Inc.\GarmeLix - Desktop", "userDefaultGeofenceID", Nothing)
        ' With And, the block applies only when both values are empty. If either one is set, the
        ' emergency window opens and this form minimises.
        If _userDefaultOrgID = "" And _userDefaultGeofenceID = "" Then
            WriteToLogger("The Location, Org and Geofence have not been set. An Emergency cannot be declared yet.", GarmeLixRed)
            MsgBox("The Location, Org and Geofence have not been set." & vbCrLf & "An Emergency cannot be declared yet." & vbCrLf & "Go to the 'File' menu and select 'Preferences' to set the defaults.")
        Else
            CreateEmergencyEnhanced.Show()
            Me.WindowState = FormWindowState.Minimized
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick 'When the Timer goes off calling the database for various user counts.
        GetUserCounts()
    End Sub

    Public Sub GetUserCounts()
        ' This runs on every tick. While offline, the timer waits while the box is open, so the
        ' next box appears 20 seconds after the last one is closed and the boxes do not pile up.
        If HaveInternetConnection() = False Then
            Timer1.Enabled = False
            MsgBox("This computer is not connected to the Internet." & vbCrLf & "Check the network connection and try again.")
            Timer1.Enabled = True
            WriteToLogger("This computer is not connected to the Internet. Check the network connection and try again.", GarmeLixRed)
        Else
            Try
                ' Example: UserID 42, Lat 40.1 and Lon -75.2 give DefaultAPIUrl2 followed by
                ' /platform/42/counts?lat=40.1&lon=-75.2, with the settings appended as stored.
                Dim requestUrl As String = (DefaultAPIUrl2 + "/platform/" + My.Settings.UserID + "/counts?lat=" + My.Settings.Lat + "&lon=" + My.Settings.Lon)
                Dim jArray As JArray = CType(GetRESTData(requestUrl), JArray)
                ' Each item is read for Label and Total. Every pair is logged, and only the
                ' TotalEmergencies item drives the notification window.
                For Each jItem As JObject In jArray.Children(Of JObject)()
                    WriteToLogger(CStr(jItem("Label")) & " = " & CStr(jItem("Total")), Color.Green)
                    If CStr(jItem("Label")) = "TotalEmergencies" And CStr(jItem("Total")) <> "0" Then
                        ' Checking Visible stops a repeat Show on every tick while an emergency
                        ' stays active. A Total of "2" shows the window once, and a later "0"
                        ' hides it.
                        If Not EmergencyNotification.Visible Then
                            EmergencyNotification.Show()
                            WriteToLogger("There is an active emergency, calling up the emergency notification window.", Color.Black)
                        End If
                    ElseIf CStr(jItem("Label")) = "TotalEmergencies" And CStr(jItem("Total")) = "0" Then
                        EmergencyNotification.Visible = False
                    End If
                Next
            Catch ex As Exception
                ' Any exception from the request, the cast to JArray or the loop is logged and the
                ' tick ends. The timer keeps running, so the next tick tries again.
                WriteToLogger("GetUserCounts Error: " & ex.Message, GarmeLixRed)
            End Try
        End If
    End Sub

    Private Sub SendDiagnosticsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendDiagnosticsToolStripMenuItem.Click
        ' Only a True result from SendDiagnostics counts as sent, and anything else shows the help
        ' message.
        If SendDiagnostics() = True Then
            MsgBox("Diagnostics successfully sent.")
        Else
            MsgBox("Diagnostics NOT sent. Please login to https://help.vendor.example for assistance.")
        End If
    End Sub

    Private Sub Preferences_Click(sender As Object, e As EventArgs) Handles PreferencesMenuItem.Click
        ' The Preferences item opens the Map form by making it visible.
        Map.Visible = True

    End Sub

    ''' <summary>
    ''' The values are overwritten with empty strings rather than deleted, so the Registry values
    ''' still exist after logout. The decrypted key that CheckUserKeyStatus saved to My.Settings
    ''' is emptied too.
    ''' </summary>
    Private Sub Logout_Click(sender As Object, e As EventArgs) Handles LogoutMenuItem.Click
        'LOGOUT
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\FendaTec, Inc.\GarmeLix - Desktop", "userKey", "")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\FendaTec, Inc.\GarmeLix - Desktop", "userName", "")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\FendaTec, Inc.\GarmeLix - Desktop", "userLat", "")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\FendaTec, Inc.\GarmeLix - Desktop", "userLon", "")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\FendaTec, Inc.\GarmeLix - Desktop", "userDefaultOrgID", "")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\FendaTec, Inc.\GarmeLix - Desktop", "userDefaultGeofenceID", "")
        My.Settings.UserKey = ""
        My.Settings.Save()
        WriteToLogger("The user credentials have now been wiped", Color.Black)
        ' Login is shown before this form closes, so the user can sign in again with the blanked
        ' values already in place.
        Login.Show()
        Me.Close()
    End Sub

    Private Sub ContactUsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContactUsToolStripMenuItem.Click
        ContactUs.Show()
    End Sub

    Private Sub TermsOfUseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TermsOfUseToolStripMenuItem.Click
        Legal.Show()
        ' The same Legal form serves both policy pages. Its title and browser address are set
        ' after Show, so each menu item retargets whichever instance is open.
        Legal.Text = "Terms of Use"
        Legal.WebBrowser1.Url = New Uri("https://app.vendor.example/_policies/tou.htm")
    End Sub

    Private Sub SupportSiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupportSiteToolStripMenuItem.Click
        Dim MyUri As New Uri("http://help.vendor.example")
        ' The address is handed to Process.Start as the file name, which opens it with the
        ' system's default handler.
        Dim sInfo As New System.Diagnostics.ProcessStartInfo(MyUri.ToString)
        System.Diagnostics.Process.Start(sInfo)
    End Sub

    Private Sub PrivacyPolicyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrivacyPolicyToolStripMenuItem.Click
        Legal.Show()
        Legal.Text = "Privacy Policy"
        Legal.WebBrowser1.Url = New Uri("https://app.vendor.example/_policies/privacy.htm")
    End Sub

    Private Sub QuitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitToolStripMenuItem.Click
        ' Application.Exit closes every form and ends the message loop, unlike the single Me.Close
        ' in Logout_Click.
        Application.Exit()
    End Sub

End Class
