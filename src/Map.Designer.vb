<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Map
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblLat = New System.Windows.Forms.Label()
        Me.txtLat = New System.Windows.Forms.TextBox()
        Me.lblLon = New System.Windows.Forms.Label()
        Me.txtLon = New System.Windows.Forms.TextBox()
        Me.lblOrg = New System.Windows.Forms.Label()
        Me.cboOrg = New System.Windows.Forms.ComboBox()
        Me.lblGeofence = New System.Windows.Forms.Label()
        Me.cboGeofence = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblLat
        '
        Me.lblLat.AutoSize = True
        Me.lblLat.Location = New System.Drawing.Point(12, 15)
        Me.lblLat.Name = "lblLat"
        Me.lblLat.Size = New System.Drawing.Size(45, 13)
        Me.lblLat.TabIndex = 0
        Me.lblLat.Text = "Latitude"
        '
        'txtLat
        '
        Me.txtLat.Location = New System.Drawing.Point(80, 12)
        Me.txtLat.Name = "txtLat"
        Me.txtLat.Size = New System.Drawing.Size(200, 20)
        Me.txtLat.TabIndex = 1
        '
        'lblLon
        '
        Me.lblLon.AutoSize = True
        Me.lblLon.Location = New System.Drawing.Point(12, 45)
        Me.lblLon.Name = "lblLon"
        Me.lblLon.Size = New System.Drawing.Size(54, 13)
        Me.lblLon.TabIndex = 2
        Me.lblLon.Text = "Longitude"
        '
        'txtLon
        '
        Me.txtLon.Location = New System.Drawing.Point(80, 42)
        Me.txtLon.Name = "txtLon"
        Me.txtLon.Size = New System.Drawing.Size(200, 20)
        Me.txtLon.TabIndex = 3
        '
        'lblOrg
        '
        Me.lblOrg.AutoSize = True
        Me.lblOrg.Location = New System.Drawing.Point(12, 75)
        Me.lblOrg.Name = "lblOrg"
        Me.lblOrg.Size = New System.Drawing.Size(24, 13)
        Me.lblOrg.TabIndex = 4
        Me.lblOrg.Text = "Org"
        '
        'cboOrg
        '
        Me.cboOrg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOrg.Location = New System.Drawing.Point(80, 72)
        Me.cboOrg.Name = "cboOrg"
        Me.cboOrg.Size = New System.Drawing.Size(200, 21)
        Me.cboOrg.TabIndex = 5
        '
        'lblGeofence
        '
        Me.lblGeofence.AutoSize = True
        Me.lblGeofence.Location = New System.Drawing.Point(12, 105)
        Me.lblGeofence.Name = "lblGeofence"
        Me.lblGeofence.Size = New System.Drawing.Size(52, 13)
        Me.lblGeofence.TabIndex = 6
        Me.lblGeofence.Text = "Geofence"
        '
        'cboGeofence
        '
        Me.cboGeofence.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGeofence.Location = New System.Drawing.Point(80, 102)
        Me.cboGeofence.Name = "cboGeofence"
        Me.cboGeofence.Size = New System.Drawing.Size(200, 21)
        Me.cboGeofence.TabIndex = 7
        '
        'btnSave
        '
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(80, 135)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(87, 30)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Location = New System.Drawing.Point(193, 135)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 30)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Map
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(295, 178)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.cboGeofence)
        Me.Controls.Add(Me.lblGeofence)
        Me.Controls.Add(Me.cboOrg)
        Me.Controls.Add(Me.lblOrg)
        Me.Controls.Add(Me.txtLon)
        Me.Controls.Add(Me.lblLon)
        Me.Controls.Add(Me.txtLat)
        Me.Controls.Add(Me.lblLat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Map"
        Me.Text = "Preferences"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblLat As Label
    Friend WithEvents txtLat As TextBox
    Friend WithEvents lblLon As Label
    Friend WithEvents txtLon As TextBox
    Friend WithEvents lblOrg As Label
    Friend WithEvents cboOrg As ComboBox
    Friend WithEvents lblGeofence As Label
    Friend WithEvents cboGeofence As ComboBox
    Friend WithEvents btnSave As Button
    Friend WithEvents btnClose As Button
End Class
