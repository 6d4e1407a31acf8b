Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents NetworkCardInformationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HideADriveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem49 As ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DefaultApplicationsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisplayScreensToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PowerAndSleepToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BatteryUsageByApplicationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StorageChangeWhereNewContentIsSavedToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StorageChangeHowWeFreeUpSpaceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutThisPCToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BluetoothOtherDevicesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NetworkInternetStatusToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DelayedLogOffToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExtrasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StepsRecorderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RepairToolsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CreateBootDiskToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SystemFileChecksfcToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FileSignatureVerificationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MemoryDiagnosticsToolToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CreateLogOffIconOnDesktopToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AdjustTimeAndTimeZoneToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem50 As ToolStripSeparator
    Friend WithEvents SetUserModeToINSTALLToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ShowOrHideUsersFromLoginScreenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PartitionWizardToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MTUFixToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ApplicationDPIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ProgressBar1 As ToolStripProgressBar
    Friend WithEvents MyRoboCopyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ApplicationsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Office365OnlineToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NetworkCardsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem48 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem36 As ToolStripMenuItem
    Friend WithEvents HostsFileEditToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UserBenchMarkToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GoogleChromeDisablePrefetchingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisablePrefetchToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EnablePrefetchingToolStripMenuItem As ToolStripMenuItem
End Class
