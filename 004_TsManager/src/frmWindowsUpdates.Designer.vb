<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWindowsUpdates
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWindowsUpdates))
        Me.ServiceController1 = New System.ServiceProcess.ServiceController()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblServiceStatus = New System.Windows.Forms.Label()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.cmdStop = New System.Windows.Forms.Button()
        Me.cmdDisable = New System.Windows.Forms.Button()
        Me.cmdEnable = New System.Windows.Forms.Button()
        Me.lblStartMode = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdOpenWindowsUpdate = New System.Windows.Forms.Button()
        Me.cmdDownloadAndInstallUpdates = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdRestartNow = New System.Windows.Forms.Button()
        Me.lblRestartRequired = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblCounting = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.lblTimeDiff = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtPowerShellUpdateResults = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.cmdWinUpdateViaPowerShell = New System.Windows.Forms.Button()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.lblCurrentProcessID = New System.Windows.Forms.Label()
        Me.lblHidingOrNot = New System.Windows.Forms.Label()
        Me.GroupBoxPsUpdateOptions = New System.Windows.Forms.GroupBox()
        Me.chkPsAutoReboot = New System.Windows.Forms.CheckBox()
        Me.chkPsUpdateShowWindow = New System.Windows.Forms.CheckBox()
        Me.chkExecutionPolicy = New System.Windows.Forms.CheckBox()
        Me.chkWindowsUpdate = New System.Windows.Forms.CheckBox()
        Me.chkNuGet = New System.Windows.Forms.CheckBox()
        Me.chkPSWindowsUpdate = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBoxPsUpdateOptions.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ServiceController1
        '
        Me.ServiceController1.ServiceName = "wuauserv"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(86, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Status"
        '
        'lblServiceStatus
        '
        Me.lblServiceStatus.AutoSize = True
        Me.lblServiceStatus.Location = New System.Drawing.Point(129, 24)
        Me.lblServiceStatus.Name = "lblServiceStatus"
        Me.lblServiceStatus.Size = New System.Drawing.Size(67, 13)
        Me.lblServiceStatus.TabIndex = 3
        Me.lblServiceStatus.Text = "Not Running"
        '
        'cmdStart
        '
        Me.cmdStart.Enabled = False
        Me.cmdStart.Location = New System.Drawing.Point(51, 75)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(75, 23)
        Me.cmdStart.TabIndex = 4
        Me.cmdStart.Text = "Start"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'cmdStop
        '
        Me.cmdStop.Enabled = False
        Me.cmdStop.Location = New System.Drawing.Point(132, 75)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(75, 23)
        Me.cmdStop.TabIndex = 5
        Me.cmdStop.Text = "Stop"
        Me.cmdStop.UseVisualStyleBackColor = True
        '
        'cmdDisable
        '
        Me.cmdDisable.Enabled = False
        Me.cmdDisable.Location = New System.Drawing.Point(132, 104)
        Me.cmdDisable.Name = "cmdDisable"
        Me.cmdDisable.Size = New System.Drawing.Size(120, 23)
        Me.cmdDisable.TabIndex = 7
        Me.cmdDisable.Text = "Disable Service"
        Me.cmdDisable.UseVisualStyleBackColor = True
        '
        'cmdEnable
        '
        Me.cmdEnable.Enabled = False
        Me.cmdEnable.Location = New System.Drawing.Point(6, 104)
        Me.cmdEnable.Name = "cmdEnable"
        Me.cmdEnable.Size = New System.Drawing.Size(120, 23)
        Me.cmdEnable.TabIndex = 6
        Me.cmdEnable.Text = "Enable Service"
        Me.cmdEnable.UseVisualStyleBackColor = True
        '
        'lblStartMode
        '
        Me.lblStartMode.AutoSize = True
        Me.lblStartMode.Location = New System.Drawing.Point(129, 48)
        Me.lblStartMode.Name = "lblStartMode"
        Me.lblStartMode.Size = New System.Drawing.Size(27, 13)
        Me.lblStartMode.TabIndex = 9
        Me.lblStartMode.Text = "N/A"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(61, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Start Mode:"
        '
        'cmdOpenWindowsUpdate
        '
        Me.cmdOpenWindowsUpdate.Location = New System.Drawing.Point(6, 133)
        Me.cmdOpenWindowsUpdate.Name = "cmdOpenWindowsUpdate"
        Me.cmdOpenWindowsUpdate.Size = New System.Drawing.Size(246, 23)
        Me.cmdOpenWindowsUpdate.TabIndex = 10
        Me.cmdOpenWindowsUpdate.Text = "Open Windows Updates Form"
        Me.cmdOpenWindowsUpdate.UseVisualStyleBackColor = True
        '
        'cmdDownloadAndInstallUpdates
        '
        Me.cmdDownloadAndInstallUpdates.Location = New System.Drawing.Point(6, 30)
        Me.cmdDownloadAndInstallUpdates.Name = "cmdDownloadAndInstallUpdates"
        Me.cmdDownloadAndInstallUpdates.Size = New System.Drawing.Size(246, 23)
        Me.cmdDownloadAndInstallUpdates.TabIndex = 11
        Me.cmdDownloadAndInstallUpdates.Text = "Download And Install Using VB"
        Me.cmdDownloadAndInstallUpdates.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(124, 166)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(10, 13)
        Me.lblStatus.TabIndex = 12
        Me.lblStatus.Text = "."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdRestartNow)
        Me.GroupBox1.Controls.Add(Me.lblRestartRequired)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 279)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(261, 87)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Restart Required"
        '
        'cmdRestartNow
        '
        Me.cmdRestartNow.Location = New System.Drawing.Point(45, 49)
        Me.cmdRestartNow.Name = "cmdRestartNow"
        Me.cmdRestartNow.Size = New System.Drawing.Size(156, 23)
        Me.cmdRestartNow.TabIndex = 1
        Me.cmdRestartNow.Text = "Restart Windows Now"
        Me.cmdRestartNow.UseVisualStyleBackColor = True
        '
        'lblRestartRequired
        '
        Me.lblRestartRequired.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRestartRequired.Location = New System.Drawing.Point(6, 16)
        Me.lblRestartRequired.Name = "lblRestartRequired"
        Me.lblRestartRequired.Size = New System.Drawing.Size(234, 25)
        Me.lblRestartRequired.TabIndex = 0
        Me.lblRestartRequired.Text = "No Restart Required At This Time"
        Me.lblRestartRequired.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.lblCounting)
        Me.GroupBox2.Controls.Add(Me.Label73)
        Me.GroupBox2.Controls.Add(Me.lblTimeDiff)
        Me.GroupBox2.Controls.Add(Me.Label72)
        Me.GroupBox2.Controls.Add(Me.txtPowerShellUpdateResults)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.GroupBox10)
        Me.GroupBox2.Controls.Add(Me.GroupBoxPsUpdateOptions)
        Me.GroupBox2.Location = New System.Drawing.Point(290, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(687, 354)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Update Using PowerShell"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(199, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(10, 23)
        Me.Button1.TabIndex = 39
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lblCounting
        '
        Me.lblCounting.AutoSize = True
        Me.lblCounting.Location = New System.Drawing.Point(235, 326)
        Me.lblCounting.Name = "lblCounting"
        Me.lblCounting.Size = New System.Drawing.Size(27, 13)
        Me.lblCounting.TabIndex = 38
        Me.lblCounting.Text = "N/A"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(177, 326)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(52, 13)
        Me.Label73.TabIndex = 37
        Me.Label73.Text = "Counting:"
        '
        'lblTimeDiff
        '
        Me.lblTimeDiff.AutoSize = True
        Me.lblTimeDiff.Location = New System.Drawing.Point(71, 326)
        Me.lblTimeDiff.Name = "lblTimeDiff"
        Me.lblTimeDiff.Size = New System.Drawing.Size(27, 13)
        Me.lblTimeDiff.TabIndex = 36
        Me.lblTimeDiff.Text = "N/A"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(13, 326)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(52, 13)
        Me.Label72.TabIndex = 35
        Me.Label72.Text = "Time Diff:"
        '
        'txtPowerShellUpdateResults
        '
        Me.txtPowerShellUpdateResults.Location = New System.Drawing.Point(16, 123)
        Me.txtPowerShellUpdateResults.Multiline = True
        Me.txtPowerShellUpdateResults.Name = "txtPowerShellUpdateResults"
        Me.txtPowerShellUpdateResults.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPowerShellUpdateResults.Size = New System.Drawing.Size(650, 200)
        Me.txtPowerShellUpdateResults.TabIndex = 27
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(13, 107)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(103, 13)
        Me.Label56.TabIndex = 28
        Me.Label56.Text = "Last Update Results"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.cmdWinUpdateViaPowerShell)
        Me.GroupBox10.Controls.Add(Me.Label67)
        Me.GroupBox10.Controls.Add(Me.lblCurrentProcessID)
        Me.GroupBox10.Controls.Add(Me.lblHidingOrNot)
        Me.GroupBox10.Location = New System.Drawing.Point(16, 23)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(178, 79)
        Me.GroupBox10.TabIndex = 34
        Me.GroupBox10.TabStop = False
        '
        'cmdWinUpdateViaPowerShell
        '
        Me.cmdWinUpdateViaPowerShell.Location = New System.Drawing.Point(18, 19)
        Me.cmdWinUpdateViaPowerShell.Name = "cmdWinUpdateViaPowerShell"
        Me.cmdWinUpdateViaPowerShell.Size = New System.Drawing.Size(144, 22)
        Me.cmdWinUpdateViaPowerShell.TabIndex = 4
        Me.cmdWinUpdateViaPowerShell.Text = "Run Update Now"
        Me.cmdWinUpdateViaPowerShell.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(15, 49)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(55, 13)
        Me.Label67.TabIndex = 29
        Me.Label67.Text = "Current ID"
        '
        'lblCurrentProcessID
        '
        Me.lblCurrentProcessID.AutoSize = True
        Me.lblCurrentProcessID.Location = New System.Drawing.Point(76, 49)
        Me.lblCurrentProcessID.Name = "lblCurrentProcessID"
        Me.lblCurrentProcessID.Size = New System.Drawing.Size(27, 13)
        Me.lblCurrentProcessID.TabIndex = 30
        Me.lblCurrentProcessID.Text = "N/A"
        '
        'lblHidingOrNot
        '
        Me.lblHidingOrNot.AutoSize = True
        Me.lblHidingOrNot.Location = New System.Drawing.Point(121, 49)
        Me.lblHidingOrNot.Name = "lblHidingOrNot"
        Me.lblHidingOrNot.Size = New System.Drawing.Size(27, 13)
        Me.lblHidingOrNot.TabIndex = 31
        Me.lblHidingOrNot.Text = "N/A"
        '
        'GroupBoxPsUpdateOptions
        '
        Me.GroupBoxPsUpdateOptions.Controls.Add(Me.chkPsAutoReboot)
        Me.GroupBoxPsUpdateOptions.Controls.Add(Me.chkPsUpdateShowWindow)
        Me.GroupBoxPsUpdateOptions.Controls.Add(Me.chkExecutionPolicy)
        Me.GroupBoxPsUpdateOptions.Controls.Add(Me.chkWindowsUpdate)
        Me.GroupBoxPsUpdateOptions.Controls.Add(Me.chkNuGet)
        Me.GroupBoxPsUpdateOptions.Controls.Add(Me.chkPSWindowsUpdate)
        Me.GroupBoxPsUpdateOptions.Location = New System.Drawing.Point(215, 24)
        Me.GroupBoxPsUpdateOptions.Name = "GroupBoxPsUpdateOptions"
        Me.GroupBoxPsUpdateOptions.Size = New System.Drawing.Size(451, 78)
        Me.GroupBoxPsUpdateOptions.TabIndex = 33
        Me.GroupBoxPsUpdateOptions.TabStop = False
        Me.GroupBoxPsUpdateOptions.Text = "Options"
        '
        'chkPsAutoReboot
        '
        Me.chkPsAutoReboot.AutoSize = True
        Me.chkPsAutoReboot.Location = New System.Drawing.Point(29, 23)
        Me.chkPsAutoReboot.Name = "chkPsAutoReboot"
        Me.chkPsAutoReboot.Size = New System.Drawing.Size(86, 17)
        Me.chkPsAutoReboot.TabIndex = 2
        Me.chkPsAutoReboot.Text = "Auto-Reboot"
        Me.chkPsAutoReboot.UseVisualStyleBackColor = True
        '
        'chkPsUpdateShowWindow
        '
        Me.chkPsUpdateShowWindow.AutoSize = True
        Me.chkPsUpdateShowWindow.Checked = True
        Me.chkPsUpdateShowWindow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPsUpdateShowWindow.Location = New System.Drawing.Point(29, 46)
        Me.chkPsUpdateShowWindow.Name = "chkPsUpdateShowWindow"
        Me.chkPsUpdateShowWindow.Size = New System.Drawing.Size(95, 17)
        Me.chkPsUpdateShowWindow.TabIndex = 5
        Me.chkPsUpdateShowWindow.Text = "Show Window"
        Me.chkPsUpdateShowWindow.UseVisualStyleBackColor = True
        '
        'chkExecutionPolicy
        '
        Me.chkExecutionPolicy.AutoSize = True
        Me.chkExecutionPolicy.Location = New System.Drawing.Point(150, 23)
        Me.chkExecutionPolicy.Name = "chkExecutionPolicy"
        Me.chkExecutionPolicy.Size = New System.Drawing.Size(101, 17)
        Me.chkExecutionPolicy.TabIndex = 12
        Me.chkExecutionPolicy.Text = "ExecutionPolicy"
        Me.chkExecutionPolicy.UseVisualStyleBackColor = True
        '
        'chkWindowsUpdate
        '
        Me.chkWindowsUpdate.AutoSize = True
        Me.chkWindowsUpdate.Checked = True
        Me.chkWindowsUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWindowsUpdate.Location = New System.Drawing.Point(291, 46)
        Me.chkWindowsUpdate.Name = "chkWindowsUpdate"
        Me.chkWindowsUpdate.Size = New System.Drawing.Size(105, 17)
        Me.chkWindowsUpdate.TabIndex = 15
        Me.chkWindowsUpdate.Text = "WindowsUpdate"
        Me.chkWindowsUpdate.UseVisualStyleBackColor = True
        '
        'chkNuGet
        '
        Me.chkNuGet.AutoSize = True
        Me.chkNuGet.Location = New System.Drawing.Point(150, 46)
        Me.chkNuGet.Name = "chkNuGet"
        Me.chkNuGet.Size = New System.Drawing.Size(57, 17)
        Me.chkNuGet.TabIndex = 13
        Me.chkNuGet.Text = "NuGet"
        Me.chkNuGet.UseVisualStyleBackColor = True
        '
        'chkPSWindowsUpdate
        '
        Me.chkPSWindowsUpdate.AutoSize = True
        Me.chkPSWindowsUpdate.Location = New System.Drawing.Point(291, 23)
        Me.chkPSWindowsUpdate.Name = "chkPSWindowsUpdate"
        Me.chkPSWindowsUpdate.Size = New System.Drawing.Size(119, 17)
        Me.chkPSWindowsUpdate.TabIndex = 14
        Me.chkPSWindowsUpdate.Text = "PSWindowsUpdate"
        Me.chkPSWindowsUpdate.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmdEnable)
        Me.GroupBox3.Controls.Add(Me.lblStatus)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.lblServiceStatus)
        Me.GroupBox3.Controls.Add(Me.cmdOpenWindowsUpdate)
        Me.GroupBox3.Controls.Add(Me.cmdStart)
        Me.GroupBox3.Controls.Add(Me.lblStartMode)
        Me.GroupBox3.Controls.Add(Me.cmdStop)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.cmdDisable)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(262, 168)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Windows Update"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmdDownloadAndInstallUpdates)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 194)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(261, 71)
        Me.GroupBox4.TabIndex = 16
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Update Using VBScript"
        '
        'frmWindowsUpdates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(989, 379)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWindowsUpdates"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows Update Service"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBoxPsUpdateOptions.ResumeLayout(False)
        Me.GroupBoxPsUpdateOptions.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ServiceController1 As ServiceProcess.ServiceController
    Friend WithEvents Timer1 As Windows.Forms.Timer
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents lblServiceStatus As Windows.Forms.Label
    Friend WithEvents cmdStart As Windows.Forms.Button
    Friend WithEvents cmdStop As Windows.Forms.Button
    Friend WithEvents cmdDisable As Windows.Forms.Button
    Friend WithEvents cmdEnable As Windows.Forms.Button
    Friend WithEvents lblStartMode As Windows.Forms.Label
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents cmdOpenWindowsUpdate As Windows.Forms.Button
    Friend WithEvents cmdDownloadAndInstallUpdates As Windows.Forms.Button
    Friend WithEvents lblStatus As Windows.Forms.Label
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Friend WithEvents cmdRestartNow As Windows.Forms.Button
    Friend WithEvents lblRestartRequired As Windows.Forms.Label
    Friend WithEvents Timer2 As Windows.Forms.Timer
    Friend WithEvents GroupBox2 As Windows.Forms.GroupBox
    Friend WithEvents lblCounting As Windows.Forms.Label
    Friend WithEvents Label73 As Windows.Forms.Label
    Friend WithEvents lblTimeDiff As Windows.Forms.Label
    Friend WithEvents Label72 As Windows.Forms.Label
    Friend WithEvents GroupBox10 As Windows.Forms.GroupBox
    Friend WithEvents cmdWinUpdateViaPowerShell As Windows.Forms.Button
    Friend WithEvents Label67 As Windows.Forms.Label
    Friend WithEvents lblCurrentProcessID As Windows.Forms.Label
    Friend WithEvents lblHidingOrNot As Windows.Forms.Label
    Friend WithEvents GroupBoxPsUpdateOptions As Windows.Forms.GroupBox
    Friend WithEvents chkPsAutoReboot As Windows.Forms.CheckBox
    Friend WithEvents chkPsUpdateShowWindow As Windows.Forms.CheckBox
    Friend WithEvents chkExecutionPolicy As Windows.Forms.CheckBox
    Friend WithEvents chkWindowsUpdate As Windows.Forms.CheckBox
    Friend WithEvents chkNuGet As Windows.Forms.CheckBox
    Friend WithEvents chkPSWindowsUpdate As Windows.Forms.CheckBox
    Friend WithEvents Label56 As Windows.Forms.Label
    Friend WithEvents txtPowerShellUpdateResults As Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As Windows.Forms.GroupBox
    Friend WithEvents Button1 As Windows.Forms.Button
End Class
