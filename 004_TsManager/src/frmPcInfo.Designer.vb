<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPcInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPcInfo))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtComputerName = New System.Windows.Forms.TextBox()
        Me.txtOperatingSystem = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUpTime = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCpuName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtManufacturer = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtComputerModel = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtExternalIP = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtInternalIP = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtFreeMemory = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTotalMemory = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCpuSpeed = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCpuIdentifier = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.lblRefresh = New System.Windows.Forms.ToolStripButton()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmdGetExternalIP = New System.Windows.Forms.Button()
        Me.txtOriginalWindowsKey = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Computer Name"
        '
        'txtComputerName
        '
        Me.txtComputerName.Location = New System.Drawing.Point(108, 54)
        Me.txtComputerName.Name = "txtComputerName"
        Me.txtComputerName.Size = New System.Drawing.Size(278, 20)
        Me.txtComputerName.TabIndex = 2
        Me.txtComputerName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOperatingSystem
        '
        Me.txtOperatingSystem.Location = New System.Drawing.Point(108, 80)
        Me.txtOperatingSystem.Name = "txtOperatingSystem"
        Me.txtOperatingSystem.Size = New System.Drawing.Size(278, 20)
        Me.txtOperatingSystem.TabIndex = 3
        Me.txtOperatingSystem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Operating System"
        '
        'txtUpTime
        '
        Me.txtUpTime.Location = New System.Drawing.Point(108, 106)
        Me.txtUpTime.Name = "txtUpTime"
        Me.txtUpTime.Size = New System.Drawing.Size(278, 20)
        Me.txtUpTime.TabIndex = 4
        Me.txtUpTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Up Time"
        '
        'txtCpuName
        '
        Me.txtCpuName.Location = New System.Drawing.Point(108, 184)
        Me.txtCpuName.Name = "txtCpuName"
        Me.txtCpuName.Size = New System.Drawing.Size(278, 20)
        Me.txtCpuName.TabIndex = 7
        Me.txtCpuName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 187)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "CPU Name"
        '
        'txtManufacturer
        '
        Me.txtManufacturer.Location = New System.Drawing.Point(108, 158)
        Me.txtManufacturer.Name = "txtManufacturer"
        Me.txtManufacturer.Size = New System.Drawing.Size(278, 20)
        Me.txtManufacturer.TabIndex = 6
        Me.txtManufacturer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 161)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Manufacturer"
        '
        'txtComputerModel
        '
        Me.txtComputerModel.Location = New System.Drawing.Point(108, 132)
        Me.txtComputerModel.Name = "txtComputerModel"
        Me.txtComputerModel.Size = New System.Drawing.Size(278, 20)
        Me.txtComputerModel.TabIndex = 5
        Me.txtComputerModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 135)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Computer Model"
        '
        'txtExternalIP
        '
        Me.txtExternalIP.Location = New System.Drawing.Point(108, 340)
        Me.txtExternalIP.Name = "txtExternalIP"
        Me.txtExternalIP.Size = New System.Drawing.Size(227, 20)
        Me.txtExternalIP.TabIndex = 13
        Me.txtExternalIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 343)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "External IP"
        '
        'txtInternalIP
        '
        Me.txtInternalIP.Location = New System.Drawing.Point(108, 314)
        Me.txtInternalIP.Name = "txtInternalIP"
        Me.txtInternalIP.Size = New System.Drawing.Size(278, 20)
        Me.txtInternalIP.TabIndex = 12
        Me.txtInternalIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 317)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Internal IP"
        '
        'txtFreeMemory
        '
        Me.txtFreeMemory.Location = New System.Drawing.Point(108, 288)
        Me.txtFreeMemory.Name = "txtFreeMemory"
        Me.txtFreeMemory.Size = New System.Drawing.Size(278, 20)
        Me.txtFreeMemory.TabIndex = 11
        Me.txtFreeMemory.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 291)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Free Memory"
        '
        'txtTotalMemory
        '
        Me.txtTotalMemory.Location = New System.Drawing.Point(108, 262)
        Me.txtTotalMemory.Name = "txtTotalMemory"
        Me.txtTotalMemory.Size = New System.Drawing.Size(278, 20)
        Me.txtTotalMemory.TabIndex = 10
        Me.txtTotalMemory.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 265)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Total Memory"
        '
        'txtCpuSpeed
        '
        Me.txtCpuSpeed.Location = New System.Drawing.Point(108, 236)
        Me.txtCpuSpeed.Name = "txtCpuSpeed"
        Me.txtCpuSpeed.Size = New System.Drawing.Size(278, 20)
        Me.txtCpuSpeed.TabIndex = 9
        Me.txtCpuSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 239)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "CPU Speed"
        '
        'txtCpuIdentifier
        '
        Me.txtCpuIdentifier.Location = New System.Drawing.Point(108, 210)
        Me.txtCpuIdentifier.Name = "txtCpuIdentifier"
        Me.txtCpuIdentifier.Size = New System.Drawing.Size(278, 20)
        Me.txtCpuIdentifier.TabIndex = 8
        Me.txtCpuIdentifier.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 213)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "CPU Identifier"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 400)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(398, 22)
        Me.StatusStrip1.TabIndex = 24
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
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblRefresh})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(398, 25)
        Me.ToolStrip1.TabIndex = 25
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'lblRefresh
        '
        Me.lblRefresh.Image = Global.TsManager.My.Resources.Resources.REFRESH
        Me.lblRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.lblRefresh.Name = "lblRefresh"
        Me.lblRefresh.Size = New System.Drawing.Size(94, 22)
        Me.lblRefresh.Text = "Refresh Now"
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Location = New System.Drawing.Point(474, 104)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'cmdGetExternalIP
        '
        Me.cmdGetExternalIP.Location = New System.Drawing.Point(341, 340)
        Me.cmdGetExternalIP.Name = "cmdGetExternalIP"
        Me.cmdGetExternalIP.Size = New System.Drawing.Size(45, 20)
        Me.cmdGetExternalIP.TabIndex = 26
        Me.cmdGetExternalIP.Text = "Get"
        Me.cmdGetExternalIP.UseVisualStyleBackColor = True
        '
        'txtOriginalWindowsKey
        '
        Me.txtOriginalWindowsKey.Location = New System.Drawing.Point(108, 366)
        Me.txtOriginalWindowsKey.Name = "txtOriginalWindowsKey"
        Me.txtOriginalWindowsKey.Size = New System.Drawing.Size(278, 20)
        Me.txtOriginalWindowsKey.TabIndex = 28
        Me.txtOriginalWindowsKey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 369)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 13)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Original Win-Key"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(108, 28)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(278, 20)
        Me.txtUserName.TabIndex = 30
        Me.txtUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 31)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "User Name"
        '
        'frmPcInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(398, 422)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtOriginalWindowsKey)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmdGetExternalIP)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.txtExternalIP)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtInternalIP)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtFreeMemory)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtTotalMemory)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtCpuSpeed)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtCpuIdentifier)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtCpuName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtManufacturer)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtComputerModel)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtUpTime)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtOperatingSystem)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtComputerName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPcInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PC Info"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtComputerName As TextBox
    Friend WithEvents txtOperatingSystem As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtUpTime As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtCpuName As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtManufacturer As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtComputerModel As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtExternalIP As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtInternalIP As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtFreeMemory As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtTotalMemory As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtCpuSpeed As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtCpuIdentifier As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents lblRefresh As ToolStripButton
    Friend WithEvents cmdClose As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents cmdGetExternalIP As Button
    Friend WithEvents txtOriginalWindowsKey As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtUserName As TextBox
    Friend WithEvents Label14 As Label
End Class
