Imports WelvoTo.My

''' <summary>The counts poll, declaring an emergency and the defaults.</summary>
Public Class EmergencyTests
    ''' <summary>
    ''' PictureBox has no PerformClick, so reflection calls the protected Control.OnClick, which
    ''' raises Click as a user's click would.
    ''' </summary>
    Private Sub ClickPanicButton(main As Main)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.PictureBox1, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Writes the same registry defaults that Map saves; empty strings mean no defaults are stored.
    ''' </summary>
    Private Sub SetDefaults(orgID As String, geofenceID As String)
        My.Computer.Registry.SetValue(GarmeLixRegistryKey, "userDefaultOrgID", orgID)
        My.Computer.Registry.SetValue(GarmeLixRegistryKey, "userDefaultGeofenceID", geofenceID)
    End Sub

    <Fact>
    Public Sub ADeclaredEmergencyShowsTheNoticeUntilTheAllClear()
        ' The test signs in with defaults set and no active emergency, lets the countdown run out,
        ' then uses two polls to show and hide the notice.
        OnUiThread(Sub()
                       SignedInAsAnn()
                       SetDefaults("10", "101")
                       AllClear()
                       Dim countdown As CreateEmergencyEnhanced = MyProject.Forms.CreateEmergencyEnhanced
                       countdown.Show()
                       ' The countdown timer only ticks while messages are pumped on this thread,
                       ' and its five ticks must fit in the ten seconds.
                       PumpUntil(Function() countdown.IsDisposed, 10)
                       Assert.True(countdown.IsDisposed)

                       MyProject.Forms.Main.GetUserCounts()
                       Assert.True(MyProject.Forms.EmergencyNotification.Visible)
                       ' After the all-clear the platform counts no emergency, so the next poll
                       ' hides the notice.
                       AllClear()
                       MyProject.Forms.Main.GetUserCounts()
                       Assert.False(MyProject.Forms.EmergencyNotification.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ThePanicButtonRefusesWhileNoDefaultsAreStored()
        OnUiThread(Sub()
                       SetDefaults("", "")
                       ' With no defaults stored, the panic button shows exactly one message box
                       ' and never opens the countdown.
                       Assert.Equal(1, MessageBoxesShownBy(Sub() ClickPanicButton(MyProject.Forms.Main)))
                       Assert.False(MyProject.Forms.CreateEmergencyEnhanced.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub WhatPreferencesSavesThePanicButtonUsesAndCancelDeclaresNothing()
        OnUiThread(Sub()
                       SignedInAsAnn()
                       SetDefaults("", "")
                       AllClear()
                       Dim main As Main = MyProject.Forms.Main
                       main.PreferencesMenuItem.PerformClick()
                       Dim map As Map = MyProject.Forms.Map
                       ' Selects the second org; its first geofence is selected with it, so the
                       ' saved ids are 20 and 201.
                       map.cboOrg.SelectedIndex = 1
                       map.txtLat.Text = "40.5"
                       map.btnSave.PerformClick()
                       Assert.Equal("20", My.Computer.Registry.GetValue(GarmeLixRegistryKey, "userDefaultOrgID", Nothing))
                       Assert.Equal("201", My.Computer.Registry.GetValue(GarmeLixRegistryKey, "userDefaultGeofenceID", Nothing))
                       Assert.Equal("40.5", MySettings.Default.Lat)

                       ' Now that defaults are stored, the button opens the countdown without any
                       ' message box.
                       Assert.Equal(0, MessageBoxesShownBy(Sub() ClickPanicButton(main)))
                       Dim countdown As CreateEmergencyEnhanced = MyProject.Forms.CreateEmergencyEnhanced
                       Assert.True(countdown.Visible)
                       ' No messages are pumped between the click and the cancel, so the timer
                       ' never ticks and nothing is declared; the poll then finds no emergency.
                       countdown.btnCancel.PerformClick()
                       main.GetUserCounts()
                       Assert.False(MyProject.Forms.EmergencyNotification.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub APollThatFailsLeavesTheNoticeAsItWas()
        OnUiThread(Sub()
                       SignedInAsAnn()
                       SetDefaults("10", "101")
                       AllClear()
                       MyProject.Forms.CreateEmergencyEnhanced.Show()
                       PumpUntil(Function() MyProject.Forms.CreateEmergencyEnhanced.IsDisposed, 10)
                       Dim main As Main = MyProject.Forms.Main
                       main.GetUserCounts()
                       ' An unknown user id makes the second poll fail, and the assert shows that
                       ' a failed poll leaves the notice visible.
                       MySettings.Default.UserID = "9999"
                       main.GetUserCounts()
                       Assert.True(MyProject.Forms.EmergencyNotification.Visible)
                       ' Clears the declared emergency so later tests start with none.
                       AllClear()
                   End Sub)
    End Sub
End Class
