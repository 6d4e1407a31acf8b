<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyLook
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMyLook))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkNoChangeKeyboardNavigationIndicators = New System.Windows.Forms.CheckBox()
        Me.chkHideDesktopIconUser = New System.Windows.Forms.CheckBox()
        Me.chkHideDesktopIconComputer = New System.Windows.Forms.CheckBox()
        Me.chkHidingScrollbars = New System.Windows.Forms.CheckBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdDefault = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdLoad = New System.Windows.Forms.ToolStripButton()
        Me.cmdSave = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkShowStatusBar = New System.Windows.Forms.CheckBox()
        Me.chkShowEncryptCompressedColor = New System.Windows.Forms.CheckBox()
        Me.chkNavPaneShowAllFolders = New System.Windows.Forms.CheckBox()
        Me.chkNavPaneExpandToCurrentFolder = New System.Windows.Forms.CheckBox()
        Me.chkLaunchTo = New System.Windows.Forms.CheckBox()
        Me.chkHideFileExt = New System.Windows.Forms.CheckBox()
        Me.chkAlwaysShowMenus = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkBrowserRecommended = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkChromeDisableSync = New System.Windows.Forms.CheckBox()
        Me.chkChromeShowHomeButton = New System.Windows.Forms.CheckBox()
        Me.chkChromeEnableBookmarkBar = New System.Windows.Forms.CheckBox()
        Me.chkChromeRunInBackground = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkEdgeRedirectFromIE = New System.Windows.Forms.CheckBox()
        Me.chkEdgeDisableSync = New System.Windows.Forms.CheckBox()
        Me.chkEdgeShowHomeButton = New System.Windows.Forms.CheckBox()
        Me.chkEdgeEnableBookmarkBar = New System.Windows.Forms.CheckBox()
        Me.chkEdgeRunInBackground = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkFixit_AutoUpdate = New System.Windows.Forms.CheckBox()
        Me.chkFixit_Turn_On_Registration = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkNoChangeKeyboardNavigationIndicators)
        Me.GroupBox1.Controls.Add(Me.chkHideDesktopIconUser)
        Me.GroupBox1.Controls.Add(Me.chkHideDesktopIconComputer)
        Me.GroupBox1.Controls.Add(Me.chkHidingScrollbars)
        Me.GroupBox1.Location = New System.Drawing.Point(205, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(187, 124)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Windows Display"
        '
        'chkNoChangeKeyboardNavigationIndicators
        '
        Me.chkNoChangeKeyboardNavigationIndicators.AutoSize = True
        Me.chkNoChangeKeyboardNavigationIndicators.Location = New System.Drawing.Point(13, 96)
        Me.chkNoChangeKeyboardNavigationIndicators.Name = "chkNoChangeKeyboardNavigationIndicators"
        Me.chkNoChangeKeyboardNavigationIndicators.Size = New System.Drawing.Size(164, 17)
        Me.chkNoChangeKeyboardNavigationIndicators.TabIndex = 3
        Me.chkNoChangeKeyboardNavigationIndicators.Text = "Show Underlines in Windows"
        Me.chkNoChangeKeyboardNavigationIndicators.UseVisualStyleBackColor = True
        '
        'chkHideDesktopIconUser
        '
        Me.chkHideDesktopIconUser.AutoSize = True
        Me.chkHideDesktopIconUser.Location = New System.Drawing.Point(13, 73)
        Me.chkHideDesktopIconUser.Name = "chkHideDesktopIconUser"
        Me.chkHideDesktopIconUser.Size = New System.Drawing.Size(140, 17)
        Me.chkHideDesktopIconUser.TabIndex = 2
        Me.chkHideDesktopIconUser.Text = "Hide Desktop Icon User"
        Me.chkHideDesktopIconUser.UseVisualStyleBackColor = True
        '
        'chkHideDesktopIconComputer
        '
        Me.chkHideDesktopIconComputer.AutoSize = True
        Me.chkHideDesktopIconComputer.Location = New System.Drawing.Point(13, 50)
        Me.chkHideDesktopIconComputer.Name = "chkHideDesktopIconComputer"
        Me.chkHideDesktopIconComputer.Size = New System.Drawing.Size(163, 17)
        Me.chkHideDesktopIconComputer.TabIndex = 1
        Me.chkHideDesktopIconComputer.Text = "Hide Desktop Icon Computer"
        Me.chkHideDesktopIconComputer.UseVisualStyleBackColor = True
        '
        'chkHidingScrollbars
        '
        Me.chkHidingScrollbars.AutoSize = True
        Me.chkHidingScrollbars.Location = New System.Drawing.Point(13, 27)
        Me.chkHidingScrollbars.Name = "chkHidingScrollbars"
        Me.chkHidingScrollbars.Size = New System.Drawing.Size(105, 17)
        Me.chkHidingScrollbars.TabIndex = 0
        Me.chkHidingScrollbars.Text = "Hiding Scrollbars"
        Me.chkHidingScrollbars.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 236)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(762, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel1.Text = "Status:"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(29, 17)
        Me.lblStatus.Text = "N/A"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdDefault, Me.ToolStripSeparator1, Me.cmdLoad, Me.cmdSave})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(762, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdDefault
        '
        Me.cmdDefault.Image = CType(resources.GetObject("cmdDefault.Image"), System.Drawing.Image)
        Me.cmdDefault.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDefault.Name = "cmdDefault"
        Me.cmdDefault.Size = New System.Drawing.Size(65, 22)
        Me.cmdDefault.Text = "&Default"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'cmdLoad
        '
        Me.cmdLoad.Image = CType(resources.GetObject("cmdLoad.Image"), System.Drawing.Image)
        Me.cmdLoad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.Size = New System.Drawing.Size(136, 22)
        Me.cmdLoad.Text = "&Read From Windows"
        '
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(121, 22)
        Me.cmdSave.Text = "&Write to Windows"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkShowStatusBar)
        Me.GroupBox2.Controls.Add(Me.chkShowEncryptCompressedColor)
        Me.GroupBox2.Controls.Add(Me.chkNavPaneShowAllFolders)
        Me.GroupBox2.Controls.Add(Me.chkNavPaneExpandToCurrentFolder)
        Me.GroupBox2.Controls.Add(Me.chkLaunchTo)
        Me.GroupBox2.Controls.Add(Me.chkHideFileExt)
        Me.GroupBox2.Controls.Add(Me.chkAlwaysShowMenus)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(187, 197)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Windows Explorer"
        '
        'chkShowStatusBar
        '
        Me.chkShowStatusBar.AutoSize = True
        Me.chkShowStatusBar.Location = New System.Drawing.Point(15, 165)
        Me.chkShowStatusBar.Name = "chkShowStatusBar"
        Me.chkShowStatusBar.Size = New System.Drawing.Size(105, 17)
        Me.chkShowStatusBar.TabIndex = 6
        Me.chkShowStatusBar.Text = "Show Status Bar"
        Me.chkShowStatusBar.UseVisualStyleBackColor = True
        '
        'chkShowEncryptCompressedColor
        '
        Me.chkShowEncryptCompressedColor.AutoSize = True
        Me.chkShowEncryptCompressedColor.Location = New System.Drawing.Point(16, 142)
        Me.chkShowEncryptCompressedColor.Name = "chkShowEncryptCompressedColor"
        Me.chkShowEncryptCompressedColor.Size = New System.Drawing.Size(146, 17)
        Me.chkShowEncryptCompressedColor.TabIndex = 5
        Me.chkShowEncryptCompressedColor.Text = "Show Encr./Compr. Color"
        Me.ToolTip1.SetToolTip(Me.chkShowEncryptCompressedColor, "Show Encrypt or Compressed Files in Color")
        Me.chkShowEncryptCompressedColor.UseVisualStyleBackColor = True
        '
        'chkNavPaneShowAllFolders
        '
        Me.chkNavPaneShowAllFolders.AutoSize = True
        Me.chkNavPaneShowAllFolders.Location = New System.Drawing.Point(16, 119)
        Me.chkNavPaneShowAllFolders.Name = "chkNavPaneShowAllFolders"
        Me.chkNavPaneShowAllFolders.Size = New System.Drawing.Size(104, 17)
        Me.chkNavPaneShowAllFolders.TabIndex = 4
        Me.chkNavPaneShowAllFolders.Text = "Show All Folders"
        Me.chkNavPaneShowAllFolders.UseVisualStyleBackColor = True
        '
        'chkNavPaneExpandToCurrentFolder
        '
        Me.chkNavPaneExpandToCurrentFolder.AutoSize = True
        Me.chkNavPaneExpandToCurrentFolder.Location = New System.Drawing.Point(16, 96)
        Me.chkNavPaneExpandToCurrentFolder.Name = "chkNavPaneExpandToCurrentFolder"
        Me.chkNavPaneExpandToCurrentFolder.Size = New System.Drawing.Size(147, 17)
        Me.chkNavPaneExpandToCurrentFolder.TabIndex = 3
        Me.chkNavPaneExpandToCurrentFolder.Text = "Expand To Current Folder"
        Me.chkNavPaneExpandToCurrentFolder.UseVisualStyleBackColor = True
        '
        'chkLaunchTo
        '
        Me.chkLaunchTo.AutoSize = True
        Me.chkLaunchTo.Location = New System.Drawing.Point(16, 73)
        Me.chkLaunchTo.Name = "chkLaunchTo"
        Me.chkLaunchTo.Size = New System.Drawing.Size(140, 17)
        Me.chkLaunchTo.TabIndex = 2
        Me.chkLaunchTo.Text = "Open On This Computer"
        Me.chkLaunchTo.UseVisualStyleBackColor = True
        '
        'chkHideFileExt
        '
        Me.chkHideFileExt.AutoSize = True
        Me.chkHideFileExt.Location = New System.Drawing.Point(16, 50)
        Me.chkHideFileExt.Name = "chkHideFileExt"
        Me.chkHideFileExt.Size = New System.Drawing.Size(121, 17)
        Me.chkHideFileExt.TabIndex = 1
        Me.chkHideFileExt.Text = "Hide File Extensions"
        Me.chkHideFileExt.UseVisualStyleBackColor = True
        '
        'chkAlwaysShowMenus
        '
        Me.chkAlwaysShowMenus.AutoSize = True
        Me.chkAlwaysShowMenus.Location = New System.Drawing.Point(16, 27)
        Me.chkAlwaysShowMenus.Name = "chkAlwaysShowMenus"
        Me.chkAlwaysShowMenus.Size = New System.Drawing.Size(124, 17)
        Me.chkAlwaysShowMenus.TabIndex = 0
        Me.chkAlwaysShowMenus.Text = "Always Show Menus"
        Me.chkAlwaysShowMenus.UseVisualStyleBackColor = True
        '
        'chkBrowserRecommended
        '
        Me.chkBrowserRecommended.AutoSize = True
        Me.chkBrowserRecommended.Checked = True
        Me.chkBrowserRecommended.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBrowserRecommended.Location = New System.Drawing.Point(191, 69)
        Me.chkBrowserRecommended.Name = "chkBrowserRecommended"
        Me.chkBrowserRecommended.Size = New System.Drawing.Size(142, 17)
        Me.chkBrowserRecommended.TabIndex = 5
        Me.chkBrowserRecommended.Text = "Write To Recommended"
        Me.ToolTip1.SetToolTip(Me.chkBrowserRecommended, "Either write to Recommended " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "where the user can change it after" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wit" &
        "e directly to the setting " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "where the domain user cannot change.")
        Me.chkBrowserRecommended.UseVisualStyleBackColor = True
        Me.chkBrowserRecommended.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkChromeDisableSync)
        Me.GroupBox3.Controls.Add(Me.chkChromeShowHomeButton)
        Me.GroupBox3.Controls.Add(Me.chkChromeEnableBookmarkBar)
        Me.GroupBox3.Controls.Add(Me.chkChromeRunInBackground)
        Me.GroupBox3.Location = New System.Drawing.Point(398, 30)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(355, 68)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Google Chrome Settings"
        '
        'chkChromeDisableSync
        '
        Me.chkChromeDisableSync.AutoSize = True
        Me.chkChromeDisableSync.Location = New System.Drawing.Point(187, 43)
        Me.chkChromeDisableSync.Name = "chkChromeDisableSync"
        Me.chkChromeDisableSync.Size = New System.Drawing.Size(143, 17)
        Me.chkChromeDisableSync.TabIndex = 3
        Me.chkChromeDisableSync.Text = "Disable Sync (Don't Ask)"
        Me.chkChromeDisableSync.UseVisualStyleBackColor = True
        '
        'chkChromeShowHomeButton
        '
        Me.chkChromeShowHomeButton.AutoSize = True
        Me.chkChromeShowHomeButton.Location = New System.Drawing.Point(187, 20)
        Me.chkChromeShowHomeButton.Name = "chkChromeShowHomeButton"
        Me.chkChromeShowHomeButton.Size = New System.Drawing.Size(118, 17)
        Me.chkChromeShowHomeButton.TabIndex = 1
        Me.chkChromeShowHomeButton.Text = "Show Home Button"
        Me.chkChromeShowHomeButton.UseVisualStyleBackColor = True
        '
        'chkChromeEnableBookmarkBar
        '
        Me.chkChromeEnableBookmarkBar.AutoSize = True
        Me.chkChromeEnableBookmarkBar.Location = New System.Drawing.Point(17, 43)
        Me.chkChromeEnableBookmarkBar.Name = "chkChromeEnableBookmarkBar"
        Me.chkChromeEnableBookmarkBar.Size = New System.Drawing.Size(129, 17)
        Me.chkChromeEnableBookmarkBar.TabIndex = 2
        Me.chkChromeEnableBookmarkBar.Text = "Enable Bookmark Bar"
        Me.chkChromeEnableBookmarkBar.UseVisualStyleBackColor = True
        '
        'chkChromeRunInBackground
        '
        Me.chkChromeRunInBackground.AutoSize = True
        Me.chkChromeRunInBackground.Location = New System.Drawing.Point(17, 20)
        Me.chkChromeRunInBackground.Name = "chkChromeRunInBackground"
        Me.chkChromeRunInBackground.Size = New System.Drawing.Size(119, 17)
        Me.chkChromeRunInBackground.TabIndex = 0
        Me.chkChromeRunInBackground.Text = "Run In Background"
        Me.chkChromeRunInBackground.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkBrowserRecommended)
        Me.GroupBox4.Controls.Add(Me.chkEdgeRedirectFromIE)
        Me.GroupBox4.Controls.Add(Me.chkEdgeDisableSync)
        Me.GroupBox4.Controls.Add(Me.chkEdgeShowHomeButton)
        Me.GroupBox4.Controls.Add(Me.chkEdgeEnableBookmarkBar)
        Me.GroupBox4.Controls.Add(Me.chkEdgeRunInBackground)
        Me.GroupBox4.Location = New System.Drawing.Point(398, 104)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(355, 123)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Microsoft Edge Settings"
        '
        'chkEdgeRedirectFromIE
        '
        Me.chkEdgeRedirectFromIE.AutoSize = True
        Me.chkEdgeRedirectFromIE.Location = New System.Drawing.Point(21, 69)
        Me.chkEdgeRedirectFromIE.Name = "chkEdgeRedirectFromIE"
        Me.chkEdgeRedirectFromIE.Size = New System.Drawing.Size(105, 17)
        Me.chkEdgeRedirectFromIE.TabIndex = 4
        Me.chkEdgeRedirectFromIE.Text = "Redirect From IE"
        Me.chkEdgeRedirectFromIE.UseVisualStyleBackColor = True
        '
        'chkEdgeDisableSync
        '
        Me.chkEdgeDisableSync.AutoSize = True
        Me.chkEdgeDisableSync.Location = New System.Drawing.Point(191, 44)
        Me.chkEdgeDisableSync.Name = "chkEdgeDisableSync"
        Me.chkEdgeDisableSync.Size = New System.Drawing.Size(143, 17)
        Me.chkEdgeDisableSync.TabIndex = 3
        Me.chkEdgeDisableSync.Text = "Disable Sync (Don't Ask)"
        Me.chkEdgeDisableSync.UseVisualStyleBackColor = True
        '
        'chkEdgeShowHomeButton
        '
        Me.chkEdgeShowHomeButton.AutoSize = True
        Me.chkEdgeShowHomeButton.Location = New System.Drawing.Point(191, 21)
        Me.chkEdgeShowHomeButton.Name = "chkEdgeShowHomeButton"
        Me.chkEdgeShowHomeButton.Size = New System.Drawing.Size(118, 17)
        Me.chkEdgeShowHomeButton.TabIndex = 1
        Me.chkEdgeShowHomeButton.Text = "Show Home Button"
        Me.chkEdgeShowHomeButton.UseVisualStyleBackColor = True
        '
        'chkEdgeEnableBookmarkBar
        '
        Me.chkEdgeEnableBookmarkBar.AutoSize = True
        Me.chkEdgeEnableBookmarkBar.Location = New System.Drawing.Point(21, 46)
        Me.chkEdgeEnableBookmarkBar.Name = "chkEdgeEnableBookmarkBar"
        Me.chkEdgeEnableBookmarkBar.Size = New System.Drawing.Size(129, 17)
        Me.chkEdgeEnableBookmarkBar.TabIndex = 2
        Me.chkEdgeEnableBookmarkBar.Text = "Enable Bookmark Bar"
        Me.chkEdgeEnableBookmarkBar.UseVisualStyleBackColor = True
        '
        'chkEdgeRunInBackground
        '
        Me.chkEdgeRunInBackground.AutoSize = True
        Me.chkEdgeRunInBackground.Location = New System.Drawing.Point(21, 22)
        Me.chkEdgeRunInBackground.Name = "chkEdgeRunInBackground"
        Me.chkEdgeRunInBackground.Size = New System.Drawing.Size(119, 17)
        Me.chkEdgeRunInBackground.TabIndex = 0
        Me.chkEdgeRunInBackground.Text = "Run In Background"
        Me.chkEdgeRunInBackground.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkFixit_AutoUpdate)
        Me.GroupBox5.Controls.Add(Me.chkFixit_Turn_On_Registration)
        Me.GroupBox5.Location = New System.Drawing.Point(205, 160)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(187, 67)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Foxit Reader 9"
        '
        'chkFixit_AutoUpdate
        '
        Me.chkFixit_AutoUpdate.AutoSize = True
        Me.chkFixit_AutoUpdate.Location = New System.Drawing.Point(13, 42)
        Me.chkFixit_AutoUpdate.Name = "chkFixit_AutoUpdate"
        Me.chkFixit_AutoUpdate.Size = New System.Drawing.Size(86, 17)
        Me.chkFixit_AutoUpdate.TabIndex = 3
        Me.chkFixit_AutoUpdate.Text = "Auto Update"
        Me.chkFixit_AutoUpdate.UseVisualStyleBackColor = True
        '
        'chkFixit_Turn_On_Registration
        '
        Me.chkFixit_Turn_On_Registration.AutoSize = True
        Me.chkFixit_Turn_On_Registration.Location = New System.Drawing.Point(13, 19)
        Me.chkFixit_Turn_On_Registration.Name = "chkFixit_Turn_On_Registration"
        Me.chkFixit_Turn_On_Registration.Size = New System.Drawing.Size(124, 17)
        Me.chkFixit_Turn_On_Registration.TabIndex = 2
        Me.chkFixit_Turn_On_Registration.Text = "Turn On Registration"
        Me.chkFixit_Turn_On_Registration.UseVisualStyleBackColor = True
        '
        'frmMyLook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 258)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMyLook"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "My Look"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkHidingScrollbars As System.Windows.Forms.CheckBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdLoad As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowEncryptCompressedColor As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkNavPaneShowAllFolders As System.Windows.Forms.CheckBox
    Friend WithEvents chkNavPaneExpandToCurrentFolder As System.Windows.Forms.CheckBox
    Friend WithEvents chkLaunchTo As System.Windows.Forms.CheckBox
    Friend WithEvents chkHideFileExt As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlwaysShowMenus As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowStatusBar As System.Windows.Forms.CheckBox
    Friend WithEvents chkHideDesktopIconUser As System.Windows.Forms.CheckBox
    Friend WithEvents chkHideDesktopIconComputer As System.Windows.Forms.CheckBox
    Friend WithEvents cmdDefault As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chkNoChangeKeyboardNavigationIndicators As System.Windows.Forms.CheckBox

    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkChromeDisableSync As System.Windows.Forms.CheckBox
    Friend WithEvents chkChromeShowHomeButton As System.Windows.Forms.CheckBox
    Friend WithEvents chkChromeEnableBookmarkBar As System.Windows.Forms.CheckBox
    Friend WithEvents chkChromeRunInBackground As System.Windows.Forms.CheckBox
    Friend WithEvents chkEdgeRedirectFromIE As System.Windows.Forms.CheckBox
    Friend WithEvents chkEdgeDisableSync As System.Windows.Forms.CheckBox
    Friend WithEvents chkEdgeShowHomeButton As System.Windows.Forms.CheckBox
    Friend WithEvents chkEdgeEnableBookmarkBar As System.Windows.Forms.CheckBox
    Friend WithEvents chkEdgeRunInBackground As System.Windows.Forms.CheckBox
    Friend WithEvents chkBrowserRecommended As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkFixit_AutoUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents chkFixit_Turn_On_Registration As System.Windows.Forms.CheckBox
End Class
