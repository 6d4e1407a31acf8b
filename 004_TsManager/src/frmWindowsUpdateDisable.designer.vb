<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWindowsUpdateDisable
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWindowsUpdateDisable))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblServiceStatus = New System.Windows.Forms.Label()
        Me.TimerService = New System.Windows.Forms.Timer(Me.components)
        Me.cmdService_Start = New System.Windows.Forms.Button()
        Me.cmdService_Stop = New System.Windows.Forms.Button()
        Me.cmdService_Enable = New System.Windows.Forms.Button()
        Me.cmdService_Disable = New System.Windows.Forms.Button()
        Me.lblPolicy = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdPolicy_Default = New System.Windows.Forms.Button()
        Me.cmdPolicy_Set = New System.Windows.Forms.Button()
        Me.TimerScheduledTask = New System.Windows.Forms.Timer(Me.components)
        Me.cmdScheduledTask_Enable = New System.Windows.Forms.Button()
        Me.cmdScheduledTask_Disabled = New System.Windows.Forms.Button()
        Me.lblScheduledTask = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdPolicy_Disable = New System.Windows.Forms.Button()
        Me.cmdOpenWindowsUpdate = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Windows Update Service"
        '
        'lblServiceStatus
        '
        Me.lblServiceStatus.AutoSize = True
        Me.lblServiceStatus.Location = New System.Drawing.Point(171, 12)
        Me.lblServiceStatus.Name = "lblServiceStatus"
        Me.lblServiceStatus.Size = New System.Drawing.Size(22, 13)
        Me.lblServiceStatus.TabIndex = 1
        Me.lblServiceStatus.Text = "NA"
        '
        'TimerService
        '
        Me.TimerService.Enabled = True
        Me.TimerService.Interval = 1000
        '
        'cmdService_Start
        '
        Me.cmdService_Start.Location = New System.Drawing.Point(12, 33)
        Me.cmdService_Start.Name = "cmdService_Start"
        Me.cmdService_Start.Size = New System.Drawing.Size(75, 23)
        Me.cmdService_Start.TabIndex = 2
        Me.cmdService_Start.Text = "Start"
        Me.cmdService_Start.UseVisualStyleBackColor = True
        '
        'cmdService_Stop
        '
        Me.cmdService_Stop.Location = New System.Drawing.Point(93, 33)
        Me.cmdService_Stop.Name = "cmdService_Stop"
        Me.cmdService_Stop.Size = New System.Drawing.Size(75, 23)
        Me.cmdService_Stop.TabIndex = 3
        Me.cmdService_Stop.Text = "Stop"
        Me.cmdService_Stop.UseVisualStyleBackColor = True
        '
        'cmdService_Enable
        '
        Me.cmdService_Enable.Location = New System.Drawing.Point(174, 33)
        Me.cmdService_Enable.Name = "cmdService_Enable"
        Me.cmdService_Enable.Size = New System.Drawing.Size(75, 23)
        Me.cmdService_Enable.TabIndex = 4
        Me.cmdService_Enable.Text = "Enable"
        Me.cmdService_Enable.UseVisualStyleBackColor = True
        '
        'cmdService_Disable
        '
        Me.cmdService_Disable.Location = New System.Drawing.Point(255, 33)
        Me.cmdService_Disable.Name = "cmdService_Disable"
        Me.cmdService_Disable.Size = New System.Drawing.Size(75, 23)
        Me.cmdService_Disable.TabIndex = 5
        Me.cmdService_Disable.Text = "Disable"
        Me.cmdService_Disable.UseVisualStyleBackColor = True
        '
        'lblPolicy
        '
        Me.lblPolicy.AutoSize = True
        Me.lblPolicy.Location = New System.Drawing.Point(171, 96)
        Me.lblPolicy.Name = "lblPolicy"
        Me.lblPolicy.Size = New System.Drawing.Size(22, 13)
        Me.lblPolicy.TabIndex = 7
        Me.lblPolicy.Text = "NA"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Windows Update Policies"
        '
        'cmdPolicy_Default
        '
        Me.cmdPolicy_Default.Location = New System.Drawing.Point(174, 112)
        Me.cmdPolicy_Default.Name = "cmdPolicy_Default"
        Me.cmdPolicy_Default.Size = New System.Drawing.Size(75, 23)
        Me.cmdPolicy_Default.TabIndex = 9
        Me.cmdPolicy_Default.Text = "Set Default"
        Me.cmdPolicy_Default.UseVisualStyleBackColor = True
        '
        'cmdPolicy_Set
        '
        Me.cmdPolicy_Set.Location = New System.Drawing.Point(255, 112)
        Me.cmdPolicy_Set.Name = "cmdPolicy_Set"
        Me.cmdPolicy_Set.Size = New System.Drawing.Size(75, 23)
        Me.cmdPolicy_Set.TabIndex = 8
        Me.cmdPolicy_Set.Text = "Set Manual"
        Me.cmdPolicy_Set.UseVisualStyleBackColor = True
        '
        'TimerScheduledTask
        '
        Me.TimerScheduledTask.Enabled = True
        Me.TimerScheduledTask.Interval = 1000
        '
        'cmdScheduledTask_Enable
        '
        Me.cmdScheduledTask_Enable.Location = New System.Drawing.Point(174, 181)
        Me.cmdScheduledTask_Enable.Name = "cmdScheduledTask_Enable"
        Me.cmdScheduledTask_Enable.Size = New System.Drawing.Size(75, 23)
        Me.cmdScheduledTask_Enable.TabIndex = 13
        Me.cmdScheduledTask_Enable.Text = "Enable"
        Me.cmdScheduledTask_Enable.UseVisualStyleBackColor = True
        '
        'cmdScheduledTask_Disabled
        '
        Me.cmdScheduledTask_Disabled.Location = New System.Drawing.Point(255, 181)
        Me.cmdScheduledTask_Disabled.Name = "cmdScheduledTask_Disabled"
        Me.cmdScheduledTask_Disabled.Size = New System.Drawing.Size(75, 23)
        Me.cmdScheduledTask_Disabled.TabIndex = 12
        Me.cmdScheduledTask_Disabled.Text = "Disable"
        Me.cmdScheduledTask_Disabled.UseVisualStyleBackColor = True
        '
        'lblScheduledTask
        '
        Me.lblScheduledTask.AutoSize = True
        Me.lblScheduledTask.Location = New System.Drawing.Point(171, 165)
        Me.lblScheduledTask.Name = "lblScheduledTask"
        Me.lblScheduledTask.Size = New System.Drawing.Size(22, 13)
        Me.lblScheduledTask.TabIndex = 11
        Me.lblScheduledTask.Text = "NA"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 165)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Windows Scheduled Task"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 181)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Scheduled Start"
        '
        'cmdPolicy_Disable
        '
        Me.cmdPolicy_Disable.Location = New System.Drawing.Point(93, 112)
        Me.cmdPolicy_Disable.Name = "cmdPolicy_Disable"
        Me.cmdPolicy_Disable.Size = New System.Drawing.Size(75, 23)
        Me.cmdPolicy_Disable.TabIndex = 15
        Me.cmdPolicy_Disable.Text = "Disable"
        Me.cmdPolicy_Disable.UseVisualStyleBackColor = True
        '
        'cmdOpenWindowsUpdate
        '
        Me.cmdOpenWindowsUpdate.Location = New System.Drawing.Point(356, 33)
        Me.cmdOpenWindowsUpdate.Name = "cmdOpenWindowsUpdate"
        Me.cmdOpenWindowsUpdate.Size = New System.Drawing.Size(75, 171)
        Me.cmdOpenWindowsUpdate.TabIndex = 16
        Me.cmdOpenWindowsUpdate.Text = "Open Windows Update"
        Me.cmdOpenWindowsUpdate.UseVisualStyleBackColor = True
        '
        'frmWindowsUpdateDisable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 222)
        Me.Controls.Add(Me.cmdOpenWindowsUpdate)
        Me.Controls.Add(Me.cmdPolicy_Disable)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmdScheduledTask_Enable)
        Me.Controls.Add(Me.cmdScheduledTask_Disabled)
        Me.Controls.Add(Me.lblScheduledTask)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmdPolicy_Default)
        Me.Controls.Add(Me.cmdPolicy_Set)
        Me.Controls.Add(Me.lblPolicy)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdService_Disable)
        Me.Controls.Add(Me.cmdService_Enable)
        Me.Controls.Add(Me.cmdService_Stop)
        Me.Controls.Add(Me.cmdService_Start)
        Me.Controls.Add(Me.lblServiceStatus)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWindowsUpdateDisable"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Windows Update Disable"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblServiceStatus As System.Windows.Forms.Label
    Friend WithEvents TimerService As System.Windows.Forms.Timer
    Friend WithEvents cmdService_Start As System.Windows.Forms.Button
    Friend WithEvents cmdService_Stop As System.Windows.Forms.Button
    Friend WithEvents cmdService_Enable As System.Windows.Forms.Button
    Friend WithEvents cmdService_Disable As System.Windows.Forms.Button
    Friend WithEvents lblPolicy As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdPolicy_Default As System.Windows.Forms.Button
    Friend WithEvents cmdPolicy_Set As System.Windows.Forms.Button
    Friend WithEvents TimerScheduledTask As System.Windows.Forms.Timer
    Friend WithEvents cmdScheduledTask_Enable As System.Windows.Forms.Button
    Friend WithEvents cmdScheduledTask_Disabled As System.Windows.Forms.Button
    Friend WithEvents lblScheduledTask As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdPolicy_Disable As System.Windows.Forms.Button
    Friend WithEvents cmdOpenWindowsUpdate As System.Windows.Forms.Button
End Class
