Imports Newtonsoft.Json.Linq

''' <summary>
''' The user's defaults for declaring an emergency: the location, the org and the geofence.
''' </summary>
Public Class Map
    Private Sub Map_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnSave.BackColor = CommonStuff.GarmeLixBlue
        btnSave.ForeColor = Color.White
        txtLat.Text = My.Settings.Lat
        txtLon.Text = My.Settings.Lon
        ' Filling the org list selects its first item, which raises SelectedIndexChanged and fills
        ' the geofences for that org.
        FillList(cboOrg, "/orgs", "OrgID")
    End Sub

    Private Sub cboOrg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOrg.SelectedIndexChanged
        FillList(cboGeofence, "/orgs/" & CStr(cboOrg.SelectedValue) & "/geofences", "GeofenceID")
    End Sub

    ''' <summary>
    ''' Shows the platform's items by Name and keeps their ids as the list's values.
    ''' </summary>
    Private Sub FillList(list As ComboBox, path As String, idName As String)
        Try
            ' The reply must be a JSON array. Anything else fails the cast and is logged, and the
            ' list keeps what it had.
            Dim items As JArray = CType(GetRESTData(DefaultAPIUrl2 & "/platform/" & My.Settings.UserID & path), JArray)
            ' DisplayMember and ValueMember are set before DataSource, so the first
            ' SelectedIndexChanged already sees the id as SelectedValue rather than the whole
            ' pair.
            list.DisplayMember = "Value"
            list.ValueMember = "Key"
            ' Each pair holds the id as Key and the Name as Value. In the tests, choosing the
            ' second org selects id "20", whose first geofence "201" then becomes the geofence
            ' value.
            list.DataSource = items.Select(Function(item) New KeyValuePair(Of String, String)(CStr(item(idName)), CStr(item("Name")))).ToList()
        Catch ex As Exception
            WriteToLogger("Preferences Error: " & ex.Message, Main.GarmeLixRed)
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The ids go to the registry, where DeclareEmergency and the panic button read them;
        ' latitude and longitude go to settings as the typed text.
        My.Computer.Registry.SetValue(GarmeLixRegistryKey, "userDefaultOrgID", CStr(cboOrg.SelectedValue))
        My.Computer.Registry.SetValue(GarmeLixRegistryKey, "userDefaultGeofenceID", CStr(cboGeofence.SelectedValue))
        My.Settings.Lat = txtLat.Text
        My.Settings.Lon = txtLon.Text
        My.Settings.Save()
        WriteToLogger("Defaults saved: " & cboOrg.Text & ", " & cboGeofence.Text & " at " & txtLat.Text & ", " & txtLon.Text, Color.Black)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
