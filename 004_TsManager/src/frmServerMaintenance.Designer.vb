<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmServerMaintenance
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmServerMaintenance))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdSearchUi_Check = New System.Windows.Forms.Button()
        Me.cmdSearchUi_Disable = New System.Windows.Forms.Button()
        Me.cmdSearchUi_Enable = New System.Windows.Forms.Button()
        Me.lblSearchUI = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer3Sec = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBoxSfc = New System.Windows.Forms.GroupBox()
        Me.PictureBoxSfcWait = New System.Windows.Forms.PictureBox()
        Me.lblSfcTimer = New System.Windows.Forms.Label()
        Me.txtSfcResult = New System.Windows.Forms.TextBox()
        Me.lblSfcLastRun = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.cmdSfcScanNow = New System.Windows.Forms.Button()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.lblSfcProcessID = New System.Windows.Forms.Label()
        Me.cmdSfcKill = New System.Windows.Forms.Button()
        Me.TimerSfc = New System.Windows.Forms.Timer(Me.components)
        Me.Sfc_Wait = New System.Windows.Forms.PictureBox()
        Me.TimerSfc3Seconds = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBoxSfc.SuspendLayout()
        CType(Me.PictureBoxSfcWait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sfc_Wait, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdSearchUi_Check)
        Me.GroupBox1.Controls.Add(Me.cmdSearchUi_Disable)
        Me.GroupBox1.Controls.Add(Me.cmdSearchUi_Enable)
        Me.GroupBox1.Controls.Add(Me.lblSearchUI)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(518, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(242, 96)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cortana Searchui.exe"
        '
        'cmdSearchUi_Check
        '
        Me.cmdSearchUi_Check.Location = New System.Drawing.Point(15, 54)
        Me.cmdSearchUi_Check.Name = "cmdSearchUi_Check"
        Me.cmdSearchUi_Check.Size = New System.Drawing.Size(66, 23)
        Me.cmdSearchUi_Check.TabIndex = 4
        Me.cmdSearchUi_Check.Text = "Check"
        Me.cmdSearchUi_Check.UseVisualStyleBackColor = True
        '
        'cmdSearchUi_Disable
        '
        Me.cmdSearchUi_Disable.Location = New System.Drawing.Point(159, 54)
        Me.cmdSearchUi_Disable.Name = "cmdSearchUi_Disable"
        Me.cmdSearchUi_Disable.Size = New System.Drawing.Size(66, 23)
        Me.cmdSearchUi_Disable.TabIndex = 3
        Me.cmdSearchUi_Disable.Text = "Disable"
        Me.cmdSearchUi_Disable.UseVisualStyleBackColor = True
        '
        'cmdSearchUi_Enable
        '
        Me.cmdSearchUi_Enable.Location = New System.Drawing.Point(87, 54)
        Me.cmdSearchUi_Enable.Name = "cmdSearchUi_Enable"
        Me.cmdSearchUi_Enable.Size = New System.Drawing.Size(66, 23)
        Me.cmdSearchUi_Enable.TabIndex = 2
        Me.cmdSearchUi_Enable.Text = "Enable"
        Me.cmdSearchUi_Enable.UseVisualStyleBackColor = True
        '
        'lblSearchUI
        '
        Me.lblSearchUI.AutoSize = True
        Me.lblSearchUI.Location = New System.Drawing.Point(121, 27)
        Me.lblSearchUI.Name = "lblSearchUI"
        Me.lblSearchUI.Size = New System.Drawing.Size(22, 13)
        Me.lblSearchUI.TabIndex = 1
        Me.lblSearchUI.Text = "NA"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(43, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "SearchUI.exe"
        '
        'Timer3Sec
        '
        Me.Timer3Sec.Enabled = True
        Me.Timer3Sec.Interval = 3000
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 249)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(771, 22)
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
        Me.lblStatus.Size = New System.Drawing.Size(24, 17)
        Me.lblStatus.Text = "NA"
        '
        'GroupBoxSfc
        '
        Me.GroupBoxSfc.Controls.Add(Me.Sfc_Wait)
        Me.GroupBoxSfc.Controls.Add(Me.PictureBoxSfcWait)
        Me.GroupBoxSfc.Controls.Add(Me.lblSfcTimer)
        Me.GroupBoxSfc.Controls.Add(Me.txtSfcResult)
        Me.GroupBoxSfc.Controls.Add(Me.lblSfcLastRun)
        Me.GroupBoxSfc.Controls.Add(Me.Label102)
        Me.GroupBoxSfc.Controls.Add(Me.Label106)
        Me.GroupBoxSfc.Controls.Add(Me.cmdSfcScanNow)
        Me.GroupBoxSfc.Controls.Add(Me.Label104)
        Me.GroupBoxSfc.Controls.Add(Me.lblSfcProcessID)
        Me.GroupBoxSfc.Controls.Add(Me.cmdSfcKill)
        Me.GroupBoxSfc.Location = New System.Drawing.Point(12, 12)
        Me.GroupBoxSfc.Name = "GroupBoxSfc"
        Me.GroupBoxSfc.Size = New System.Drawing.Size(498, 224)
        Me.GroupBoxSfc.TabIndex = 16
        Me.GroupBoxSfc.TabStop = False
        Me.GroupBoxSfc.Text = "System File Check"
        '
        'PictureBoxSfcWait
        '
        Me.PictureBoxSfcWait.Location = New System.Drawing.Point(291, 76)
        Me.PictureBoxSfcWait.Name = "PictureBoxSfcWait"
        Me.PictureBoxSfcWait.Size = New System.Drawing.Size(75, 64)
        Me.PictureBoxSfcWait.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxSfcWait.TabIndex = 17
        Me.PictureBoxSfcWait.TabStop = False
        Me.PictureBoxSfcWait.Visible = False
        '
        'lblSfcTimer
        '
        Me.lblSfcTimer.AutoSize = True
        Me.lblSfcTimer.Location = New System.Drawing.Point(138, 25)
        Me.lblSfcTimer.Name = "lblSfcTimer"
        Me.lblSfcTimer.Size = New System.Drawing.Size(67, 13)
        Me.lblSfcTimer.TabIndex = 15
        Me.lblSfcTimer.Text = "Not Running"
        '
        'txtSfcResult
        '
        Me.txtSfcResult.Location = New System.Drawing.Point(17, 41)
        Me.txtSfcResult.Multiline = True
        Me.txtSfcResult.Name = "txtSfcResult"
        Me.txtSfcResult.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSfcResult.Size = New System.Drawing.Size(466, 144)
        Me.txtSfcResult.TabIndex = 4
        '
        'lblSfcLastRun
        '
        Me.lblSfcLastRun.AutoSize = True
        Me.lblSfcLastRun.Location = New System.Drawing.Point(275, 196)
        Me.lblSfcLastRun.Name = "lblSfcLastRun"
        Me.lblSfcLastRun.Size = New System.Drawing.Size(106, 13)
        Me.lblSfcLastRun.TabIndex = 14
        Me.lblSfcLastRun.Text = "0000-00-00 00:00:00"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(14, 25)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(118, 13)
        Me.Label102.TabIndex = 3
        Me.Label102.Text = "SFC /ScanNow Result:"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(211, 196)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(58, 13)
        Me.Label106.TabIndex = 13
        Me.Label106.Text = "Last Scan:"
        '
        'cmdSfcScanNow
        '
        Me.cmdSfcScanNow.Location = New System.Drawing.Point(387, 191)
        Me.cmdSfcScanNow.Name = "cmdSfcScanNow"
        Me.cmdSfcScanNow.Size = New System.Drawing.Size(96, 23)
        Me.cmdSfcScanNow.TabIndex = 5
        Me.cmdSfcScanNow.Text = "Scan Now"
        Me.cmdSfcScanNow.UseVisualStyleBackColor = True
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(92, 196)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(62, 13)
        Me.Label104.TabIndex = 6
        Me.Label104.Text = "Process ID:"
        '
        'lblSfcProcessID
        '
        Me.lblSfcProcessID.AutoSize = True
        Me.lblSfcProcessID.Location = New System.Drawing.Point(156, 196)
        Me.lblSfcProcessID.Name = "lblSfcProcessID"
        Me.lblSfcProcessID.Size = New System.Drawing.Size(13, 13)
        Me.lblSfcProcessID.TabIndex = 7
        Me.lblSfcProcessID.Text = "0"
        '
        'cmdSfcKill
        '
        Me.cmdSfcKill.Enabled = False
        Me.cmdSfcKill.Location = New System.Drawing.Point(17, 191)
        Me.cmdSfcKill.Name = "cmdSfcKill"
        Me.cmdSfcKill.Size = New System.Drawing.Size(69, 23)
        Me.cmdSfcKill.TabIndex = 8
        Me.cmdSfcKill.Text = "Kill"
        Me.cmdSfcKill.UseVisualStyleBackColor = True
        '
        'TimerSfc
        '
        Me.TimerSfc.Enabled = True
        Me.TimerSfc.Interval = 1000
        '
        'Sfc_Wait
        '
        Me.Sfc_Wait.Image = CType(resources.GetObject("Sfc_Wait.Image"), System.Drawing.Image)
        Me.Sfc_Wait.Location = New System.Drawing.Point(372, 76)
        Me.Sfc_Wait.Name = "Sfc_Wait"
        Me.Sfc_Wait.Size = New System.Drawing.Size(69, 64)
        Me.Sfc_Wait.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Sfc_Wait.TabIndex = 17
        Me.Sfc_Wait.TabStop = False
        Me.Sfc_Wait.Visible = False
        '
        'TimerSfc3Seconds
        '
        Me.TimerSfc3Seconds.Interval = 3000
        '
        'frmServerMaintenance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(771, 271)
        Me.Controls.Add(Me.GroupBoxSfc)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmServerMaintenance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Server Maintenance"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBoxSfc.ResumeLayout(False)
        Me.GroupBoxSfc.PerformLayout()
        CType(Me.PictureBoxSfcWait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sfc_Wait, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cmdSearchUi_Disable As Button
    Friend WithEvents cmdSearchUi_Enable As Button
    Friend WithEvents lblSearchUI As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Timer3Sec As Timer
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents cmdSearchUi_Check As Button
    Friend WithEvents GroupBoxSfc As GroupBox
    Friend WithEvents PictureBoxSfcWait As PictureBox
    Friend WithEvents lblSfcTimer As Label
    Friend WithEvents txtSfcResult As TextBox
    Friend WithEvents lblSfcLastRun As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents cmdSfcScanNow As Button
    Friend WithEvents Label104 As Label
    Friend WithEvents lblSfcProcessID As Label
    Friend WithEvents cmdSfcKill As Button
    Friend WithEvents TimerSfc As Timer
    Friend WithEvents Sfc_Wait As PictureBox
    Friend WithEvents TimerSfc3Seconds As Timer
End Class
