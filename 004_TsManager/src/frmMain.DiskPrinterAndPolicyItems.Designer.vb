Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents DiskCleanupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiskCleanupToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiskManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintersDriversAndPortsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DevicesAndPrintersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrinterPortsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSpoolerCacheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupPoliciesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocalGroupPoliciesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocalSecurityPolicyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResultantSetOfPolicyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupPolicyManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GPUpdateForceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CertificatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CertificateManagerLocalMachine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CertificateManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TerminalServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoneAdministratorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DHCPServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProcessExplorerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadLatestProcessExplorerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemPerformanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DNSManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblUpTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PcToSugarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetNetworknetshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LexmarkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPUtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearAllTempFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CommandListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DriveMapperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DisableMinimizeOnShakeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
