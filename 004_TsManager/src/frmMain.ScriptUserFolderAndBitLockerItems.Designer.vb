Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents SmartwizardDiscoveryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExchangeServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QueueViewerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerShellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsStoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GRWinUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem62 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UsingVBScriptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstallScheduledScriptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveScheduledScriptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSciptFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WriteWindowsUpdateScriptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem63 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UsingPowerShellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem64 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MyLookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem65 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WindowsFAXAndScanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JavaScriptCleanupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MicrosoftOffice2016ProPlusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrenchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MicrosoftOffice365ProPlusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrenchToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Windows11MediaCreationToolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListActiveUsersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenseActivationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrowseUserFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem66 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DesktopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendToToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DriveEncryptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BitLockerManageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListEncryptedDrivesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllowBitLockerNoTPMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem67 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InstallGpeditmscInWindowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OverviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpecialRemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
