Partial Class frmMain
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ScheduleRestartOrShutDownToolStripMenuItem.Name = "ScheduleRestartOrShutDownToolStripMenuItem"
        Me.ScheduleRestartOrShutDownToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.ScheduleRestartOrShutDownToolStripMenuItem.Text = "Schedule Restart or Shut Down"
        '
        'ScheduleRestartOrShutDownToolStripMenuItem1
        '
        Me.ScheduleRestartOrShutDownToolStripMenuItem1.Image = CType(resources.GetObject("ScheduleRestartOrShutDownToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ScheduleRestartOrShutDownToolStripMenuItem1.Name = "ScheduleRestartOrShutDownToolStripMenuItem1"
        Me.ScheduleRestartOrShutDownToolStripMenuItem1.Size = New System.Drawing.Size(236, 22)
        Me.ScheduleRestartOrShutDownToolStripMenuItem1.Text = "Schedule Restart or Shut Down"
        '
        'DeleteScheduledTaskToolStripMenuItem
        '
        Me.DeleteScheduledTaskToolStripMenuItem.Image = CType(resources.GetObject("DeleteScheduledTaskToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteScheduledTaskToolStripMenuItem.Name = "DeleteScheduledTaskToolStripMenuItem"
        Me.DeleteScheduledTaskToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.DeleteScheduledTaskToolStripMenuItem.Text = "Delete Scheduled Task"
        '
        'DelayedLogOffToolStripMenuItem
        '
        Me.DelayedLogOffToolStripMenuItem.Image = CType(resources.GetObject("DelayedLogOffToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DelayedLogOffToolStripMenuItem.Name = "DelayedLogOffToolStripMenuItem"
        Me.DelayedLogOffToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.DelayedLogOffToolStripMenuItem.Text = "Delayed Log Off"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(256, 6)
        '
        'ExitProgramToolStripMenuItem
        '
        Me.ExitProgramToolStripMenuItem.Image = CType(resources.GetObject("ExitProgramToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitProgramToolStripMenuItem.Name = "ExitProgramToolStripMenuItem"
        Me.ExitProgramToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitProgramToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.ExitProgramToolStripMenuItem.Text = "Exit Program"
        '
        'HacksToolStripMenuItem
        '
        Me.HacksToolStripMenuItem.Image = CType(resources.GetObject("HacksToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HacksToolStripMenuItem.Name = "HacksToolStripMenuItem"
        Me.HacksToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.HacksToolStripMenuItem.Text = "Hacks"
        '
        'txtServer
        '
        Me.txtServer.BackColor = System.Drawing.Color.OldLace
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(130, 23)
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(22, 23)
        Me.ToolStripMenuItem43.Text = "|"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshListToolStripMenuItem, Me.ShowColumnsToolStripMenuItem, Me.toolStripSeparator9, Me.SelectAllToolStripMenuItem, Me.SelectNoneToolStripMenuItem, Me.SelectAllDisconnectedToolStripMenuItem, Me.SelectAllButDisconnectedToolStripMenuItem, Me.ToolStripMenuItem13, Me.DisableAutoRefreshToolStripMenuItem1, Me.EnableAutoRefreshToolStripMenuItem1, Me.ToolStripMenuItem19, Me.cboRefreshRate, Me.ToolStripMenuItem24, Me.mnuShowMemoryUsage})
        Me.EditToolStripMenuItem.Image = CType(resources.GetObject("EditToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(53, 23)
        Me.EditToolStripMenuItem.Text = "&List"
        '
        'RefreshListToolStripMenuItem
        '
        Me.RefreshListToolStripMenuItem.Image = CType(resources.GetObject("RefreshListToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RefreshListToolStripMenuItem.Name = "RefreshListToolStripMenuItem"
        Me.RefreshListToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.RefreshListToolStripMenuItem.Text = "Refresh List"
        '
        'ShowColumnsToolStripMenuItem
        '
        Me.ShowColumnsToolStripMenuItem.Image = CType(resources.GetObject("ShowColumnsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShowColumnsToolStripMenuItem.Name = "ShowColumnsToolStripMenuItem"
        Me.ShowColumnsToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.ShowColumnsToolStripMenuItem.Text = "Show Columns"
        '
        'toolStripSeparator9
        '
        Me.toolStripSeparator9.Name = "toolStripSeparator9"
        Me.toolStripSeparator9.Size = New System.Drawing.Size(289, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Image = CType(resources.GetObject("SelectAllToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'SelectNoneToolStripMenuItem
        '
        Me.SelectNoneToolStripMenuItem.Image = CType(resources.GetObject("SelectNoneToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SelectNoneToolStripMenuItem.Name = "SelectNoneToolStripMenuItem"
        Me.SelectNoneToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.SelectNoneToolStripMenuItem.Text = "Select None"
        '
        'SelectAllDisconnectedToolStripMenuItem
        '
        Me.SelectAllDisconnectedToolStripMenuItem.Image = CType(resources.GetObject("SelectAllDisconnectedToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SelectAllDisconnectedToolStripMenuItem.Name = "SelectAllDisconnectedToolStripMenuItem"
        Me.SelectAllDisconnectedToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.SelectAllDisconnectedToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.SelectAllDisconnectedToolStripMenuItem.Text = "Select All Disconnected"
        '
        'SelectAllButDisconnectedToolStripMenuItem
        '
        Me.SelectAllButDisconnectedToolStripMenuItem.Image = CType(resources.GetObject("SelectAllButDisconnectedToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SelectAllButDisconnectedToolStripMenuItem.Name = "SelectAllButDisconnectedToolStripMenuItem"
        Me.SelectAllButDisconnectedToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllButDisconnectedToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.SelectAllButDisconnectedToolStripMenuItem.Text = "Select All But Disconnected"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(289, 6)
        '
        'DisableAutoRefreshToolStripMenuItem1
        '
        Me.DisableAutoRefreshToolStripMenuItem1.Image = CType(resources.GetObject("DisableAutoRefreshToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DisableAutoRefreshToolStripMenuItem1.Name = "DisableAutoRefreshToolStripMenuItem1"
        Me.DisableAutoRefreshToolStripMenuItem1.Size = New System.Drawing.Size(292, 22)
        Me.DisableAutoRefreshToolStripMenuItem1.Text = "Disable Auto Refresh"
        '
        'EnableAutoRefreshToolStripMenuItem1
        '
        Me.EnableAutoRefreshToolStripMenuItem1.Image = CType(resources.GetObject("EnableAutoRefreshToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.EnableAutoRefreshToolStripMenuItem1.Name = "EnableAutoRefreshToolStripMenuItem1"
        Me.EnableAutoRefreshToolStripMenuItem1.Size = New System.Drawing.Size(292, 22)
        Me.EnableAutoRefreshToolStripMenuItem1.Text = "Enable Auto Refresh"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(289, 6)
        '
        'cboRefreshRate
        '
        Me.cboRefreshRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRefreshRate.Items.AddRange(New Object() {"Refresh Every 1 Second", "Refresh Every 3 Seconds", "Refresh Every 5 Seconds", "Refresh Every 10 Seconds", "Refresh Every 1 Minute"})
        Me.cboRefreshRate.Name = "cboRefreshRate"
        Me.cboRefreshRate.Size = New System.Drawing.Size(160, 23)
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(289, 6)
        '
        'mnuShowMemoryUsage
        '
        Me.mnuShowMemoryUsage.Image = CType(resources.GetObject("mnuShowMemoryUsage.Image"), System.Drawing.Image)
        Me.mnuShowMemoryUsage.Name = "mnuShowMemoryUsage"
        Me.mnuShowMemoryUsage.Size = New System.Drawing.Size(292, 22)
        Me.mnuShowMemoryUsage.Text = "Show Memory Usage"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllTasksGodModeToolStripMenuItem, Me.CertificatesToolStripMenuItem, Me.ServerManagerToolStripMenuItem, Me.ComputerPropertiesToolStripMenuItem, Me.DeviceManagerToolStripMenuItem, Me.DHCPServerToolStripMenuItem, Me.DiskCleanupToolStripMenuItem, Me.DNSManagerToolStripMenuItem, Me.EventViewerToolStripMenuItem, Me.ExchangeServerToolStripMenuItem, Me.InternetIformationManagerToolStripMenuItem, Me.MsconfigexeToolStripMenuItem, Me.NetworkCardsToolStripMenuItem, Me.GroupPoliciesToolStripMenuItem, Me.PowerManagementToolStripMenuItem, Me.PowerShellToolStripMenuItem1, Me.PrintersDriversAndPortsToolStripMenuItem, Me.ServerManagerToolStripMenuItem1, Me.ServicesToolStripMenuItem, Me.SystemPerformanceToolStripMenuItem, Me.TerminalServerToolStripMenuItem, Me.WindowsActivationToolStripMenuItem})
        Me.FileToolStripMenuItem.Image = CType(resources.GetObject("FileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(136, 23)
        Me.FileToolStripMenuItem.Text = "Ma&nagement Tools"
        '
        'AllTasksGodModeToolStripMenuItem
        '
        Me.AllTasksGodModeToolStripMenuItem.Image = CType(resources.GetObject("AllTasksGodModeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AllTasksGodModeToolStripMenuItem.Name = "AllTasksGodModeToolStripMenuItem"
        Me.AllTasksGodModeToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.AllTasksGodModeToolStripMenuItem.Text = "All Tasks (God Mode)"
        '
        'CertificatesToolStripMenuItem
        '
        Me.CertificatesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CertificateManagerLocalMachine, Me.CertificateManagerToolStripMenuItem, Me.ToolStripMenuItem61, Me.ApplyCertToolStripMenuItem})
        Me.CertificatesToolStripMenuItem.Image = CType(resources.GetObject("CertificatesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CertificatesToolStripMenuItem.Name = "CertificatesToolStripMenuItem"
        Me.CertificatesToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.CertificatesToolStripMenuItem.Text = "Certificates"
        '
        'CertificateManagerLocalMachine
        '
        Me.CertificateManagerLocalMachine.Image = CType(resources.GetObject("CertificateManagerLocalMachine.Image"), System.Drawing.Image)
        Me.CertificateManagerLocalMachine.Name = "CertificateManagerLocalMachine"
        Me.CertificateManagerLocalMachine.Size = New System.Drawing.Size(274, 22)
        Me.CertificateManagerLocalMachine.Text = "Certificate Manager (Local Computer)"
        '
        'CertificateManagerToolStripMenuItem
        '
        Me.CertificateManagerToolStripMenuItem.Image = CType(resources.GetObject("CertificateManagerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CertificateManagerToolStripMenuItem.Name = "CertificateManagerToolStripMenuItem"
        Me.CertificateManagerToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.CertificateManagerToolStripMenuItem.Text = "Certificate Manager (current user)"
        '
        'ToolStripMenuItem61
        '
        Me.ToolStripMenuItem61.Name = "ToolStripMenuItem61"
        Me.ToolStripMenuItem61.Size = New System.Drawing.Size(271, 6)
        '
        'ApplyCertToolStripMenuItem
        '
        Me.ApplyCertToolStripMenuItem.Image = CType(resources.GetObject("ApplyCertToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ApplyCertToolStripMenuItem.Name = "ApplyCertToolStripMenuItem"
        Me.ApplyCertToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.ApplyCertToolStripMenuItem.Text = "ApplyCert"
        '
        'ServerManagerToolStripMenuItem
        '
        Me.ServerManagerToolStripMenuItem.Image = CType(resources.GetObject("ServerManagerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ServerManagerToolStripMenuItem.Name = "ServerManagerToolStripMenuItem"
        Me.ServerManagerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.ServerManagerToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ServerManagerToolStripMenuItem.Text = "Computer Manager"
        '
        'ComputerPropertiesToolStripMenuItem
        '
        Me.ComputerPropertiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdvancedSettingsToolStripMenuItem, Me.ComputerPropertiesToolStripMenuItem1, Me.ToolStripMenuItem70, Me.RenameComputerToolStripMenuItem, Me.RemoveFromDomainToolStripMenuItem})
        Me.ComputerPropertiesToolStripMenuItem.Image = CType(resources.GetObject("ComputerPropertiesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ComputerPropertiesToolStripMenuItem.Name = "ComputerPropertiesToolStripMenuItem"
        Me.ComputerPropertiesToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ComputerPropertiesToolStripMenuItem.Text = "Computer Properties"
        '
        'AdvancedSettingsToolStripMenuItem
        '
        Me.AdvancedSettingsToolStripMenuItem.Image = CType(resources.GetObject("AdvancedSettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AdvancedSettingsToolStripMenuItem.Name = "AdvancedSettingsToolStripMenuItem"
        Me.AdvancedSettingsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.AdvancedSettingsToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.AdvancedSettingsToolStripMenuItem.Text = "Advanced Settings"
        '
        'ComputerPropertiesToolStripMenuItem1
        '
        Me.ComputerPropertiesToolStripMenuItem1.Image = CType(resources.GetObject("ComputerPropertiesToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ComputerPropertiesToolStripMenuItem1.Name = "ComputerPropertiesToolStripMenuItem1"
        Me.ComputerPropertiesToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.ComputerPropertiesToolStripMenuItem1.Size = New System.Drawing.Size(225, 22)
        Me.ComputerPropertiesToolStripMenuItem1.Text = "Computer Properties"
        '
        'ToolStripMenuItem70
        '
        Me.ToolStripMenuItem70.Name = "ToolStripMenuItem70"
        Me.ToolStripMenuItem70.Size = New System.Drawing.Size(222, 6)
        '
        'RenameComputerToolStripMenuItem
        '
        Me.RenameComputerToolStripMenuItem.Name = "RenameComputerToolStripMenuItem"
        Me.RenameComputerToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.RenameComputerToolStripMenuItem.Text = "Rename Computer"
        '
        'RemoveFromDomainToolStripMenuItem
        '
        Me.RemoveFromDomainToolStripMenuItem.Name = "RemoveFromDomainToolStripMenuItem"
        Me.RemoveFromDomainToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.RemoveFromDomainToolStripMenuItem.Text = "Remove From Domain"
        '
        'DeviceManagerToolStripMenuItem
        '
        Me.DeviceManagerToolStripMenuItem.Image = CType(resources.GetObject("DeviceManagerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeviceManagerToolStripMenuItem.Name = "DeviceManagerToolStripMenuItem"
        Me.DeviceManagerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DeviceManagerToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.DeviceManagerToolStripMenuItem.Text = "Device Manager"
        '
        'DHCPServerToolStripMenuItem
        '
        Me.DHCPServerToolStripMenuItem.Image = CType(resources.GetObject("DHCPServerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DHCPServerToolStripMenuItem.Name = "DHCPServerToolStripMenuItem"
        Me.DHCPServerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.DHCPServerToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.DHCPServerToolStripMenuItem.Text = "DHCP Server"
        '
        'DiskCleanupToolStripMenuItem
        '
        Me.DiskCleanupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DiskManagerToolStripMenuItem, Me.DiskCleanupToolStripMenuItem1, Me.HideADriveToolStripMenuItem})
        Me.DiskCleanupToolStripMenuItem.Image = CType(resources.GetObject("DiskCleanupToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DiskCleanupToolStripMenuItem.Name = "DiskCleanupToolStripMenuItem"
        Me.DiskCleanupToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.DiskCleanupToolStripMenuItem.Text = "Disk Manager/Cleanup"
        '
        'DiskManagerToolStripMenuItem
        '
        Me.DiskManagerToolStripMenuItem.Image = CType(resources.GetObject("DiskManagerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DiskManagerToolStripMenuItem.Name = "DiskManagerToolStripMenuItem"
        Me.DiskManagerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.DiskManagerToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.DiskManagerToolStripMenuItem.Text = "Disk Manager"
        '
        'DiskCleanupToolStripMenuItem1
        '
        Me.DiskCleanupToolStripMenuItem1.Image = CType(resources.GetObject("DiskCleanupToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DiskCleanupToolStripMenuItem1.Name = "DiskCleanupToolStripMenuItem1"
        Me.DiskCleanupToolStripMenuItem1.Size = New System.Drawing.Size(187, 22)
        Me.DiskCleanupToolStripMenuItem1.Text = "Disk Cleanup"
        '
        'HideADriveToolStripMenuItem
        '
        Me.HideADriveToolStripMenuItem.Image = CType(resources.GetObject("HideADriveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HideADriveToolStripMenuItem.Name = "HideADriveToolStripMenuItem"
        Me.HideADriveToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.HideADriveToolStripMenuItem.Text = "Hide a Drive"
        '
        'DNSManagerToolStripMenuItem
        '
        Me.DNSManagerToolStripMenuItem.Image = CType(resources.GetObject("DNSManagerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DNSManagerToolStripMenuItem.Name = "DNSManagerToolStripMenuItem"
        Me.DNSManagerToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.DNSManagerToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.DNSManagerToolStripMenuItem.Text = "DNS Manager"
        '
        'EventViewerToolStripMenuItem
        '
        Me.EventViewerToolStripMenuItem.Image = CType(resources.GetObject("EventViewerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EventViewerToolStripMenuItem.Name = "EventViewerToolStripMenuItem"
        Me.EventViewerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.EventViewerToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.EventViewerToolStripMenuItem.Text = "Event Viewer"
        '
        'ExchangeServerToolStripMenuItem
        '
        Me.ExchangeServerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QueueViewerToolStripMenuItem, Me.PowerShellToolStripMenuItem})
        Me.ExchangeServerToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.ExchangeServerToolStripMenuItem.Name = "ExchangeServerToolStripMenuItem"
        Me.ExchangeServerToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ExchangeServerToolStripMenuItem.Text = "Exchange Server"
        '
        'QueueViewerToolStripMenuItem
        '
        Me.QueueViewerToolStripMenuItem.Name = "QueueViewerToolStripMenuItem"
        Me.QueueViewerToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.QueueViewerToolStripMenuItem.Text = "Queue Viewer"
        '
        'PowerShellToolStripMenuItem
        '
        Me.PowerShellToolStripMenuItem.Name = "PowerShellToolStripMenuItem"
        Me.PowerShellToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.PowerShellToolStripMenuItem.Text = "PowerShell"
        '
        'InternetIformationManagerToolStripMenuItem
        '
        Me.InternetIformationManagerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InternetInformationManagerToolStripMenuItem, Me.EnableTLS12ToolStripMenuItem})
        Me.InternetIformationManagerToolStripMenuItem.Image = CType(resources.GetObject("InternetIformationManagerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InternetIformationManagerToolStripMenuItem.Name = "InternetIformationManagerToolStripMenuItem"
        Me.InternetIformationManagerToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.InternetIformationManagerToolStripMenuItem.Text = "Internet Information Manager"
        '
        'InternetInformationManagerToolStripMenuItem
        '
        Me.InternetInformationManagerToolStripMenuItem.Image = CType(resources.GetObject("InternetInformationManagerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InternetInformationManagerToolStripMenuItem.Name = "InternetInformationManagerToolStripMenuItem"
        Me.InternetInformationManagerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.InternetInformationManagerToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.InternetInformationManagerToolStripMenuItem.Text = "Internet Information Manager"
        '
        'EnableTLS12ToolStripMenuItem
        '
        Me.EnableTLS12ToolStripMenuItem.Image = CType(resources.GetObject("EnableTLS12ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EnableTLS12ToolStripMenuItem.Name = "EnableTLS12ToolStripMenuItem"
        Me.EnableTLS12ToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.EnableTLS12ToolStripMenuItem.Text = "Enable TLS 1.2"
        '
        'MsconfigexeToolStripMenuItem
        '
        Me.MsconfigexeToolStripMenuItem.Image = CType(resources.GetObject("MsconfigexeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MsconfigexeToolStripMenuItem.Name = "MsconfigexeToolStripMenuItem"
        Me.MsconfigexeToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.MsconfigexeToolStripMenuItem.Text = "Msconfig.exe"
        '
        'NetworkCardsToolStripMenuItem
        '
        Me.NetworkCardsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem36, Me.ToolStripMenuItem48})
        Me.NetworkCardsToolStripMenuItem.Image = CType(resources.GetObject("NetworkCardsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NetworkCardsToolStripMenuItem.Name = "NetworkCardsToolStripMenuItem"
        Me.NetworkCardsToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.NetworkCardsToolStripMenuItem.Text = "Network Cards"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Image = CType(resources.GetObject("ToolStripMenuItem36.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(256, 22)
        Me.ToolStripMenuItem36.Text = "Network Cards"
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Image = CType(resources.GetObject("ToolStripMenuItem48.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(256, 22)
        Me.ToolStripMenuItem48.Text = "Network Card Information"
        '
        'GroupPoliciesToolStripMenuItem
        '
        Me.GroupPoliciesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GroupPolicyManagementToolStripMenuItem, Me.LocalGroupPoliciesToolStripMenuItem, Me.LocalSecurityPolicyToolStripMenuItem, Me.NoneAdministratorsToolStripMenuItem, Me.ResultantSetOfPolicyToolStripMenuItem, Me.ToolStripMenuItem9, Me.GPUpdateForceToolStripMenuItem, Me.ToolStripMenuItem67, Me.InstallGpeditmscInWindowsToolStripMenuItem})
        Me.GroupPoliciesToolStripMenuItem.Image = CType(resources.GetObject("GroupPoliciesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GroupPoliciesToolStripMenuItem.Name = "GroupPoliciesToolStripMenuItem"
        Me.GroupPoliciesToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.GroupPoliciesToolStripMenuItem.Text = "Policies"
        '
        'GroupPolicyManagementToolStripMenuItem
        '
        Me.GroupPolicyManagementToolStripMenuItem.Image = CType(resources.GetObject("GroupPolicyManagementToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GroupPolicyManagementToolStripMenuItem.Name = "GroupPolicyManagementToolStripMenuItem"
        Me.GroupPolicyManagementToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.GroupPolicyManagementToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.GroupPolicyManagementToolStripMenuItem.Text = "Group Policy Management"
        '
        'LocalGroupPoliciesToolStripMenuItem
        '
        Me.LocalGroupPoliciesToolStripMenuItem.Image = CType(resources.GetObject("LocalGroupPoliciesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LocalGroupPoliciesToolStripMenuItem.Name = "LocalGroupPoliciesToolStripMenuItem"
        Me.LocalGroupPoliciesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.LocalGroupPoliciesToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.LocalGroupPoliciesToolStripMenuItem.Text = "Local Group Policy"
        '
        'LocalSecurityPolicyToolStripMenuItem
        '
        Me.LocalSecurityPolicyToolStripMenuItem.Image = CType(resources.GetObject("LocalSecurityPolicyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LocalSecurityPolicyToolStripMenuItem.Name = "LocalSecurityPolicyToolStripMenuItem"
        Me.LocalSecurityPolicyToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.LocalSecurityPolicyToolStripMenuItem.Text = "Local Security Policy"
        '
        'NoneAdministratorsToolStripMenuItem
        '
        Me.NoneAdministratorsToolStripMenuItem.Image = CType(resources.GetObject("NoneAdministratorsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NoneAdministratorsToolStripMenuItem.Name = "NoneAdministratorsToolStripMenuItem"
        Me.NoneAdministratorsToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.NoneAdministratorsToolStripMenuItem.Text = "None Administrators"
        '
        'ResultantSetOfPolicyToolStripMenuItem
        '
        Me.ResultantSetOfPolicyToolStripMenuItem.Image = CType(resources.GetObject("ResultantSetOfPolicyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ResultantSetOfPolicyToolStripMenuItem.Name = "ResultantSetOfPolicyToolStripMenuItem"
        Me.ResultantSetOfPolicyToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.ResultantSetOfPolicyToolStripMenuItem.Text = "Resultant Set of Policy"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(255, 6)
        '
        'GPUpdateForceToolStripMenuItem
        '
        Me.GPUpdateForceToolStripMenuItem.Image = CType(resources.GetObject("GPUpdateForceToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GPUpdateForceToolStripMenuItem.Name = "GPUpdateForceToolStripMenuItem"
        Me.GPUpdateForceToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.GPUpdateForceToolStripMenuItem.Text = "GPUpdate /Force"
        '
        'ToolStripMenuItem67
        '
        Me.ToolStripMenuItem67.Name = "ToolStripMenuItem67"
        Me.ToolStripMenuItem67.Size = New System.Drawing.Size(255, 6)
        '
        'InstallGpeditmscInWindowsToolStripMenuItem
        '
        Me.InstallGpeditmscInWindowsToolStripMenuItem.Image = CType(resources.GetObject("InstallGpeditmscInWindowsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InstallGpeditmscInWindowsToolStripMenuItem.Name = "InstallGpeditmscInWindowsToolStripMenuItem"
        Me.InstallGpeditmscInWindowsToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.InstallGpeditmscInWindowsToolStripMenuItem.Text = "Install gpedit.msc in Windows"
        '
        'PowerManagementToolStripMenuItem
        '
        Me.PowerManagementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BatteryUsageByApplicationToolStripMenuItem, Me.PowerAndSleepToolStripMenuItem, Me.ToolStripMenuItem39, Me.ToolStripMenuItem42, Me.EnableHibernateToolStripMenuItem, Me.DisableHibernateToolStripMenuItem})
        Me.PowerManagementToolStripMenuItem.Image = CType(resources.GetObject("PowerManagementToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PowerManagementToolStripMenuItem.Name = "PowerManagementToolStripMenuItem"
        Me.PowerManagementToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.PowerManagementToolStripMenuItem.Text = "Power Managment"
        '
        'BatteryUsageByApplicationToolStripMenuItem
        '
        Me.BatteryUsageByApplicationToolStripMenuItem.Name = "BatteryUsageByApplicationToolStripMenuItem"
        Me.BatteryUsageByApplicationToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.BatteryUsageByApplicationToolStripMenuItem.Text = "Battery Usage by Application"
        '
        'PowerAndSleepToolStripMenuItem
        '
        Me.PowerAndSleepToolStripMenuItem.Name = "PowerAndSleepToolStripMenuItem"
        Me.PowerAndSleepToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.PowerAndSleepToolStripMenuItem.Text = "Power And Sleep"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Image = CType(resources.GetObject("ToolStripMenuItem39.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(226, 22)
        Me.ToolStripMenuItem39.Text = "Power Managment"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(223, 6)
        '
        'EnableHibernateToolStripMenuItem
        '
        Me.EnableHibernateToolStripMenuItem.Image = CType(resources.GetObject("EnableHibernateToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EnableHibernateToolStripMenuItem.Name = "EnableHibernateToolStripMenuItem"
        Me.EnableHibernateToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.EnableHibernateToolStripMenuItem.Text = "Enable Hibernate"
        '
        'DisableHibernateToolStripMenuItem
        '
        Me.DisableHibernateToolStripMenuItem.Image = CType(resources.GetObject("DisableHibernateToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DisableHibernateToolStripMenuItem.Name = "DisableHibernateToolStripMenuItem"
        Me.DisableHibernateToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.DisableHibernateToolStripMenuItem.Text = "Disable Hibernate"
        '
        'PowerShellToolStripMenuItem1
        '
        Me.PowerShellToolStripMenuItem1.Image = CType(resources.GetObject("PowerShellToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PowerShellToolStripMenuItem1.Name = "PowerShellToolStripMenuItem1"
        Me.PowerShellToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.PowerShellToolStripMenuItem1.Size = New System.Drawing.Size(231, 22)
        Me.PowerShellToolStripMenuItem1.Text = "PowerShell"
        '
        'PrintersDriversAndPortsToolStripMenuItem
        '
        Me.PrintersDriversAndPortsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DevicesAndPrintersToolStripMenuItem, Me.PrintManagementToolStripMenuItem, Me.PrintServerPropertiesToolStripMenuItem, Me.PrinterPortsToolStripMenuItem, Me.ClearSpoolerCacheToolStripMenuItem, Me.LexmarkToolStripMenuItem})
        Me.PrintersDriversAndPortsToolStripMenuItem.Image = CType(resources.GetObject("PrintersDriversAndPortsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintersDriversAndPortsToolStripMenuItem.Name = "PrintersDriversAndPortsToolStripMenuItem"
        Me.PrintersDriversAndPortsToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.PrintersDriversAndPortsToolStripMenuItem.Text = "Printers, Drivers and Ports"
        '
        'DevicesAndPrintersToolStripMenuItem
        '
        Me.DevicesAndPrintersToolStripMenuItem.Image = CType(resources.GetObject("DevicesAndPrintersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DevicesAndPrintersToolStripMenuItem.Name = "DevicesAndPrintersToolStripMenuItem"
        Me.DevicesAndPrintersToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.DevicesAndPrintersToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.DevicesAndPrintersToolStripMenuItem.Text = "Devices And Printers"
        '
        'PrintManagementToolStripMenuItem
        '
        Me.PrintManagementToolStripMenuItem.Image = CType(resources.GetObject("PrintManagementToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintManagementToolStripMenuItem.Name = "PrintManagementToolStripMenuItem"
        Me.PrintManagementToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.PrintManagementToolStripMenuItem.Text = "Print Management"
        '
        'PrintServerPropertiesToolStripMenuItem
        '
        Me.PrintServerPropertiesToolStripMenuItem.Image = CType(resources.GetObject("PrintServerPropertiesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintServerPropertiesToolStripMenuItem.Name = "PrintServerPropertiesToolStripMenuItem"
        Me.PrintServerPropertiesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintServerPropertiesToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.PrintServerPropertiesToolStripMenuItem.Text = "Print Server Properties"
        '
        'PrinterPortsToolStripMenuItem
        '
        Me.PrinterPortsToolStripMenuItem.Image = CType(resources.GetObject("PrinterPortsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrinterPortsToolStripMenuItem.Name = "PrinterPortsToolStripMenuItem"
        Me.PrinterPortsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.PrinterPortsToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.PrinterPortsToolStripMenuItem.Text = "Printer_Ports"
        '
        'ClearSpoolerCacheToolStripMenuItem
        '
        Me.ClearSpoolerCacheToolStripMenuItem.Image = CType(resources.GetObject("ClearSpoolerCacheToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ClearSpoolerCacheToolStripMenuItem.Name = "ClearSpoolerCacheToolStripMenuItem"
        Me.ClearSpoolerCacheToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ClearSpoolerCacheToolStripMenuItem.Text = "Clear Print Spooler Cache"
        '
        'LexmarkToolStripMenuItem
        '
        Me.LexmarkToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IPUtilityToolStripMenuItem})
        Me.LexmarkToolStripMenuItem.Image = CType(resources.GetObject("LexmarkToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LexmarkToolStripMenuItem.Name = "LexmarkToolStripMenuItem"
        Me.LexmarkToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.LexmarkToolStripMenuItem.Text = "Lexmark"
        '
        'IPUtilityToolStripMenuItem
        '
        Me.IPUtilityToolStripMenuItem.Image = CType(resources.GetObject("IPUtilityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPUtilityToolStripMenuItem.Name = "IPUtilityToolStripMenuItem"
        Me.IPUtilityToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.IPUtilityToolStripMenuItem.Text = "IP Utility"
        '
        'ServerManagerToolStripMenuItem1
        '
        Me.ServerManagerToolStripMenuItem1.Image = CType(resources.GetObject("ServerManagerToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ServerManagerToolStripMenuItem1.Name = "ServerManagerToolStripMenuItem1"
        Me.ServerManagerToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ServerManagerToolStripMenuItem1.Size = New System.Drawing.Size(231, 22)
        Me.ServerManagerToolStripMenuItem1.Text = "Server Manager"
        '
        'ServicesToolStripMenuItem
        '
        Me.ServicesToolStripMenuItem.Image = CType(resources.GetObject("ServicesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ServicesToolStripMenuItem.Name = "ServicesToolStripMenuItem"
        Me.ServicesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ServicesToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ServicesToolStripMenuItem.Text = "Services"
        '
        'SystemPerformanceToolStripMenuItem
        '
        Me.SystemPerformanceToolStripMenuItem.Image = CType(resources.GetObject("SystemPerformanceToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SystemPerformanceToolStripMenuItem.Name = "SystemPerformanceToolStripMenuItem"
        Me.SystemPerformanceToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.SystemPerformanceToolStripMenuItem.Text = "System Performance"
        '
        'TerminalServerToolStripMenuItem
        '
        Me.TerminalServerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoteDesktopLogonToolStripMenuItem, Me.ToolStripMenuItem38, Me.ToolStripMenuItem14, Me.ToolStripMenuItem16, Me.ToolStripMenuItem29, Me.ToolStripMenuItem50, Me.SetUserModeToINSTALLToolStripMenuItem})
        Me.TerminalServerToolStripMenuItem.Image = CType(resources.GetObject("TerminalServerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TerminalServerToolStripMenuItem.Name = "TerminalServerToolStripMenuItem"
        Me.TerminalServerToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.TerminalServerToolStripMenuItem.Text = "Terminal Server"
        '
        'RemoteDesktopLogonToolStripMenuItem
        '
        Me.RemoteDesktopLogonToolStripMenuItem.Image = CType(resources.GetObject("RemoteDesktopLogonToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemoteDesktopLogonToolStripMenuItem.Name = "RemoteDesktopLogonToolStripMenuItem"
        Me.RemoteDesktopLogonToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.RemoteDesktopLogonToolStripMenuItem.Text = "Enable/Disable Remote Desktop Logon"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(276, 6)
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Image = CType(resources.GetObject("ToolStripMenuItem14.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(279, 22)
        Me.ToolStripMenuItem14.Text = "Terminal Service Manager"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Image = CType(resources.GetObject("ToolStripMenuItem16.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(279, 22)
        Me.ToolStripMenuItem16.Text = "Terminal Server Config"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Image = CType(resources.GetObject("ToolStripMenuItem29.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(279, 22)
        Me.ToolStripMenuItem29.Text = "Terminal Server Lisencing"
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(276, 6)
        '
        'SetUserModeToINSTALLToolStripMenuItem
        '
        Me.SetUserModeToINSTALLToolStripMenuItem.Image = CType(resources.GetObject("SetUserModeToINSTALLToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SetUserModeToINSTALLToolStripMenuItem.Name = "SetUserModeToINSTALLToolStripMenuItem"
        Me.SetUserModeToINSTALLToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.SetUserModeToINSTALLToolStripMenuItem.Text = "Change User Mode"
        '
        'WindowsActivationToolStripMenuItem
        '
        Me.WindowsActivationToolStripMenuItem.Image = CType(resources.GetObject("WindowsActivationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WindowsActivationToolStripMenuItem.Name = "WindowsActivationToolStripMenuItem"
        Me.WindowsActivationToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.WindowsActivationToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.WindowsActivationToolStripMenuItem.Text = "Windows Activation"
        '
        'WindowsToolsToolStripMenuItem
        '
        Me.WindowsToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupToolStripMenuItem, Me.DriveEncryptionToolStripMenuItem, Me.ToolStripMenuItem49, Me.PerformanceToolStripMenuItem, Me.ToolStripMenuItem15, Me.SystemConfigurationToolStripMenuItem, Me.WindowsDefenderToolStripMenuItem, Me.WindowsExplorerStartupToolStripMenuItem, Me.WindowsFirewallToolStripMenuItem, Me.WindowsStoreToolStripMenuItem, Me.ToolStripMenuItem3, Me.ControlPanelToolStripMenuItem, Me.DesktopResolutionToolStripMenuItem, Me.DesktopIconsToolStripMenuItem, Me.ToolStripMenuItem8, Me.TaskSchedulerToolStripMenuItem, Me.ToolStripMenuItem7, Me.ToolStripMenuItem17, Me.ToolStripMenuItem25, Me.CreateRestorePointToolStripMenuItem, Me.SystemRestoreToolStripMenuItem, Me.ToolStripMenuItem18, Me.WindowsUpdatesToolStripMenuItem, Me.WindowsBorderWidthToolStripMenuItem})
        Me.WindowsToolsToolStripMenuItem.Image = CType(resources.GetObject("WindowsToolsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WindowsToolsToolStripMenuItem.Name = "WindowsToolsToolStripMenuItem"
        Me.WindowsToolsToolStripMenuItem.Size = New System.Drawing.Size(114, 23)
        Me.WindowsToolsToolStripMenuItem.Text = "&Windows Tools"
        '
        'BackupToolStripMenuItem
        '
        Me.BackupToolStripMenuItem.Image = CType(resources.GetObject("BackupToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackupToolStripMenuItem.Name = "BackupToolStripMenuItem"
        Me.BackupToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.BackupToolStripMenuItem.Text = "Backup"
        '
        'DriveEncryptionToolStripMenuItem
        '
        Me.DriveEncryptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BitLockerManageToolStripMenuItem, Me.ListEncryptedDrivesToolStripMenuItem, Me.AllowBitLockerNoTPMToolStripMenuItem})
        Me.DriveEncryptionToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.DriveEncryptionToolStripMenuItem.Name = "DriveEncryptionToolStripMenuItem"
        Me.DriveEncryptionToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.DriveEncryptionToolStripMenuItem.Text = "Drive Encryption"
        '
        'BitLockerManageToolStripMenuItem
        '
        Me.BitLockerManageToolStripMenuItem.Image = CType(resources.GetObject("BitLockerManageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BitLockerManageToolStripMenuItem.Name = "BitLockerManageToolStripMenuItem"
        Me.BitLockerManageToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BitLockerManageToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.BitLockerManageToolStripMenuItem.Text = "BitLocker (Manage)"
        '
        'ListEncryptedDrivesToolStripMenuItem
        '
        Me.ListEncryptedDrivesToolStripMenuItem.Image = CType(resources.GetObject("ListEncryptedDrivesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListEncryptedDrivesToolStripMenuItem.Name = "ListEncryptedDrivesToolStripMenuItem"
        Me.ListEncryptedDrivesToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ListEncryptedDrivesToolStripMenuItem.Text = "Manager Encrypted Drives"
        '
        'AllowBitLockerNoTPMToolStripMenuItem
        '
        Me.AllowBitLockerNoTPMToolStripMenuItem.Name = "AllowBitLockerNoTPMToolStripMenuItem"
        Me.AllowBitLockerNoTPMToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.AllowBitLockerNoTPMToolStripMenuItem.Text = "Allow BitLocker No TPM"
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Image = CType(resources.GetObject("ToolStripMenuItem49.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem49.Text = "Hide a Drive"
        '
        'PerformanceToolStripMenuItem
        '
        Me.PerformanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDefrag, Me.DefragglerToolStripMenuItem, Me.DiskCleanupToolStripMenuItem2})
        Me.PerformanceToolStripMenuItem.Image = CType(resources.GetObject("PerformanceToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PerformanceToolStripMenuItem.Name = "PerformanceToolStripMenuItem"
        Me.PerformanceToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PerformanceToolStripMenuItem.Text = "Performance"
        '
        'mnuDefrag
        '
        Me.mnuDefrag.Image = CType(resources.GetObject("mnuDefrag.Image"), System.Drawing.Image)
        Me.mnuDefrag.Name = "mnuDefrag"
        Me.mnuDefrag.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuDefrag.Size = New System.Drawing.Size(147, 22)
        Me.mnuDefrag.Text = "Defrag"
        '
        'DefragglerToolStripMenuItem
        '
        Me.DefragglerToolStripMenuItem.Image = CType(resources.GetObject("DefragglerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DefragglerToolStripMenuItem.Name = "DefragglerToolStripMenuItem"
        Me.DefragglerToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.DefragglerToolStripMenuItem.Text = "Defraggler"
        '
        'DiskCleanupToolStripMenuItem2
        '
        Me.DiskCleanupToolStripMenuItem2.Name = "DiskCleanupToolStripMenuItem2"
        Me.DiskCleanupToolStripMenuItem2.Size = New System.Drawing.Size(147, 22)
        Me.DiskCleanupToolStripMenuItem2.Text = "Disk Cleanup"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Image = CType(resources.GetObject("ToolStripMenuItem15.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem15.Text = "Registry Editor"
        '
        'SystemConfigurationToolStripMenuItem
        '
        Me.SystemConfigurationToolStripMenuItem.Image = CType(resources.GetObject("SystemConfigurationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SystemConfigurationToolStripMenuItem.Name = "SystemConfigurationToolStripMenuItem"
        Me.SystemConfigurationToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.SystemConfigurationToolStripMenuItem.Text = "System Configuration"
        '
        'WindowsDefenderToolStripMenuItem
        '
        Me.WindowsDefenderToolStripMenuItem.Image = CType(resources.GetObject("WindowsDefenderToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WindowsDefenderToolStripMenuItem.Name = "WindowsDefenderToolStripMenuItem"
        Me.WindowsDefenderToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.WindowsDefenderToolStripMenuItem.Text = "Windows Defender"
        '
        'WindowsExplorerStartupToolStripMenuItem
        '
        Me.WindowsExplorerStartupToolStripMenuItem.Image = CType(resources.GetObject("WindowsExplorerStartupToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WindowsExplorerStartupToolStripMenuItem.Name = "WindowsExplorerStartupToolStripMenuItem"
        Me.WindowsExplorerStartupToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.WindowsExplorerStartupToolStripMenuItem.Text = "Windows Explorer Startup"
        '
        'WindowsFirewallToolStripMenuItem
        '
        Me.WindowsFirewallToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12, Me.WindowsFirewallToolStripMenuItem2})
        Me.WindowsFirewallToolStripMenuItem.Image = CType(resources.GetObject("WindowsFirewallToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WindowsFirewallToolStripMenuItem.Name = "WindowsFirewallToolStripMenuItem"
        Me.WindowsFirewallToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.WindowsFirewallToolStripMenuItem.Text = "Windows Firewall"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Image = CType(resources.GetObject("ToolStripMenuItem12.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItem12.Text = "Windows Firewal Rules"
        '
        'WindowsFirewallToolStripMenuItem2
        '
        Me.WindowsFirewallToolStripMenuItem2.Image = CType(resources.GetObject("WindowsFirewallToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.WindowsFirewallToolStripMenuItem2.Name = "WindowsFirewallToolStripMenuItem2"
        Me.WindowsFirewallToolStripMenuItem2.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.WindowsFirewallToolStripMenuItem2.Size = New System.Drawing.Size(202, 22)
        Me.WindowsFirewallToolStripMenuItem2.Text = "Windows Firewall"
        '
        'WindowsStoreToolStripMenuItem
        '
        Me.WindowsStoreToolStripMenuItem.Image = CType(resources.GetObject("WindowsStoreToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WindowsStoreToolStripMenuItem.Name = "WindowsStoreToolStripMenuItem"
        Me.WindowsStoreToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.WindowsStoreToolStripMenuItem.Text = "Windows Store"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(217, 6)
        '
        'ControlPanelToolStripMenuItem
        '
        Me.ControlPanelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.ActionCenterToolStripMenuItem, Me.AdministrativeToolStripMenuItem, Me.DisplaySwitchToolStripMenuItem, Me.InternetPropertiesToolStripMenuItem, Me.FirewallToolStripMenuItem, Me.IndexingOptionsToolStripMenuItem, Me.MailToolStripMenuItem, Me.MouseToolStripMenuItem, Me.PerformanceOptionsToolStripMenuItem, Me.ProgramsAndFeaturesToolStripMenuItem, Me.RegionAndLanguageToolStripMenuItem, Me.AddRemoveLanguagesToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ShowSecondsInTrayToolStripMenuItem, Me.ScreensaverToolStripMenuItem, Me.AdjustTimeAndTimeZoneToolStripMenuItem, Me.WindowsActivationToolStripMenuItem1})
        Me.ControlPanelToolStripMenuItem.Image = CType(resources.GetObject("ControlPanelToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ControlPanelToolStripMenuItem.Name = "ControlPanelToolStripMenuItem"
        Me.ControlPanelToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ControlPanelToolStripMenuItem.Text = "Control Panel"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(225, 22)
        Me.ToolStripMenuItem6.Text = "Control Panel"
        '
        'ActionCenterToolStripMenuItem
        '
        Me.ActionCenterToolStripMenuItem.Image = CType(resources.GetObject("ActionCenterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ActionCenterToolStripMenuItem.Name = "ActionCenterToolStripMenuItem"
        Me.ActionCenterToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ActionCenterToolStripMenuItem.Text = "Action Center"
        '
        'AdministrativeToolStripMenuItem
        '
        Me.AdministrativeToolStripMenuItem.Image = CType(resources.GetObject("AdministrativeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AdministrativeToolStripMenuItem.Name = "AdministrativeToolStripMenuItem"
        Me.AdministrativeToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.AdministrativeToolStripMenuItem.Text = "Administrative  Tools"
        '
        'DisplaySwitchToolStripMenuItem
        '
        Me.DisplaySwitchToolStripMenuItem.Image = CType(resources.GetObject("DisplaySwitchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DisplaySwitchToolStripMenuItem.Name = "DisplaySwitchToolStripMenuItem"
        Me.DisplaySwitchToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.DisplaySwitchToolStripMenuItem.Text = "Display Switch"
        Me.DisplaySwitchToolStripMenuItem.ToolTipText = "Switch Display to external Monitor or Projector"
        '
        'InternetPropertiesToolStripMenuItem
        '
        Me.InternetPropertiesToolStripMenuItem.Image = CType(resources.GetObject("InternetPropertiesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InternetPropertiesToolStripMenuItem.Name = "InternetPropertiesToolStripMenuItem"
        Me.InternetPropertiesToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.InternetPropertiesToolStripMenuItem.Text = "Internet Properties"
        '
        'FirewallToolStripMenuItem
        '
        Me.FirewallToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WindowsFirewallToolStripMenuItem1})
        Me.FirewallToolStripMenuItem.Image = CType(resources.GetObject("FirewallToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FirewallToolStripMenuItem.Name = "FirewallToolStripMenuItem"
        Me.FirewallToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.FirewallToolStripMenuItem.Text = "Firewall"
        '
        'WindowsFirewallToolStripMenuItem1
        '
        Me.WindowsFirewallToolStripMenuItem1.Image = CType(resources.GetObject("WindowsFirewallToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.WindowsFirewallToolStripMenuItem1.Name = "WindowsFirewallToolStripMenuItem1"
        Me.WindowsFirewallToolStripMenuItem1.Size = New System.Drawing.Size(222, 22)
        Me.WindowsFirewallToolStripMenuItem1.Text = "Windows Firewall Advanced"
        '
        'IndexingOptionsToolStripMenuItem
        '
        Me.IndexingOptionsToolStripMenuItem.Image = CType(resources.GetObject("IndexingOptionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexingOptionsToolStripMenuItem.Name = "IndexingOptionsToolStripMenuItem"
        Me.IndexingOptionsToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.IndexingOptionsToolStripMenuItem.Text = "Indexing Options"
        '
        'MailToolStripMenuItem
        '
        Me.MailToolStripMenuItem.Image = CType(resources.GetObject("MailToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MailToolStripMenuItem.Name = "MailToolStripMenuItem"
        Me.MailToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MailToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.MailToolStripMenuItem.Text = "Mail"
        '
        'MouseToolStripMenuItem
        '
        Me.MouseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DisableMinimizeOnShakeToolStripMenuItem, Me.EnableMinimizeOnShakeToolStripMenuItem})
        Me.MouseToolStripMenuItem.Image = CType(resources.GetObject("MouseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MouseToolStripMenuItem.Name = "MouseToolStripMenuItem"
        Me.MouseToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.MouseToolStripMenuItem.Text = "Mouse"
        '
        'DisableMinimizeOnShakeToolStripMenuItem
        '
        Me.DisableMinimizeOnShakeToolStripMenuItem.Name = "DisableMinimizeOnShakeToolStripMenuItem"
        Me.DisableMinimizeOnShakeToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.DisableMinimizeOnShakeToolStripMenuItem.Text = "Disable Minimize on Shake"
        '
        'EnableMinimizeOnShakeToolStripMenuItem
        '
        Me.EnableMinimizeOnShakeToolStripMenuItem.Name = "EnableMinimizeOnShakeToolStripMenuItem"
        Me.EnableMinimizeOnShakeToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.EnableMinimizeOnShakeToolStripMenuItem.Text = "Enable Minimize on Shake"
        '
        'PerformanceOptionsToolStripMenuItem
        '
        Me.PerformanceOptionsToolStripMenuItem.Image = CType(resources.GetObject("PerformanceOptionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PerformanceOptionsToolStripMenuItem.Name = "PerformanceOptionsToolStripMenuItem"
        Me.PerformanceOptionsToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.PerformanceOptionsToolStripMenuItem.Text = "Performance Options"
        '
        'ProgramsAndFeaturesToolStripMenuItem
        '
        Me.ProgramsAndFeaturesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgramsAndFeaturesToolStripMenuItem1, Me.OptionalFeaturesToolStripMenuItem, Me.SpecialRemoveToolStripMenuItem})
        Me.ProgramsAndFeaturesToolStripMenuItem.Image = CType(resources.GetObject("ProgramsAndFeaturesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ProgramsAndFeaturesToolStripMenuItem.Name = "ProgramsAndFeaturesToolStripMenuItem"
        Me.ProgramsAndFeaturesToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ProgramsAndFeaturesToolStripMenuItem.Text = "Programs and Features"
        '
        'ProgramsAndFeaturesToolStripMenuItem1
        '
        Me.ProgramsAndFeaturesToolStripMenuItem1.Image = CType(resources.GetObject("ProgramsAndFeaturesToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ProgramsAndFeaturesToolStripMenuItem1.Name = "ProgramsAndFeaturesToolStripMenuItem1"
        Me.ProgramsAndFeaturesToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ProgramsAndFeaturesToolStripMenuItem1.Size = New System.Drawing.Size(232, 22)
        Me.ProgramsAndFeaturesToolStripMenuItem1.Text = "Programs and Features"
        '
        'OptionalFeaturesToolStripMenuItem
        '
        Me.OptionalFeaturesToolStripMenuItem.Name = "OptionalFeaturesToolStripMenuItem"
        Me.OptionalFeaturesToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.OptionalFeaturesToolStripMenuItem.Text = "Optional Features"
        '
        'SpecialRemoveToolStripMenuItem
        '
        Me.SpecialRemoveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MicrosoftPhoneLinkToolStripMenuItem, Me.MicrosoftPeopleToolStripMenuItem, Me.MicrosoftPrint3DToolStripMenuItem, Me.Microsoft3DViewerToolStripMenuItem, Me.MicrosoftXboxToolStripMenuItem})
        Me.SpecialRemoveToolStripMenuItem.Name = "SpecialRemoveToolStripMenuItem"
        Me.SpecialRemoveToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.SpecialRemoveToolStripMenuItem.Text = "Special Remove (uninstall)"
        '
        'MicrosoftPhoneLinkToolStripMenuItem
        '
        Me.MicrosoftPhoneLinkToolStripMenuItem.Name = "MicrosoftPhoneLinkToolStripMenuItem"
        Me.MicrosoftPhoneLinkToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.MicrosoftPhoneLinkToolStripMenuItem.Text = "Microsoft Phone Link"
        '
        'MicrosoftPeopleToolStripMenuItem
        '
        Me.MicrosoftPeopleToolStripMenuItem.Name = "MicrosoftPeopleToolStripMenuItem"
        Me.MicrosoftPeopleToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.MicrosoftPeopleToolStripMenuItem.Text = "Microsoft People"
        '
        'MicrosoftPrint3DToolStripMenuItem
        '
        Me.MicrosoftPrint3DToolStripMenuItem.Name = "MicrosoftPrint3DToolStripMenuItem"
        Me.MicrosoftPrint3DToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.MicrosoftPrint3DToolStripMenuItem.Text = "Microsoft Print 3D"
        '
        'Microsoft3DViewerToolStripMenuItem
        '
        Me.Microsoft3DViewerToolStripMenuItem.Name = "Microsoft3DViewerToolStripMenuItem"
        Me.Microsoft3DViewerToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.Microsoft3DViewerToolStripMenuItem.Text = "Microsoft 3D Viewer"
        '
        'MicrosoftXboxToolStripMenuItem
        '
        Me.MicrosoftXboxToolStripMenuItem.Name = "MicrosoftXboxToolStripMenuItem"
        Me.MicrosoftXboxToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.MicrosoftXboxToolStripMenuItem.Text = "Microsoft Xbox"
        '
        'RegionAndLanguageToolStripMenuItem
        '
        Me.RegionAndLanguageToolStripMenuItem.Image = CType(resources.GetObject("RegionAndLanguageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RegionAndLanguageToolStripMenuItem.Name = "RegionAndLanguageToolStripMenuItem"
        Me.RegionAndLanguageToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.RegionAndLanguageToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.RegionAndLanguageToolStripMenuItem.Text = "Region and Language"
        '
        'AddRemoveLanguagesToolStripMenuItem
        '
        Me.AddRemoveLanguagesToolStripMenuItem.Name = "AddRemoveLanguagesToolStripMenuItem"
        Me.AddRemoveLanguagesToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.AddRemoveLanguagesToolStripMenuItem.Text = "Add/Remove Languages"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BluetoothOtherDevicesToolStripMenuItem, Me.DefaultApplicationsToolStripMenuItem, Me.DisplayScreensToolStripMenuItem, Me.StorageChangeHowWeFreeUpSpaceToolStripMenuItem, Me.StorageChangeWhereNewContentIsSavedToolStripMenuItem, Me.StorageUsageToolStripMenuItem, Me.NetworkInternetStatusToolStripMenuItem, Me.WindowsDisplayLanguageToolStripMenuItem, Me.ApplicationInStartupToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Image = CType(resources.GetObject("SettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'BluetoothOtherDevicesToolStripMenuItem
        '
        Me.BluetoothOtherDevicesToolStripMenuItem.Name = "BluetoothOtherDevicesToolStripMenuItem"
        Me.BluetoothOtherDevicesToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BluetoothOtherDevicesToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.BluetoothOtherDevicesToolStripMenuItem.Text = "Bluetooth && Other Devices"
        '
        'DefaultApplicationsToolStripMenuItem
        '
        Me.DefaultApplicationsToolStripMenuItem.Name = "DefaultApplicationsToolStripMenuItem"
        Me.DefaultApplicationsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DefaultApplicationsToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.DefaultApplicationsToolStripMenuItem.Text = "Default Applications"
        '
        'DisplayScreensToolStripMenuItem
        '
        Me.DisplayScreensToolStripMenuItem.Name = "DisplayScreensToolStripMenuItem"
        Me.DisplayScreensToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.DisplayScreensToolStripMenuItem.Text = "Display (Screens)"
        '
        'StorageChangeHowWeFreeUpSpaceToolStripMenuItem
        '
        Me.StorageChangeHowWeFreeUpSpaceToolStripMenuItem.Name = "StorageChangeHowWeFreeUpSpaceToolStripMenuItem"
        Me.StorageChangeHowWeFreeUpSpaceToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.StorageChangeHowWeFreeUpSpaceToolStripMenuItem.Text = "Storage -> Change how we free up space"
        '
        'StorageChangeWhereNewContentIsSavedToolStripMenuItem
        '
        Me.StorageChangeWhereNewContentIsSavedToolStripMenuItem.Name = "StorageChangeWhereNewContentIsSavedToolStripMenuItem"
        Me.StorageChangeWhereNewContentIsSavedToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.StorageChangeWhereNewContentIsSavedToolStripMenuItem.Text = "Storage -> Change where new content is saved"
        '
        'StorageUsageToolStripMenuItem
        '
        Me.StorageUsageToolStripMenuItem.Name = "StorageUsageToolStripMenuItem"
        Me.StorageUsageToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
    End Sub

End Class
