<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSeconds = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSeconds = New System.Windows.Forms.TextBox()
        Me.cmdStartCountDown = New System.Windows.Forms.Button()
        Me.optLogOff = New System.Windows.Forms.RadioButton()
        Me.optLockSession = New System.Windows.Forms.RadioButton()
        Me.optShutDown = New System.Windows.Forms.RadioButton()
        Me.optRestart = New System.Windows.Forms.RadioButton()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.ToolStripStatusLabel1, Me.lblSeconds})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 153)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(221, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(29, 17)
        Me.lblStatus.Text = "N/A"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel1.Text = "|"
        '
        'lblSeconds
        '
        Me.lblSeconds.Name = "lblSeconds"
        Me.lblSeconds.Size = New System.Drawing.Size(13, 17)
        Me.lblSeconds.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Seconds to Count Down"
        '
        'txtSeconds
        '
        Me.txtSeconds.Location = New System.Drawing.Point(146, 19)
        Me.txtSeconds.Name = "txtSeconds"
        Me.txtSeconds.Size = New System.Drawing.Size(49, 20)
        Me.txtSeconds.TabIndex = 1
        Me.txtSeconds.Text = "120"
        Me.txtSeconds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdStartCountDown
        '
        Me.cmdStartCountDown.Location = New System.Drawing.Point(20, 55)
        Me.cmdStartCountDown.Name = "cmdStartCountDown"
        Me.cmdStartCountDown.Size = New System.Drawing.Size(175, 23)
        Me.cmdStartCountDown.TabIndex = 2
        Me.cmdStartCountDown.Text = "Start Count Down"
        Me.cmdStartCountDown.UseVisualStyleBackColor = True
        '
        'optLogOff
        '
        Me.optLogOff.AutoSize = True
        Me.optLogOff.Location = New System.Drawing.Point(20, 93)
        Me.optLogOff.Name = "optLogOff"
        Me.optLogOff.Size = New System.Drawing.Size(78, 17)
        Me.optLogOff.TabIndex = 3
        Me.optLogOff.Text = "Log OFF, 0"
        Me.optLogOff.UseVisualStyleBackColor = True
        '
        'optLockSession
        '
        Me.optLockSession.AutoSize = True
        Me.optLockSession.Checked = True
        Me.optLockSession.Location = New System.Drawing.Point(20, 116)
        Me.optLockSession.Name = "optLockSession"
        Me.optLockSession.Size = New System.Drawing.Size(101, 17)
        Me.optLockSession.TabIndex = 4
        Me.optLockSession.TabStop = True
        Me.optLockSession.Text = "Lock Session, 1"
        Me.optLockSession.UseVisualStyleBackColor = True
        '
        'optShutDown
        '
        Me.optShutDown.AutoSize = True
        Me.optShutDown.Location = New System.Drawing.Point(122, 93)
        Me.optShutDown.Name = "optShutDown"
        Me.optShutDown.Size = New System.Drawing.Size(90, 17)
        Me.optShutDown.TabIndex = 5
        Me.optShutDown.Text = "Shut Down, 2"
        Me.optShutDown.UseVisualStyleBackColor = True
        '
        'optRestart
        '
        Me.optRestart.AutoSize = True
        Me.optRestart.Location = New System.Drawing.Point(122, 116)
        Me.optRestart.Name = "optRestart"
        Me.optRestart.Size = New System.Drawing.Size(71, 17)
        Me.optRestart.TabIndex = 6
        Me.optRestart.Text = "Restart, 3"
        Me.optRestart.UseVisualStyleBackColor = True
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(221, 175)
        Me.Controls.Add(Me.optRestart)
        Me.Controls.Add(Me.optShutDown)
        Me.Controls.Add(Me.optLockSession)
        Me.Controls.Add(Me.optLogOff)
        Me.Controls.Add(Me.cmdStartCountDown)
        Me.Controls.Add(Me.txtSeconds)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Delayed Log Off"
        Me.TopMost = True
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSeconds As System.Windows.Forms.TextBox
    Friend WithEvents cmdStartCountDown As System.Windows.Forms.Button
    Friend WithEvents optLogOff As System.Windows.Forms.RadioButton
    Friend WithEvents optLockSession As System.Windows.Forms.RadioButton
    Friend WithEvents optShutDown As System.Windows.Forms.RadioButton
    Friend WithEvents optRestart As System.Windows.Forms.RadioButton
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblSeconds As System.Windows.Forms.ToolStripStatusLabel

End Class
