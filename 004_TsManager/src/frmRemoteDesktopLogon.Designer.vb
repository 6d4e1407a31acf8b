<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRemoteDesktopLogon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRemoteDesktopLogon))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblDrainMode = New System.Windows.Forms.Label()
        Me.lblLogOn = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdEnable = New System.Windows.Forms.Button()
        Me.cmdDisable = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Server Drain Mode:"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'lblDrainMode
        '
        Me.lblDrainMode.AutoSize = True
        Me.lblDrainMode.Location = New System.Drawing.Point(12, 35)
        Me.lblDrainMode.Name = "lblDrainMode"
        Me.lblDrainMode.Size = New System.Drawing.Size(271, 13)
        Me.lblDrainMode.TabIndex = 1
        Me.lblDrainMode.Text = "Allow reconnections, but prevent New logon until reboot"
        '
        'lblLogOn
        '
        Me.lblLogOn.Location = New System.Drawing.Point(11, 83)
        Me.lblLogOn.Name = "lblLogOn"
        Me.lblLogOn.Size = New System.Drawing.Size(272, 30)
        Me.lblLogOn.TabIndex = 3
        Me.lblLogOn.Text = "Enabled"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Users Log On:"
        '
        'cmdEnable
        '
        Me.cmdEnable.Location = New System.Drawing.Point(27, 116)
        Me.cmdEnable.Name = "cmdEnable"
        Me.cmdEnable.Size = New System.Drawing.Size(112, 23)
        Me.cmdEnable.TabIndex = 4
        Me.cmdEnable.Text = "&Enable"
        Me.cmdEnable.UseVisualStyleBackColor = True
        '
        'cmdDisable
        '
        Me.cmdDisable.Location = New System.Drawing.Point(145, 116)
        Me.cmdDisable.Name = "cmdDisable"
        Me.cmdDisable.Size = New System.Drawing.Size(112, 23)
        Me.cmdDisable.TabIndex = 5
        Me.cmdDisable.Text = "&Disable"
        Me.cmdDisable.UseVisualStyleBackColor = True
        '
        'frmRemoteDesktopLogon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(298, 156)
        Me.Controls.Add(Me.cmdDisable)
        Me.Controls.Add(Me.cmdEnable)
        Me.Controls.Add(Me.lblLogOn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblDrainMode)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRemoteDesktopLogon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Remote Desktop Logon"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents lblDrainMode As Label
    Friend WithEvents lblLogOn As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cmdEnable As Button
    Friend WithEvents cmdDisable As Button
End Class
