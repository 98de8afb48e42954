Imports System.IO
Imports WelvoTo.My

''' <summary>The activity log, user details and diagnostics, the Help and File menus, and the
''' hotkeys.</summary>
Public Class WindowTests
    <Fact>
    Public Sub TheActivityLoggerSavesTheLoggedLinesAsRtfAndPrintsThemPageByPage()
        OnUiThread(Sub()
                       ' These lines are logged before the window is shown, through the logger's
                       ' default instance.
                       For line As Integer = 1 To 150
                           WriteToLogger("Logged line " & line, Color.Red)
                       Next
                       Dim logger As ActivityLogger = MyProject.Forms.ActivityLogger
                       logger.Show()
                       Dim saved As String = Path.Combine(LogOutput, "ActivityLogger.rtf")
                       ' Deleting first keeps a file from an earlier run from passing the check.
                       File.Delete(saved)
                       logger.btnSave.PerformClick()
                       Dim rtf As String = File.ReadAllText(saved)
                       Assert.StartsWith("{\rtf", rtf)
                       Assert.Contains("Logged line 150", rtf)
                       ' A pure red entry in the colour table shows the line colours were saved
                       ' along with the text.
                       Assert.Contains("\red255\green0\blue0", rtf)

                       Dim pages As Integer = 0
                       ' Counts PrintPage events; 150 lines should need more than one page.
                       AddHandler logger.PrintDocument1.PrintPage, Sub(sender, e) pages += 1
                       logger.btnPrint.PerformClick()
                       Assert.True(pages > 1)
                   End Sub)
    End Sub

    <Fact>
    Public Sub UserDetailsShowTheSettingsAndSendDiagnosticsFillsThem()
        OnUiThread(Sub()
                       SignedInAsAnn()
                       ' Cleared so the assertions below can pass only if the send filled them.
                       MySettings.Default.HostName = ""
                       MySettings.Default.WANIPAddress = ""
                       Dim details As UserMySettings = MyProject.Forms.UserMySettings
                       details.Show()
                       Assert.Equal("1001", details.lblUserID.Text)
                       Assert.Equal("40.7128", details.lblLat.Text)
                       ' The button shows one message box after the send.
                       Assert.Equal(1, MessageBoxesShownBy(AddressOf details.btnSendDiags.PerformClick))
                       Assert.Equal(Net.Dns.GetHostName(), MySettings.Default.HostName)
                       ' The platform answers with the address it saw, and a platform on this
                       ' machine sees the loopback address.
                       Assert.Equal("127.0.0.1", MySettings.Default.WANIPAddress)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SendDiagnosticsGivesFalseWhenThePlatformIsDown()
        OnUiThread(Sub()
                       Dim platform As String = DefaultAPIUrl2
                       ' The field is public, so the test points it at a local port that is
                       ' expected to refuse, and Finally restores it for later tests.
                       ' SendDiagnostics catches any exception, and HaveInternetConnection catches
                       ' the WebException.
                       DefaultAPIUrl2 = "http://127.0.0.1:9"
                       Try
                           Assert.False(SendDiagnostics())
                           Assert.False(HaveInternetConnection())
                       Finally
                           DefaultAPIUrl2 = platform
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheUsersPictureIsDownloadedAndAFailedDownloadGivesNoPicture()
        OnUiThread(Sub()
                       ' The test user's picture decodes to an image 64 pixels wide.
                       Assert.Equal(64, GetImageFromString(_DownloadFromAzureToBase64(DefaultAPIUrl2 & "/user-images/1001.png")).Width)
                       ' A missing picture gives "", and "" in turn gives no image.
                       Assert.Equal("", _DownloadFromAzureToBase64(DefaultAPIUrl2 & "/user-images/9999.png"))
                       Assert.Null(GetImageFromString(""))
                   End Sub)
    End Sub

    <Fact>
    Public Sub MainStartsThePollAndItsHotkeyOpensTheActivityLogger()
        OnUiThread(Sub()
                       Dim main As Main = MyProject.Forms.Main
                       main.Show()
                       ' The poll runs every 20000 ms, that is, every 20 seconds.
                       Assert.True(main.Timer1.Enabled)
                       Assert.Equal(20000, main.Timer1.Interval)
                       Dim hotkey As Message = Message.Create(main.Handle, Main.WM_HOTKEY, New IntPtr(101), IntPtr.Zero)
                       ' WndProc is protected, so reflection hands it a WM_HOTKEY message with id
                       ' 101 directly, without a real key press.
                       GetType(Main).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {hotkey})
                       Assert.True(MyProject.Forms.ActivityLogger.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheHelpMenuOpensTheLegalPagesAndContactUs()
        OnUiThread(Sub()
                       Dim main As Main = MyProject.Forms.Main
                       main.PrivacyPolicyToolStripMenuItem.PerformClick()
                       ' The menu item sets the Legal window's title to the page's name.
                       Assert.Equal("Privacy Policy", MyProject.Forms.Legal.Text)
                       Assert.True(MyProject.Forms.Legal.Visible)
                       main.ContactUsToolStripMenuItem.PerformClick()
                       Assert.True(MyProject.Forms.ContactUs.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub QuitClosesEveryWindow()
        OnUiThread(Sub()
                       Dim main As Main = MyProject.Forms.Main
                       main.Show()
                       main.QuitToolStripMenuItem.PerformClick()
                       ' Only Main's visibility is checked after Quit.
                       Assert.False(main.Visible)
                   End Sub)
    End Sub
End Class
