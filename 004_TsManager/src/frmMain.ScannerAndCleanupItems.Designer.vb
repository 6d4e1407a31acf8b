Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenWindowsExplorerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ServerManagerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents mnuShowMemoryUsage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllDisconnectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllButDisconnectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetIformationManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvancedSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblArchitecture As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CreateDesktopIconToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WinDirStatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PathCopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComputerPropertiesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesktopResolutionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerShellToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesktopIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NetworkScannersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvancedIPScannerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvancedPortScannerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PinGuyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerformanceOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClassicShellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SugarCRMZipsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IdentifyUsersInRegistryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CleanupToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CCleanerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteTempIntrnFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WinIpConfigToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PuttyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserSessionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableHibernateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisableHibernateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScreensaverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
