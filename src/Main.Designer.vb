<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.btnActiveBanner = New System.Windows.Forms.Button()
        Me.lblNoActiveBanner = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreferencesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendDiagnosticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogoutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrivacyPolicyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TermsOfUseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupportSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactUsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblErr = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnActiveBanner
        '
        Me.btnActiveBanner.BackColor = System.Drawing.Color.Transparent
        Me.btnActiveBanner.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnActiveBanner.ForeColor = System.Drawing.Color.White
        Me.btnActiveBanner.Location = New System.Drawing.Point(-1, 40)
        Me.btnActiveBanner.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.btnActiveBanner.Name = "btnActiveBanner"
        Me.btnActiveBanner.Size = New System.Drawing.Size(267, 45)
        Me.btnActiveBanner.TabIndex = 8
        Me.btnActiveBanner.UseVisualStyleBackColor = False
        Me.btnActiveBanner.Visible = False
        '
        'lblNoActiveBanner
        '
        Me.lblNoActiveBanner.AutoSize = True
        Me.lblNoActiveBanner.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoActiveBanner.Location = New System.Drawing.Point(48, 51)
        Me.lblNoActiveBanner.Name = "lblNoActiveBanner"
        Me.lblNoActiveBanner.Size = New System.Drawing.Size(183, 18)
        Me.lblNoActiveBanner.TabIndex = 9
        Me.lblNoActiveBanner.Text = "No Active Emergencies"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(265, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreferencesMenuItem, Me.SendDiagnosticsToolStripMenuItem, Me.LogoutMenuItem, Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'PreferencesMenuItem
        '
        Me.PreferencesMenuItem.Name = "PreferencesMenuItem"
        Me.PreferencesMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.PreferencesMenuItem.Text = "Preferences"
        '
        'SendDiagnosticsToolStripMenuItem
        '
        Me.SendDiagnosticsToolStripMenuItem.Name = "SendDiagnosticsToolStripMenuItem"
        Me.SendDiagnosticsToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SendDiagnosticsToolStripMenuItem.Text = "Send Diagnostics"
        '
        'LogoutMenuItem
        '
        Me.LogoutMenuItem.Name = "LogoutMenuItem"
        Me.LogoutMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.LogoutMenuItem.Text = "Logout"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.QuitToolStripMenuItem.Text = "Quit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrivacyPolicyToolStripMenuItem, Me.TermsOfUseToolStripMenuItem, Me.SupportSiteToolStripMenuItem, Me.ContactUsToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'PrivacyPolicyToolStripMenuItem
        '
        Me.PrivacyPolicyToolStripMenuItem.Name = "PrivacyPolicyToolStripMenuItem"
        Me.PrivacyPolicyToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.PrivacyPolicyToolStripMenuItem.Text = "Privacy Policy"
        '
        'TermsOfUseToolStripMenuItem
        '
        Me.TermsOfUseToolStripMenuItem.Name = "TermsOfUseToolStripMenuItem"
        Me.TermsOfUseToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.TermsOfUseToolStripMenuItem.Text = "Terms of Use"
        '
        'SupportSiteToolStripMenuItem
        '
        Me.SupportSiteToolStripMenuItem.Name = "SupportSiteToolStripMenuItem"
        Me.SupportSiteToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.SupportSiteToolStripMenuItem.Text = "Support"
        '
        'ContactUsToolStripMenuItem
        '
        Me.ContactUsToolStripMenuItem.Name = "ContactUsToolStripMenuItem"
        Me.ContactUsToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.ContactUsToolStripMenuItem.Text = "Contact Us"
        '
        'Timer1
        '
        '
        'lblErr
        '
        Me.lblErr.AutoSize = True
        Me.lblErr.Location = New System.Drawing.Point(13, 89)
        Me.lblErr.Name = "lblErr"
        Me.lblErr.Size = New System.Drawing.Size(11, 13)
        Me.lblErr.TabIndex = 12
        Me.lblErr.Text = "ii"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = My.Resources.Resources.btn_widget_3x
        Me.PictureBox1.Location = New System.Drawing.Point(12, 40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(241, 241)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(265, 298)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GarmeLix"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnActiveBanner As Button
    Friend WithEvents lblNoActiveBanner As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer1 As Timer
    Friend WithEvents lblErr As Label
    Friend WithEvents SendDiagnosticsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrivacyPolicyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TermsOfUseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SupportSiteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ContactUsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PreferencesMenuItem As ToolStripMenuItem
    Friend WithEvents LogoutMenuItem As ToolStripMenuItem
End Class
