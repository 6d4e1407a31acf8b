Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MyRoboCopyToolStripMenuItem.Image = CType(resources.GetObject("MyRoboCopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MyRoboCopyToolStripMenuItem.Name = "MyRoboCopyToolStripMenuItem"
        Me.MyRoboCopyToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.MyRoboCopyToolStripMenuItem.Text = "MyRoboCopy"
        Me.OpenHardwareMonitorToolStripMenuItem.Image = CType(resources.GetObject("OpenHardwareMonitorToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenHardwareMonitorToolStripMenuItem.Name = "OpenHardwareMonitorToolStripMenuItem"
        Me.OpenHardwareMonitorToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.OpenHardwareMonitorToolStripMenuItem.Text = "Open Hardware Monitor"
        Me.PartitionWizardToolStripMenuItem.Image = CType(resources.GetObject("PartitionWizardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PartitionWizardToolStripMenuItem.Name = "PartitionWizardToolStripMenuItem"
        Me.PartitionWizardToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.PartitionWizardToolStripMenuItem.Text = "Partition Wizard"
        Me.ServiceCheckToolStripMenuItem.Image = CType(resources.GetObject("ServiceCheckToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ServiceCheckToolStripMenuItem.Name = "ServiceCheckToolStripMenuItem"
        Me.ServiceCheckToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
        Me.ServiceCheckToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.ServiceCheckToolStripMenuItem.Text = "Service Check"
        Me.StepsRecorderToolStripMenuItem.Image = CType(resources.GetObject("StepsRecorderToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StepsRecorderToolStripMenuItem.Name = "StepsRecorderToolStripMenuItem"
        Me.StepsRecorderToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.StepsRecorderToolStripMenuItem.Text = "Steps Recorder"
        Me.MicrosoftNETToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem52, Me.ToolStripMenuItem53})
        Me.MicrosoftNETToolStripMenuItem.Image = CType(resources.GetObject("MicrosoftNETToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MicrosoftNETToolStripMenuItem.Name = "MicrosoftNETToolStripMenuItem"
        Me.MicrosoftNETToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.MicrosoftNETToolStripMenuItem.Text = "Microsoft .NET"
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(89, 22)
        Me.ToolStripMenuItem52.Text = "3.5"
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(89, 22)
        Me.ToolStripMenuItem53.Text = "4.8"
        Me.MoveUserFoldersToolStripMenuItem.Image = CType(resources.GetObject("MoveUserFoldersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MoveUserFoldersToolStripMenuItem.Name = "MoveUserFoldersToolStripMenuItem"
        Me.MoveUserFoldersToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.MoveUserFoldersToolStripMenuItem.Text = "Move User Folders"
        Me.MultimediaToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.MultimediaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AudacityToolStripMenuItem, Me.MediaPlayerClassicToolStripMenuItem, Me.EnableWindowsPhotoViewerToolStripMenuItem})
        Me.MultimediaToolStripMenuItem.Image = CType(resources.GetObject("MultimediaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MultimediaToolStripMenuItem.Name = "MultimediaToolStripMenuItem"
        Me.MultimediaToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.MultimediaToolStripMenuItem.Text = "Multimedia"
        Me.AudacityToolStripMenuItem.Image = CType(resources.GetObject("AudacityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AudacityToolStripMenuItem.Name = "AudacityToolStripMenuItem"
        Me.AudacityToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.AudacityToolStripMenuItem.Text = "Audacity"
        Me.MediaPlayerClassicToolStripMenuItem.Image = CType(resources.GetObject("MediaPlayerClassicToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MediaPlayerClassicToolStripMenuItem.Name = "MediaPlayerClassicToolStripMenuItem"
        Me.MediaPlayerClassicToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.MediaPlayerClassicToolStripMenuItem.Text = "Media Player Classic"
        Me.EnableWindowsPhotoViewerToolStripMenuItem.Image = CType(resources.GetObject("EnableWindowsPhotoViewerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EnableWindowsPhotoViewerToolStripMenuItem.Name = "EnableWindowsPhotoViewerToolStripMenuItem"
        Me.EnableWindowsPhotoViewerToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.EnableWindowsPhotoViewerToolStripMenuItem.Text = "Enable Windows Photo Viewer"
        Me.NetTimeToolStripMenuItem.Image = CType(resources.GetObject("NetTimeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NetTimeToolStripMenuItem.Name = "NetTimeToolStripMenuItem"
        Me.NetTimeToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.NetTimeToolStripMenuItem.Text = "Net Time"
        Me.NetworkScannersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdvancedIPScannerToolStripMenuItem, Me.AdvancedPortScannerToolStripMenuItem, Me.ToolStripMenuItem27, Me.CertifyTheWebToolStripMenuItem, Me.DriveMapperToolStripMenuItem, Me.ExternalIPCheckToolStripMenuItem, Me.FileZillaToolStripMenuItem, Me.FileZillaServerToolStripMenuItem, Me.FlushDNSToolStripMenuItem, Me.GRNetToolStripMenuItem, Me.HostsFileEditToolStripMenuItem, Me.MTUFixToolStripMenuItem, Me.NetGearToolStripMenuItem, Me.NetworkCardInformationToolStripMenuItem, Me.PinGuyToolStripMenuItem1, Me.PuttyToolStripMenuItem, Me.ResetNetworknetshToolStripMenuItem, Me.SpeedTestByOoklaToolStripMenuItem, Me.WinBoxMikrotikToolStripMenuItem, Me.WinIpConfigToolStripMenuItem})
        Me.NetworkScannersToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.NetworkScannersToolStripMenuItem.Image = CType(resources.GetObject("NetworkScannersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NetworkScannersToolStripMenuItem.Name = "NetworkScannersToolStripMenuItem"
        Me.NetworkScannersToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.NetworkScannersToolStripMenuItem.Text = "Networking"
        Me.AdvancedIPScannerToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.AdvancedIPScannerToolStripMenuItem.Image = CType(resources.GetObject("AdvancedIPScannerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AdvancedIPScannerToolStripMenuItem.Name = "AdvancedIPScannerToolStripMenuItem"
        Me.AdvancedIPScannerToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.AdvancedIPScannerToolStripMenuItem.Text = "Advanced IP Scanner"
        Me.AdvancedPortScannerToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.AdvancedPortScannerToolStripMenuItem.Image = CType(resources.GetObject("AdvancedPortScannerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AdvancedPortScannerToolStripMenuItem.Name = "AdvancedPortScannerToolStripMenuItem"
        Me.AdvancedPortScannerToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.AdvancedPortScannerToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.AdvancedPortScannerToolStripMenuItem.Text = "Advanced Port Scanner"
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(213, 6)
        Me.CertifyTheWebToolStripMenuItem.Image = CType(resources.GetObject("CertifyTheWebToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CertifyTheWebToolStripMenuItem.Name = "CertifyTheWebToolStripMenuItem"
        Me.CertifyTheWebToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.CertifyTheWebToolStripMenuItem.Text = "Certify The Web"
        Me.DriveMapperToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DriveMapperToolStripMenuItem.Image = CType(resources.GetObject("DriveMapperToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DriveMapperToolStripMenuItem.Name = "DriveMapperToolStripMenuItem"
        Me.DriveMapperToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.DriveMapperToolStripMenuItem.Text = "Drive Mapper"
        Me.ExternalIPCheckToolStripMenuItem.Image = CType(resources.GetObject("ExternalIPCheckToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExternalIPCheckToolStripMenuItem.Name = "ExternalIPCheckToolStripMenuItem"
        Me.ExternalIPCheckToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ExternalIPCheckToolStripMenuItem.Text = "External IP Check"
        Me.FileZillaToolStripMenuItem.Image = CType(resources.GetObject("FileZillaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FileZillaToolStripMenuItem.Name = "FileZillaToolStripMenuItem"
        Me.FileZillaToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.FileZillaToolStripMenuItem.Text = "FileZilla Client"
        Me.FileZillaServerToolStripMenuItem.Image = CType(resources.GetObject("FileZillaServerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FileZillaServerToolStripMenuItem.Name = "FileZillaServerToolStripMenuItem"
        Me.FileZillaServerToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.FileZillaServerToolStripMenuItem.Text = "FileZilla Server"
        Me.FlushDNSToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FlushDNSToolStripMenuItem.Image = CType(resources.GetObject("FlushDNSToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FlushDNSToolStripMenuItem.Name = "FlushDNSToolStripMenuItem"
        Me.FlushDNSToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.FlushDNSToolStripMenuItem.Text = "Flush DNS"
        Me.GRNetToolStripMenuItem.Image = CType(resources.GetObject("GRNetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GRNetToolStripMenuItem.Name = "GRNetToolStripMenuItem"
        Me.GRNetToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.GRNetToolStripMenuItem.Text = "GR-Net"
        Me.HostsFileEditToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.HostsFileEditToolStripMenuItem.Image = CType(resources.GetObject("HostsFileEditToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HostsFileEditToolStripMenuItem.Name = "HostsFileEditToolStripMenuItem"
        Me.HostsFileEditToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.HostsFileEditToolStripMenuItem.Text = "Hosts File Edit"
        Me.MTUFixToolStripMenuItem.CheckOnClick = True
        Me.MTUFixToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MTUFixToolStripMenuItem.Image = CType(resources.GetObject("MTUFixToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MTUFixToolStripMenuItem.Name = "MTUFixToolStripMenuItem"
        Me.MTUFixToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.MTUFixToolStripMenuItem.Text = "MTU-Fix"
        Me.NetGearToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SmartControlCenterManagerToolStripMenuItem, Me.SmartwizardDiscoveryToolStripMenuItem})
        Me.NetGearToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.NetGearToolStripMenuItem.Name = "NetGearToolStripMenuItem"
        Me.NetGearToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.NetGearToolStripMenuItem.Text = "NetGear"
        Me.SmartControlCenterManagerToolStripMenuItem.Name = "SmartControlCenterManagerToolStripMenuItem"
        Me.SmartControlCenterManagerToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.SmartControlCenterManagerToolStripMenuItem.Text = "Smart Control Center Manager"
        Me.SmartwizardDiscoveryToolStripMenuItem.Name = "SmartwizardDiscoveryToolStripMenuItem"
        Me.SmartwizardDiscoveryToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.SmartwizardDiscoveryToolStripMenuItem.Text = "Smartwizard Discovery"
        Me.NetworkCardInformationToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.NetworkCardInformationToolStripMenuItem.Image = CType(resources.GetObject("NetworkCardInformationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NetworkCardInformationToolStripMenuItem.Name = "NetworkCardInformationToolStripMenuItem"
        Me.NetworkCardInformationToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.NetworkCardInformationToolStripMenuItem.Text = "Network Card Information"
        Me.PinGuyToolStripMenuItem1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.PinGuyToolStripMenuItem1.Image = CType(resources.GetObject("PinGuyToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PinGuyToolStripMenuItem1.Name = "PinGuyToolStripMenuItem1"
        Me.PinGuyToolStripMenuItem1.Size = New System.Drawing.Size(216, 22)
        Me.PinGuyToolStripMenuItem1.Text = "PinGuy"
        Me.PuttyToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.PuttyToolStripMenuItem.Image = CType(resources.GetObject("PuttyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PuttyToolStripMenuItem.Name = "PuttyToolStripMenuItem"
        Me.PuttyToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.PuttyToolStripMenuItem.Text = "Putty"
        Me.ResetNetworknetshToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ResetNetworknetshToolStripMenuItem.Image = CType(resources.GetObject("ResetNetworknetshToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ResetNetworknetshToolStripMenuItem.Name = "ResetNetworknetshToolStripMenuItem"
        Me.ResetNetworknetshToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ResetNetworknetshToolStripMenuItem.Text = "Reset Network (netsh)"
        Me.SpeedTestByOoklaToolStripMenuItem.Image = CType(resources.GetObject("SpeedTestByOoklaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SpeedTestByOoklaToolStripMenuItem.Name = "SpeedTestByOoklaToolStripMenuItem"
        Me.SpeedTestByOoklaToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SpeedTestByOoklaToolStripMenuItem.Text = "SpeedTest By Ookla"
        Me.WinBoxMikrotikToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.WinBoxMikrotikToolStripMenuItem.Image = CType(resources.GetObject("WinBoxMikrotikToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WinBoxMikrotikToolStripMenuItem.Name = "WinBoxMikrotikToolStripMenuItem"
        Me.WinBoxMikrotikToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.WinBoxMikrotikToolStripMenuItem.Text = "WinBox (Mikrotik)"
        Me.WinIpConfigToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.WinIpConfigToolStripMenuItem.Image = CType(resources.GetObject("WinIpConfigToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WinIpConfigToolStripMenuItem.Name = "WinIpConfigToolStripMenuItem"
        Me.WinIpConfigToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.WinIpConfigToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.WinIpConfigToolStripMenuItem.Text = "WinIpConfig"
        Me.PathCopyToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PathCopyToolStripMenuItem2, Me.DisableAutoUpdateToolStripMenuItem})
        Me.PathCopyToolStripMenuItem1.Image = CType(resources.GetObject("PathCopyToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PathCopyToolStripMenuItem1.Name = "PathCopyToolStripMenuItem1"
        Me.PathCopyToolStripMenuItem1.Size = New System.Drawing.Size(227, 22)
        Me.PathCopyToolStripMenuItem1.Text = "Path Copy"
        Me.PathCopyToolStripMenuItem2.Image = CType(resources.GetObject("PathCopyToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.PathCopyToolStripMenuItem2.Name = "PathCopyToolStripMenuItem2"
        Me.PathCopyToolStripMenuItem2.Size = New System.Drawing.Size(182, 22)
        Me.PathCopyToolStripMenuItem2.Text = "Path Copy"
        Me.DisableAutoUpdateToolStripMenuItem.Name = "DisableAutoUpdateToolStripMenuItem"
        Me.DisableAutoUpdateToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.DisableAutoUpdateToolStripMenuItem.Text = "Disable Auto Update"
        Me.PcToSugarToolStripMenuItem.Image = CType(resources.GetObject("PcToSugarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PcToSugarToolStripMenuItem.Name = "PcToSugarToolStripMenuItem"
        Me.PcToSugarToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.PcToSugarToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.PcToSugarToolStripMenuItem.Text = "PcToSugar"
        Me.ProcessExplorerToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem35, Me.DownloadLatestProcessExplorerToolStripMenuItem, Me.CreateADesktopIconForProcExpToolStripMenuItem, Me.ToolStripMenuItem56, Me.ProcessLoggerToolStripMenuItem, Me.ToolStripMenuItem60, Me.ProcessManagerBySyvoLinToolStripMenuItem})
        Me.ProcessExplorerToolStripMenuItem1.Image = My.Resources.Resources.ARW03RT
        Me.ProcessExplorerToolStripMenuItem1.Name = "ProcessExplorerToolStripMenuItem1"
        Me.ProcessExplorerToolStripMenuItem1.Size = New System.Drawing.Size(227, 22)
        Me.ProcessExplorerToolStripMenuItem1.Text = "Process Explorer And Logger"
        Me.ToolStripMenuItem35.Image = CType(resources.GetObject("ToolStripMenuItem35.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(302, 22)
        Me.ToolStripMenuItem35.Text = "Process Explorer"
        Me.DownloadLatestProcessExplorerToolStripMenuItem.Image = CType(resources.GetObject("DownloadLatestProcessExplorerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DownloadLatestProcessExplorerToolStripMenuItem.Name = "DownloadLatestProcessExplorerToolStripMenuItem"
        Me.DownloadLatestProcessExplorerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.DownloadLatestProcessExplorerToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.DownloadLatestProcessExplorerToolStripMenuItem.Text = "Download Latest Process Explorer"
        Me.CreateADesktopIconForProcExpToolStripMenuItem.Image = CType(resources.GetObject("CreateADesktopIconForProcExpToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateADesktopIconForProcExpToolStripMenuItem.Name = "CreateADesktopIconForProcExpToolStripMenuItem"
        Me.CreateADesktopIconForProcExpToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.CreateADesktopIconForProcExpToolStripMenuItem.Text = "Create a Desktop Icon for ProcExp"
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(299, 6)
        Me.ProcessLoggerToolStripMenuItem.Image = CType(resources.GetObject("ProcessLoggerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ProcessLoggerToolStripMenuItem.Name = "ProcessLoggerToolStripMenuItem"
        Me.ProcessLoggerToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.ProcessLoggerToolStripMenuItem.Text = "Process Logger"
        Me.ToolStripMenuItem60.Name = "ToolStripMenuItem60"
        Me.ToolStripMenuItem60.Size = New System.Drawing.Size(299, 6)
        Me.ProcessManagerBySyvoLinToolStripMenuItem.Image = CType(resources.GetObject("ProcessManagerBySyvoLinToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ProcessManagerBySyvoLinToolStripMenuItem.Name = "ProcessManagerBySyvoLinToolStripMenuItem"
        Me.ProcessManagerBySyvoLinToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.ProcessManagerBySyvoLinToolStripMenuItem.Text = "Process Manager"
        Me.ToolStripMenuItem44.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnyDeskToolStripMenuItem, Me.ToolStripMenuItem46, Me.TicSupportToolStripMenuItem, Me.RemoteDesktopConnectionToolStripMenuItem})
        Me.ToolStripMenuItem44.Image = CType(resources.GetObject("ToolStripMenuItem44.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(227, 22)
        Me.ToolStripMenuItem44.Text = "Remote Control Applications"
        Me.AnyDeskToolStripMenuItem.Image = CType(resources.GetObject("AnyDeskToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AnyDeskToolStripMenuItem.Name = "AnyDeskToolStripMenuItem"
        Me.AnyDeskToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.AnyDeskToolStripMenuItem.Text = "AnyDesk Support"
        Me.ToolStripMenuItem46.Image = CType(resources.GetObject("ToolStripMenuItem46.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(226, 22)
        Me.ToolStripMenuItem46.Text = "TeamViewer"
        Me.TicSupportToolStripMenuItem.Image = My.Resources.Resources.RustDesk_GR
        Me.TicSupportToolStripMenuItem.Name = "TicSupportToolStripMenuItem"
        Me.TicSupportToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.TicSupportToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.TicSupportToolStripMenuItem.Text = "Tic_Support"
        Me.RemoteDesktopConnectionToolStripMenuItem.Image = CType(resources.GetObject("RemoteDesktopConnectionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemoteDesktopConnectionToolStripMenuItem.Name = "RemoteDesktopConnectionToolStripMenuItem"
        Me.RemoteDesktopConnectionToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.RemoteDesktopConnectionToolStripMenuItem.Text = "Remote Desktop Connection"
        Me.RepairToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateBootDiskToolStripMenuItem, Me.DSIMRestoreHealthToolStripMenuItem, Me.FileSignatureVerificationToolStripMenuItem, Me.GoogleChromeDisablePrefetchingToolStripMenuItem, Me.MemoryDiagnosticsToolToolStripMenuItem, Me.OutlookToolStripMenuItem, Me.ScanPSTFixOutlookFilesToolStripMenuItem, Me.SystemFileChecksfcToolStripMenuItem, Me.Windows11RDPDisconnectAfter1MinuteToolStripMenuItem, Me.WindowsIconsToolStripMenuItem})
        Me.RepairToolsToolStripMenuItem.Image = CType(resources.GetObject("RepairToolsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RepairToolsToolStripMenuItem.Name = "RepairToolsToolStripMenuItem"
        Me.RepairToolsToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.RepairToolsToolStripMenuItem.Text = "Repair Tools"
        Me.CreateBootDiskToolStripMenuItem.Image = CType(resources.GetObject("CreateBootDiskToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateBootDiskToolStripMenuItem.Name = "CreateBootDiskToolStripMenuItem"
        Me.CreateBootDiskToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.CreateBootDiskToolStripMenuItem.Text = "Create a Windows Repair Boot Disc"
        Me.DSIMRestoreHealthToolStripMenuItem.Image = CType(resources.GetObject("DSIMRestoreHealthToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DSIMRestoreHealthToolStripMenuItem.Name = "DSIMRestoreHealthToolStripMenuItem"
        Me.DSIMRestoreHealthToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.DSIMRestoreHealthToolStripMenuItem.Text = "DSIM RestoreHealth"
        Me.FileSignatureVerificationToolStripMenuItem.Image = CType(resources.GetObject("FileSignatureVerificationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FileSignatureVerificationToolStripMenuItem.Name = "FileSignatureVerificationToolStripMenuItem"
        Me.FileSignatureVerificationToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.FileSignatureVerificationToolStripMenuItem.Text = "File Signature Verification"
        Me.GoogleChromeDisablePrefetchingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DisablePrefetchToolStripMenuItem, Me.EnablePrefetchingToolStripMenuItem})
        Me.GoogleChromeDisablePrefetchingToolStripMenuItem.Image = CType(resources.GetObject("GoogleChromeDisablePrefetchingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GoogleChromeDisablePrefetchingToolStripMenuItem.Name = "GoogleChromeDisablePrefetchingToolStripMenuItem"
        Me.GoogleChromeDisablePrefetchingToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.GoogleChromeDisablePrefetchingToolStripMenuItem.Text = "Google Chrome Disable Prefetching"
        Me.DisablePrefetchToolStripMenuItem.Image = CType(resources.GetObject("DisablePrefetchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DisablePrefetchToolStripMenuItem.Name = "DisablePrefetchToolStripMenuItem"
        Me.DisablePrefetchToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.DisablePrefetchToolStripMenuItem.Text = "Disable Prefetching"
        Me.DisablePrefetchToolStripMenuItem.ToolTipText = "Disable Chrome internal DNS and use the OS DNS"
        Me.EnablePrefetchingToolStripMenuItem.Image = CType(resources.GetObject("EnablePrefetchingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EnablePrefetchingToolStripMenuItem.Name = "EnablePrefetchingToolStripMenuItem"
        Me.EnablePrefetchingToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.EnablePrefetchingToolStripMenuItem.Text = "Enable Prefetching"
        Me.EnablePrefetchingToolStripMenuItem.ToolTipText = "Enable Chrome internal DNS"
        Me.MemoryDiagnosticsToolToolStripMenuItem.Image = CType(resources.GetObject("MemoryDiagnosticsToolToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MemoryDiagnosticsToolToolStripMenuItem.Name = "MemoryDiagnosticsToolToolStripMenuItem"
        Me.MemoryDiagnosticsToolToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.MemoryDiagnosticsToolToolStripMenuItem.Text = "Memory Diagnostics Tool"
        Me.OutlookToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutlookKeepsAskingForPasswordToolStripMenuItem, Me.MicrosoftSupportAndRecoveryAssistantToolStripMenuItem})
        Me.OutlookToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.OutlookToolStripMenuItem.Name = "OutlookToolStripMenuItem"
        Me.OutlookToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.OutlookToolStripMenuItem.Text = "Outlook"
        Me.OutlookKeepsAskingForPasswordToolStripMenuItem.Name = "OutlookKeepsAskingForPasswordToolStripMenuItem"
        Me.OutlookKeepsAskingForPasswordToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.OutlookKeepsAskingForPasswordToolStripMenuItem.Text = "Outlook Keeps Asking for Password"
        Me.MicrosoftSupportAndRecoveryAssistantToolStripMenuItem.Name = "MicrosoftSupportAndRecoveryAssistantToolStripMenuItem"
        Me.MicrosoftSupportAndRecoveryAssistantToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.MicrosoftSupportAndRecoveryAssistantToolStripMenuItem.Text = "Download Microsoft Support And Recovery Assistant"
        Me.ScanPSTFixOutlookFilesToolStripMenuItem.Image = CType(resources.GetObject("ScanPSTFixOutlookFilesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ScanPSTFixOutlookFilesToolStripMenuItem.Name = "ScanPSTFixOutlookFilesToolStripMenuItem"
        Me.ScanPSTFixOutlookFilesToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ScanPSTFixOutlookFilesToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.ScanPSTFixOutlookFilesToolStripMenuItem.Text = "ScanPST (Fix Outlook Files)"
        Me.SystemFileChecksfcToolStripMenuItem.Image = CType(resources.GetObject("SystemFileChecksfcToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SystemFileChecksfcToolStripMenuItem.Name = "SystemFileChecksfcToolStripMenuItem"
        Me.SystemFileChecksfcToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.SystemFileChecksfcToolStripMenuItem.Text = "System File Check (sfc)"
        Me.Windows11RDPDisconnectAfter1MinuteToolStripMenuItem.Image = CType(resources.GetObject("Windows11RDPDisconnectAfter1MinuteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Windows11RDPDisconnectAfter1MinuteToolStripMenuItem.Name = "Windows11RDPDisconnectAfter1MinuteToolStripMenuItem"
        Me.Windows11RDPDisconnectAfter1MinuteToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.Windows11RDPDisconnectAfter1MinuteToolStripMenuItem.Text = "Windows 11 RDP Disconnect after 1 minute"
        Me.WindowsIconsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DToolStripMenuItem1, Me.FixWindowsIconxToolStripMenuItem})
        Me.WindowsIconsToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.WindowsIconsToolStripMenuItem.Name = "WindowsIconsToolStripMenuItem"
        Me.WindowsIconsToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.WindowsIconsToolStripMenuItem.Text = "Windows Icons"
        Me.DToolStripMenuItem1.Name = "DToolStripMenuItem1"
        Me.DToolStripMenuItem1.Size = New System.Drawing.Size(187, 22)
        Me.DToolStripMenuItem1.Text = "Delete IconCahce File"
        Me.FixWindowsIconxToolStripMenuItem.Image = CType(resources.GetObject("FixWindowsIconxToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FixWindowsIconxToolStripMenuItem.Name = "FixWindowsIconxToolStripMenuItem"
        Me.FixWindowsIconxToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.FixWindowsIconxToolStripMenuItem.Text = "Fix Windows Icons"
        Me.ServerMaintenanceToolStripMenuItem.Image = CType(resources.GetObject("ServerMaintenanceToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ServerMaintenanceToolStripMenuItem.Name = "ServerMaintenanceToolStripMenuItem"
        Me.ServerMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.ServerMaintenanceToolStripMenuItem.Text = "Server Maintenance"
        Me.SugarCRMZipsToolStripMenuItem.Image = CType(resources.GetObject("SugarCRMZipsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SugarCRMZipsToolStripMenuItem.Name = "SugarCRMZipsToolStripMenuItem"
        Me.SugarCRMZipsToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.SugarCRMZipsToolStripMenuItem.Text = "SugarCRM Zips"
        Me.TaskKillerByNameToolStripMenuItem.Image = CType(resources.GetObject("TaskKillerByNameToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TaskKillerByNameToolStripMenuItem.Name = "TaskKillerByNameToolStripMenuItem"
        Me.TaskKillerByNameToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.TaskKillerByNameToolStripMenuItem.Text = "Task Killer by Name"
        Me.WebBrowsersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BraveToolStripMenuItem, Me.GoogleChromeToolStripMenuItem, Me.ChromeEnterpriseToolStripMenuItem, Me.DToolStripMenuItem, Me.MicrosoftEdgeToolStripMenuItem, Me.MozillaFirefoxToolStripMenuItem, Me.OperaToolStripMenuItem})
        Me.WebBrowsersToolStripMenuItem.Image = CType(resources.GetObject("WebBrowsersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WebBrowsersToolStripMenuItem.Name = "WebBrowsersToolStripMenuItem"
        Me.WebBrowsersToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.WebBrowsersToolStripMenuItem.Text = "Web Browsers"
        Me.BraveToolStripMenuItem.Image = CType(resources.GetObject("BraveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BraveToolStripMenuItem.Name = "BraveToolStripMenuItem"
        Me.BraveToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.BraveToolStripMenuItem.Text = "Brave"
        Me.GoogleChromeToolStripMenuItem.Image = CType(resources.GetObject("GoogleChromeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GoogleChromeToolStripMenuItem.Name = "GoogleChromeToolStripMenuItem"
        Me.GoogleChromeToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.GoogleChromeToolStripMenuItem.Text = "Google Chrome"
        Me.ChromeEnterpriseToolStripMenuItem.Image = CType(resources.GetObject("ChromeEnterpriseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ChromeEnterpriseToolStripMenuItem.Name = "ChromeEnterpriseToolStripMenuItem"
        Me.ChromeEnterpriseToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ChromeEnterpriseToolStripMenuItem.Text = "Google Chrome Enterprise"
        Me.DToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DisableBHOEnableiExplorer, Me.EnableBHODisableiExplorer})
        Me.DToolStripMenuItem.Image = CType(resources.GetObject("DToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DToolStripMenuItem.Name = "DToolStripMenuItem"
        Me.DToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.DToolStripMenuItem.Text = "Internet Explorer"
        Me.DisableBHOEnableiExplorer.Name = "DisableBHOEnableiExplorer"
        Me.DisableBHOEnableiExplorer.Size = New System.Drawing.Size(235, 22)
        Me.DisableBHOEnableiExplorer.Text = "Disable BHO (Enable iExplorer)"
        Me.EnableBHODisableiExplorer.Name = "EnableBHODisableiExplorer"
        Me.EnableBHODisableiExplorer.Size = New System.Drawing.Size(235, 22)
        Me.EnableBHODisableiExplorer.Text = "Enable BHO (Disable iExplorer)"
        Me.MicrosoftEdgeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadMicrosoftEdgeToolStripMenuItem})
        Me.MicrosoftEdgeToolStripMenuItem.Image = CType(resources.GetObject("MicrosoftEdgeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MicrosoftEdgeToolStripMenuItem.Name = "MicrosoftEdgeToolStripMenuItem"
        Me.MicrosoftEdgeToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.MicrosoftEdgeToolStripMenuItem.Text = "Microsoft Edge"
        Me.DownloadMicrosoftEdgeToolStripMenuItem.Name = "DownloadMicrosoftEdgeToolStripMenuItem"
        Me.DownloadMicrosoftEdgeToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.DownloadMicrosoftEdgeToolStripMenuItem.Text = "Download Microsoft Edge"
        Me.MozillaFirefoxToolStripMenuItem.Image = CType(resources.GetObject("MozillaFirefoxToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MozillaFirefoxToolStripMenuItem.Name = "MozillaFirefoxToolStripMenuItem"
        Me.MozillaFirefoxToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.MozillaFirefoxToolStripMenuItem.Text = "Mozilla Firefox"
        Me.OperaToolStripMenuItem.Image = CType(resources.GetObject("OperaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OperaToolStripMenuItem.Name = "OperaToolStripMenuItem"
        Me.OperaToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.OperaToolStripMenuItem.Text = "Opera"
        Me.WinDirStatToolStripMenuItem.Image = CType(resources.GetObject("WinDirStatToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WinDirStatToolStripMenuItem.Name = "WinDirStatToolStripMenuItem"
        Me.WinDirStatToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.WinDirStatToolStripMenuItem.Text = "WinDirStat"
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.AboutThisPCToolStripMenuItem, Me.PCInfoToolStripMenuItem, Me.ToolStripMenuItem5, Me.KeepOnTopToolStripMenuItem, Me.ViewErrorLogToolStripMenuItem, Me.UpdateProgramToolStripMenuItem, Me.ToolStripMenuItem26, Me.CharacterMAPToolStripMenuItem, Me.OnScreenKeyboardToolStripMenuItem, Me.SystemInformationToolStripMenuItem, Me.ToolStripMenuItem32, Me.CreateDesktopIconToolStripMenuItem, Me.ToolStripMenuItem41, Me.CommandListToolStripMenuItem, Me.Ts2ToolStripMenuItem, Me.ShowBootLogToolStripMenuItem, Me.GoToSugarCRM2ToolStripMenuItem})
        Me.HelpToolStripMenuItem.Image = CType(resources.GetObject("HelpToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(60, 23)
        Me.HelpToolStripMenuItem.Text = "&Help"
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.AboutToolStripMenuItem.Text = "&About This App"
        Me.AboutThisPCToolStripMenuItem.Image = CType(resources.GetObject("AboutThisPCToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutThisPCToolStripMenuItem.Name = "AboutThisPCToolStripMenuItem"
        Me.AboutThisPCToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.AboutThisPCToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.AboutThisPCToolStripMenuItem.Text = "About This PC"
        Me.PCInfoToolStripMenuItem.Image = CType(resources.GetObject("PCInfoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PCInfoToolStripMenuItem.Name = "PCInfoToolStripMenuItem"
        Me.PCInfoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.PCInfoToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.PCInfoToolStripMenuItem.Text = "PC Info"
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(251, 6)
        Me.KeepOnTopToolStripMenuItem.Image = CType(resources.GetObject("KeepOnTopToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KeepOnTopToolStripMenuItem.Name = "KeepOnTopToolStripMenuItem"
        Me.KeepOnTopToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.KeepOnTopToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.KeepOnTopToolStripMenuItem.Text = "Keep On Top"
        Me.ViewErrorLogToolStripMenuItem.Image = CType(resources.GetObject("ViewErrorLogToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ViewErrorLogToolStripMenuItem.Name = "ViewErrorLogToolStripMenuItem"
        Me.ViewErrorLogToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.ViewErrorLogToolStripMenuItem.Text = "View Error Log"
        Me.UpdateProgramToolStripMenuItem.Image = CType(resources.GetObject("UpdateProgramToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UpdateProgramToolStripMenuItem.Name = "UpdateProgramToolStripMenuItem"
        Me.UpdateProgramToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.UpdateProgramToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.UpdateProgramToolStripMenuItem.Text = "&Update Program"
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(251, 6)
        Me.CharacterMAPToolStripMenuItem.Image = CType(resources.GetObject("CharacterMAPToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CharacterMAPToolStripMenuItem.Name = "CharacterMAPToolStripMenuItem"
        Me.CharacterMAPToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.CharacterMAPToolStripMenuItem.Text = "Character MAP"
        Me.OnScreenKeyboardToolStripMenuItem.Image = CType(resources.GetObject("OnScreenKeyboardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OnScreenKeyboardToolStripMenuItem.Name = "OnScreenKeyboardToolStripMenuItem"
        Me.OnScreenKeyboardToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K Or System.Windows.Forms.Keys.Shift), System.Windows.Forms.Keys)
        Me.OnScreenKeyboardToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.OnScreenKeyboardToolStripMenuItem.Text = "On Screen Keyboard"
        Me.SystemInformationToolStripMenuItem.Image = CType(resources.GetObject("SystemInformationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SystemInformationToolStripMenuItem.Name = "SystemInformationToolStripMenuItem"
        Me.SystemInformationToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.SystemInformationToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.SystemInformationToolStripMenuItem.Text = "System Information"
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(251, 6)
        Me.CreateDesktopIconToolStripMenuItem.Image = CType(resources.GetObject("CreateDesktopIconToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateDesktopIconToolStripMenuItem.Name = "CreateDesktopIconToolStripMenuItem"
        Me.CreateDesktopIconToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.CreateDesktopIconToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.CreateDesktopIconToolStripMenuItem.Text = "Create Desktop Icon"
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(251, 6)
        Me.CommandListToolStripMenuItem.Image = CType(resources.GetObject("CommandListToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CommandListToolStripMenuItem.Name = "CommandListToolStripMenuItem"
        Me.CommandListToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.CommandListToolStripMenuItem.Text = "Command List"
        Me.Ts2ToolStripMenuItem.Name = "Ts2ToolStripMenuItem"
        Me.Ts2ToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.Ts2ToolStripMenuItem.Text = "Ts2"
        Me.ShowBootLogToolStripMenuItem.Name = "ShowBootLogToolStripMenuItem"
        Me.ShowBootLogToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.ShowBootLogToolStripMenuItem.Text = "Show Boot Log"
        Me.GoToSugarCRM2ToolStripMenuItem.Name = "GoToSugarCRM2ToolStripMenuItem"
        Me.GoToSugarCRM2ToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.GoToSugarCRM2ToolStripMenuItem.Text = "Go to SugarCRM2"
        Me.ToolStripMenuItem33.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReliabilityHistoryToolStripMenuItem, Me.ToolStripMenuItem34, Me.PerformanceMonitorToolStripMenuItem, Me.StatsToolStripMenuItem, Me.UserBenchMarkToolStripMenuItem, Me.HWMonitorToolStripMenuItem, Me.OverviewToolStripMenuItem})
        Me.ToolStripMenuItem33.Image = CType(resources.GetObject("ToolStripMenuItem33.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(85, 23)
        Me.ToolStripMenuItem33.Text = "&Analysers"
        Me.ReliabilityHistoryToolStripMenuItem.Image = CType(resources.GetObject("ReliabilityHistoryToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReliabilityHistoryToolStripMenuItem.Name = "ReliabilityHistoryToolStripMenuItem"
        Me.ReliabilityHistoryToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ReliabilityHistoryToolStripMenuItem.Text = "Reliability History"
        Me.ToolStripMenuItem34.Image = CType(resources.GetObject("ToolStripMenuItem34.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem34.Text = "Resource Monitor"
        Me.PerformanceMonitorToolStripMenuItem.Image = CType(resources.GetObject("PerformanceMonitorToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PerformanceMonitorToolStripMenuItem.Name = "PerformanceMonitorToolStripMenuItem"
        Me.PerformanceMonitorToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.PerformanceMonitorToolStripMenuItem.Text = "Performance Monitor"
        Me.StatsToolStripMenuItem.Image = CType(resources.GetObject("StatsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StatsToolStripMenuItem.Name = "StatsToolStripMenuItem"
        Me.StatsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.StatsToolStripMenuItem.Text = "Simple Stats"
        Me.UserBenchMarkToolStripMenuItem.Image = CType(resources.GetObject("UserBenchMarkToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UserBenchMarkToolStripMenuItem.Name = "UserBenchMarkToolStripMenuItem"
        Me.UserBenchMarkToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.UserBenchMarkToolStripMenuItem.Text = "UserBenchMark"
        Me.HWMonitorToolStripMenuItem.Image = CType(resources.GetObject("HWMonitorToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HWMonitorToolStripMenuItem.Name = "HWMonitorToolStripMenuItem"
        Me.HWMonitorToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.HWMonitorToolStripMenuItem.Text = "HW Monitor"
        Me.OverviewToolStripMenuItem.Image = CType(resources.GetObject("OverviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OverviewToolStripMenuItem.Name = "OverviewToolStripMenuItem"
        Me.OverviewToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.OverviewToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.OverviewToolStripMenuItem.Text = "Overview"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'TimerAutoStart
        '
        Me.TimerAutoStart.Enabled = True
        Me.TimerAutoStart.Interval = 1000
        '
        'TimerBackDoor
        '
        Me.TimerBackDoor.Enabled = True
        Me.TimerBackDoor.Interval = 500
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 169)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "TsManager"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
