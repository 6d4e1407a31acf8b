Partial Class frmMain2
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

    ' Only the session list, the three status labels and the three timers the code uses are made;
    ' the menu fields copied from frmMain stay declared only.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.moUsers = New List(Of QueryUser)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblUsers = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblList = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TimerTime = New System.Windows.Forms.Timer(Me.components)
        Me.TimerGetUsers = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRefreshList = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.Add("User Name", 150)
        Me.ListView1.Columns.Add("Session Name", 120)
        Me.ListView1.Columns.Add("ID", 50)
        Me.ListView1.Columns.Add("State", 80)
        Me.ListView1.Columns.Add("Idle Time", 80)
        Me.ListView1.Columns.Add("Logon Time", 150)
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblTime, Me.lblUsers, Me.lblList})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.TabIndex = 1
        '
        'lblTime
        '
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Text = "0000-00-00 00:00:00"
        '
        'lblUsers
        '
        Me.lblUsers.Name = "lblUsers"
        Me.lblUsers.Text = "Users: 0"
        '
        'lblList
        '
        Me.lblList.Name = "lblList"
        Me.lblList.Text = "List Count: 0"
        '
        'TimerTime
        '
        Me.TimerTime.Enabled = True
        Me.TimerTime.Interval = 1000
        '
        'TimerGetUsers
        '
        Me.TimerGetUsers.Enabled = True
        Me.TimerGetUsers.Interval = 10000
        '
        'TimerRefreshList
        '
        Me.TimerRefreshList.Enabled = True
        Me.TimerRefreshList.Interval = 3000
        '
        'frmMain2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 250)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frmMain2"
        Me.Text = "Ts2"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuComputer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandPromptUserLevelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenWindowsExplorerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StartTsManagerAutomaticallyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAutoStartTaskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LockSessionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockAndCloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem57 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem58 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogOffInToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RestartWindowsForceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisplayShutdownGUIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScheduleRestartOrShutDownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScheduleRestartOrShutDownToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteScheduledTaskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DelayedLogOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtServer As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowColumnsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectNoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllDisconnectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllButDisconnectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DisableAutoRefreshToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableAutoRefreshToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cboRefreshRate As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuShowMemoryUsage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllTasksGodModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CertificatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CertificateManagerLocalMachine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CertificateManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem61 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ApplyCertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServerManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComputerPropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvancedSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComputerPropertiesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeviceManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DHCPServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiskCleanupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiskManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiskCleanupToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideADriveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DNSManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EventViewerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExchangeServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QueueViewerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerShellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetIformationManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetInformationManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableTLS12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MsconfigexeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
