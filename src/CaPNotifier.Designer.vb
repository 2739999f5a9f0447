<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CaPNotifier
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CaPNotifier))
        Me.trayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.calibrate = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TermsOfUseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.errorreport = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoToDeveloperSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DonateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Version100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.force = New System.Windows.Forms.Button()
        Me.Ad = New System.Windows.Forms.WebBrowser()
        Me.chkNum = New System.Windows.Forms.CheckBox()
        Me.chkCaps = New System.Windows.Forms.CheckBox()
        Me.chkScroll = New System.Windows.Forms.CheckBox()
        Me.lblLock = New System.Windows.Forms.Label()
        Me.lblPress = New System.Windows.Forms.Label()
        Me.save = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblOther = New System.Windows.Forms.Label()
        Me.chkStartup = New System.Windows.Forms.CheckBox()
        Me.lblSettings = New System.Windows.Forms.Label()
        Me.chkShift = New System.Windows.Forms.CheckBox()
        Me.chkControl = New System.Windows.Forms.CheckBox()
        Me.chkAlt = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'trayIcon
        '
        Me.trayIcon.Icon = CType(resources.GetObject("trayIcon.Icon"), System.Drawing.Icon)
        Me.trayIcon.Text = "CaPNotifier"
        Me.trayIcon.Visible = True
        '
        'calibrate
        '
        Me.calibrate.Location = New System.Drawing.Point(253, 322)
        Me.calibrate.Name = "calibrate"
        Me.calibrate.Size = New System.Drawing.Size(235, 29)
        Me.calibrate.TabIndex = 0
        Me.calibrate.Text = "Calibrate program"
        Me.calibrate.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AccessibleDescription = "This contains menu items"
        Me.MenuStrip1.AccessibleName = "Menu bar"
        Me.MenuStrip1.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.MoreToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(500, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.AccessibleDescription = "File Menu"
        Me.FileToolStripMenuItem.AccessibleName = "File"
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TermsOfUseToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'TermsOfUseToolStripMenuItem
        '
        Me.TermsOfUseToolStripMenuItem.Name = "TermsOfUseToolStripMenuItem"
        Me.TermsOfUseToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.TermsOfUseToolStripMenuItem.Text = "Terms of use"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.AccessibleDescription = "Exit the application"
        Me.ExitToolStripMenuItem.AccessibleName = "Exit"
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckForUpdatesToolStripMenuItem1, Me.UpdateLogToolStripMenuItem, Me.errorreport})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'CheckForUpdatesToolStripMenuItem1
        '
        Me.CheckForUpdatesToolStripMenuItem1.Name = "CheckForUpdatesToolStripMenuItem1"
        Me.CheckForUpdatesToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.CheckForUpdatesToolStripMenuItem1.Text = "Check for updates"
        '
        'UpdateLogToolStripMenuItem
        '
        Me.UpdateLogToolStripMenuItem.Name = "UpdateLogToolStripMenuItem"
        Me.UpdateLogToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.UpdateLogToolStripMenuItem.Text = "Update log"
        '
        'errorreport
        '
        Me.errorreport.Name = "errorreport"
        Me.errorreport.Size = New System.Drawing.Size(170, 22)
        Me.errorreport.Text = "Report a error"
        '
        'MoreToolStripMenuItem
        '
        Me.MoreToolStripMenuItem.AccessibleDescription = "About this application"
        Me.MoreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.GoToDeveloperSiteToolStripMenuItem, Me.DonateToolStripMenuItem, Me.Version100ToolStripMenuItem})
        Me.MoreToolStripMenuItem.Name = "MoreToolStripMenuItem"
        Me.MoreToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.MoreToolStripMenuItem.Text = "About"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.AccessibleDescription = "Show a message box showing all details of the application"
        Me.AboutToolStripMenuItem.AccessibleName = "About the application"
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'GoToDeveloperSiteToolStripMenuItem
        '
        Me.GoToDeveloperSiteToolStripMenuItem.AccessibleDescription = "Go to the developers website"
        Me.GoToDeveloperSiteToolStripMenuItem.AccessibleName = "Developers Web Site"
        Me.GoToDeveloperSiteToolStripMenuItem.Name = "GoToDeveloperSiteToolStripMenuItem"
        Me.GoToDeveloperSiteToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.GoToDeveloperSiteToolStripMenuItem.Text = "Go to developer site"
        '
        'DonateToolStripMenuItem
        '
        Me.DonateToolStripMenuItem.AccessibleDescription = "Love the application? Please donate to help us further develope this, and other a" & _
            "pplications and websites"
        Me.DonateToolStripMenuItem.AccessibleName = "Donate"
        Me.DonateToolStripMenuItem.Name = "DonateToolStripMenuItem"
        Me.DonateToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.DonateToolStripMenuItem.Text = "Donate"
        '
        'Version100ToolStripMenuItem
        '
        Me.Version100ToolStripMenuItem.AccessibleDescription = "Version Number is 1.0.0.2"
        Me.Version100ToolStripMenuItem.AccessibleName = "Version Number"
        Me.Version100ToolStripMenuItem.Enabled = False
        Me.Version100ToolStripMenuItem.Name = "Version100ToolStripMenuItem"
        Me.Version100ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.Version100ToolStripMenuItem.Text = "Version 1.1.1.0"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Label2
        '
        Me.Label2.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 129)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "About this program"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 154)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(407, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "If you find any bugs with this progam please go to the developer site and let us " & _
            "know."
        '
        'force
        '
        Me.force.AccessibleDescription = "Shows if NUM and CAPs lock are switched on or not"
        Me.force.AccessibleName = "Show current state of CAPs and NUM lock"
        Me.force.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.force.Location = New System.Drawing.Point(12, 357)
        Me.force.Name = "force"
        Me.force.Size = New System.Drawing.Size(476, 45)
        Me.force.TabIndex = 5
        Me.force.Text = "Show current state of Caps Lock and Num Lock"
        Me.force.UseVisualStyleBackColor = True
        '
        'Ad
        '
        Me.Ad.AccessibleDescription = "This area displays an advert/"
        Me.Ad.AccessibleName = "Advert"
        Me.Ad.Location = New System.Drawing.Point(0, 415)
        Me.Ad.Margin = New System.Windows.Forms.Padding(0)
        Me.Ad.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Ad.Name = "Ad"
        Me.Ad.Size = New System.Drawing.Size(573, 118)
        Me.Ad.TabIndex = 7
        Me.Ad.Url = New System.Uri("http://developer.example/software/CaPNotifier/Ad/index.php?version=1.0.0", System.UriKind.Absolute)
        '
        'chkNum
        '
        Me.chkNum.AutoSize = True
        Me.chkNum.BackColor = System.Drawing.SystemColors.Control
        Me.chkNum.Location = New System.Drawing.Point(14, 242)
        Me.chkNum.Name = "chkNum"
        Me.chkNum.Size = New System.Drawing.Size(78, 17)
        Me.chkNum.TabIndex = 8
        Me.chkNum.Text = "NUM Lock"
        Me.chkNum.UseVisualStyleBackColor = False
        '
        'chkCaps
        '
        Me.chkCaps.AutoSize = True
        Me.chkCaps.Location = New System.Drawing.Point(14, 265)
        Me.chkCaps.Name = "chkCaps"
        Me.chkCaps.Size = New System.Drawing.Size(79, 17)
        Me.chkCaps.TabIndex = 9
        Me.chkCaps.Text = "CAPs Lock"
        Me.chkCaps.UseVisualStyleBackColor = True
        '
        'chkScroll
        '
        Me.chkScroll.AutoSize = True
        Me.chkScroll.Location = New System.Drawing.Point(14, 288)
        Me.chkScroll.Name = "chkScroll"
        Me.chkScroll.Size = New System.Drawing.Size(79, 17)
        Me.chkScroll.TabIndex = 10
        Me.chkScroll.Text = "Scroll Lock"
        Me.chkScroll.UseVisualStyleBackColor = True
        '
        'lblLock
        '
        Me.lblLock.AutoSize = True
        Me.lblLock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLock.Location = New System.Drawing.Point(9, 223)
        Me.lblLock.Name = "lblLock"
        Me.lblLock.Size = New System.Drawing.Size(180, 13)
        Me.lblLock.TabIndex = 13
        Me.lblLock.Text = "Show alert when turned on/off"
        '
        'lblPress
        '
        Me.lblPress.AutoSize = True
        Me.lblPress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPress.Location = New System.Drawing.Point(206, 223)
        Me.lblPress.Name = "lblPress"
        Me.lblPress.Size = New System.Drawing.Size(134, 13)
        Me.lblPress.TabIndex = 14
        Me.lblPress.Text = "Show alert on press of"
        '
        'save
        '
        Me.save.Location = New System.Drawing.Point(12, 322)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(235, 29)
        Me.save.TabIndex = 15
        Me.save.Text = "Save settings"
        Me.save.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(289, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "If you are experiencing problems please ""Calibrate Program"""
        '
        'lblOther
        '
        Me.lblOther.AutoSize = True
        Me.lblOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOther.Location = New System.Drawing.Point(356, 223)
        Me.lblOther.Name = "lblOther"
        Me.lblOther.Size = New System.Drawing.Size(86, 13)
        Me.lblOther.TabIndex = 17
        Me.lblOther.Text = "Other settings"
        '
        'chkStartup
        '
        Me.chkStartup.AutoSize = True
        Me.chkStartup.Location = New System.Drawing.Point(359, 242)
        Me.chkStartup.Name = "chkStartup"
        Me.chkStartup.Size = New System.Drawing.Size(98, 17)
        Me.chkStartup.TabIndex = 18
        Me.chkStartup.Text = "Start on startup"
        Me.chkStartup.UseVisualStyleBackColor = True
        '
        'lblSettings
        '
        Me.lblSettings.AutoSize = True
        Me.lblSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSettings.Location = New System.Drawing.Point(9, 198)
        Me.lblSettings.Name = "lblSettings"
        Me.lblSettings.Size = New System.Drawing.Size(64, 16)
        Me.lblSettings.TabIndex = 19
        Me.lblSettings.Text = "Settings"
        '
        'chkShift
        '
        Me.chkShift.AutoSize = True
        Me.chkShift.Location = New System.Drawing.Point(209, 242)
        Me.chkShift.Name = "chkShift"
        Me.chkShift.Size = New System.Drawing.Size(67, 17)
        Me.chkShift.TabIndex = 11
        Me.chkShift.Text = "Shift key"
        Me.chkShift.UseVisualStyleBackColor = True
        '
        'chkControl
        '
        Me.chkControl.AutoSize = True
        Me.chkControl.Location = New System.Drawing.Point(209, 265)
        Me.chkControl.Name = "chkControl"
        Me.chkControl.Size = New System.Drawing.Size(79, 17)
        Me.chkControl.TabIndex = 12
        Me.chkControl.Text = "Control key"
        Me.chkControl.UseVisualStyleBackColor = True
        '
        'chkAlt
        '
        Me.chkAlt.AutoSize = True
        Me.chkAlt.Location = New System.Drawing.Point(209, 288)
        Me.chkAlt.Name = "chkAlt"
        Me.chkAlt.Size = New System.Drawing.Size(58, 17)
        Me.chkAlt.TabIndex = 20
        Me.chkAlt.Text = "Alt key"
        Me.chkAlt.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = "This is the logo for CaPNotifier. It is pink fading to purple with the applicati" & _
            "on name on the left hand side and a reflection under it."
        Me.PictureBox1.AccessibleName = "Logo."
        Me.PictureBox1.Image = My.Resources.CapNotifierV11
        Me.PictureBox1.Location = New System.Drawing.Point(0, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(506, 90)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'CaPNotifier
        '
        Me.AccessibleDescription = "CaPNotifier is a program which makes a ballon notice pop up from the task bar ev" & _
            "erytime the state of Caps Lock or Number lock changes"
        Me.AccessibleName = "CaPNotifier"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 512)
        Me.Controls.Add(Me.chkAlt)
        Me.Controls.Add(Me.lblSettings)
        Me.Controls.Add(Me.chkStartup)
        Me.Controls.Add(Me.lblOther)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.lblPress)
        Me.Controls.Add(Me.lblLock)
        Me.Controls.Add(Me.chkControl)
        Me.Controls.Add(Me.chkShift)
        Me.Controls.Add(Me.chkScroll)
        Me.Controls.Add(Me.chkCaps)
        Me.Controls.Add(Me.chkNum)
        Me.Controls.Add(Me.Ad)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.force)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.calibrate)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "CaPNotifier"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "CaPNotifier"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents calibrate As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoToDeveloperSiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Version100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents force As System.Windows.Forms.Button
    Public WithEvents trayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents DonateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ad As System.Windows.Forms.WebBrowser
    Friend WithEvents chkNum As System.Windows.Forms.CheckBox
    Friend WithEvents chkCaps As System.Windows.Forms.CheckBox
    Friend WithEvents chkScroll As System.Windows.Forms.CheckBox
    Friend WithEvents lblLock As System.Windows.Forms.Label
    Friend WithEvents lblPress As System.Windows.Forms.Label
    Friend WithEvents save As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblOther As System.Windows.Forms.Label
    Friend WithEvents chkStartup As System.Windows.Forms.CheckBox
    Friend WithEvents lblSettings As System.Windows.Forms.Label
    Friend WithEvents chkShift As System.Windows.Forms.CheckBox
    Friend WithEvents chkControl As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlt As System.Windows.Forms.CheckBox
    Friend WithEvents TermsOfUseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents errorreport As System.Windows.Forms.ToolStripMenuItem

End Class
