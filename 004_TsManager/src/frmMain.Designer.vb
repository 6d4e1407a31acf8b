Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DisconnectUsersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogUserOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SendMessageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BrowseUserFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem66 = New System.Windows.Forms.ToolStripSeparator()
        Me.AppDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesktopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowRunningTasksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblLogOffIn_Seperator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblLogOffIn_Label = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblLogOffIn_Text = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblWindowsVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblArchitecture = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblUpTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblBackDoor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuComputer = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandPromptUserLevelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenWindowsExplorerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripSeparator()
        Me.StartTsManagerAutomaticallyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAutoStartTaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.LockSessionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LockAndCloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem57 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem58 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOffInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.RestartWindowsForceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplayShutdownGUIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScheduleRestartOrShutDownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScheduleRestartOrShutDownToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteScheduledTaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DelayedLogOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HacksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtServer = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem43 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowColumnsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectNoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllDisconnectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllButDisconnectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator()
        Me.DisableAutoRefreshToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableAutoRefreshToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator()
        Me.cboRefreshRate = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuShowMemoryUsage = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllTasksGodModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CertificatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CertificateManagerLocalMachine = New System.Windows.Forms.ToolStripMenuItem()
        Me.CertificateManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem61 = New System.Windows.Forms.ToolStripSeparator()
        Me.ApplyCertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServerManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComputerPropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComputerPropertiesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem70 = New System.Windows.Forms.ToolStripSeparator()
        Me.RenameComputerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveFromDomainToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeviceManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DHCPServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiskCleanupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiskManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiskCleanupToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideADriveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DNSManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EventViewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExchangeServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QueueViewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerShellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetIformationManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetInformationManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableTLS12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MsconfigexeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetworkCardsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupPoliciesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupPolicyManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocalGroupPoliciesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocalSecurityPolicyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoneAdministratorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResultantSetOfPolicyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.GPUpdateForceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem67 = New System.Windows.Forms.ToolStripSeparator()
        Me.InstallGpeditmscInWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatteryUsageByApplicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerAndSleepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem42 = New System.Windows.Forms.ToolStripSeparator()
        Me.EnableHibernateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisableHibernateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerShellToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintersDriversAndPortsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DevicesAndPrintersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintServerPropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrinterPortsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSpoolerCacheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LexmarkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPUtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServerManagerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemPerformanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerminalServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoteDesktopLogonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem50 = New System.Windows.Forms.ToolStripSeparator()
        Me.SetUserModeToINSTALLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsActivationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DriveEncryptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BitLockerManageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListEncryptedDrivesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllowBitLockerNoTPMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PerformanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDefrag = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefragglerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiskCleanupToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsDefenderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsExplorerStartupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsFirewallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsFirewallToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsStoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ControlPanelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActionCenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdministrativeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplaySwitchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetPropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirewallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsFirewallToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexingOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MouseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisableMinimizeOnShakeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableMinimizeOnShakeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PerformanceOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramsAndFeaturesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramsAndFeaturesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionalFeaturesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpecialRemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftPhoneLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftPeopleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftPrint3DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Microsoft3DViewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftXboxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegionAndLanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddRemoveLanguagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BluetoothOtherDevicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultApplicationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplayScreensToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StorageChangeHowWeFreeUpSpaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StorageChangeWhereNewContentIsSavedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StorageUsageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetworkInternetStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsDisplayLanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApplicationInStartupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowSecondsInTrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScreensaverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdjustTimeAndTimeZoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsActivationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesktopResolutionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesktopIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.TaskSchedulerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripSeparator()
        Me.CreateRestorePointToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemRestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator()
        Me.WindowsUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GRWinUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem62 = New System.Windows.Forms.ToolStripSeparator()
        Me.UsingVBScriptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstallScheduledScriptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveScheduledScriptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem63 = New System.Windows.Forms.ToolStripSeparator()
        Me.WriteWindowsUpdateScriptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditSciptFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripSeparator()
        Me.UsingPowerShellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenWindowsUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisableWindowsUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsBorderWidthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListActiveUsersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DisplaySettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvanceGraphicsPerformanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurnSystemIconsONOrOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsBorderWidthToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsDisplayLanguageToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowOrHideSecondsInSystemTrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisableToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem68 = New System.Windows.Forms.ToolStripSeparator()
        Me.AllowAutoLoginWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllowPasswordlessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisablePasswordlessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedUserAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateLocalUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserAccountControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserSessionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripSeparator()
        Me.CreateLogOffIconOnDesktopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppsInStartupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteTeamsStartupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IdentifyUsersInRegistryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OfficeDesktopIconsCreationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowOrHideUsersFromLoginScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurnONOrOffUnderlineAccessKeyShortcutsInMenusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurnONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurnOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserPasswordSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem64 = New System.Windows.Forms.ToolStripSeparator()
        Me.MyLookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecurityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsDefenderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainFormsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AVGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MalwarebytesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TotalAVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PCProtectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem69 = New System.Windows.Forms.ToolStripSeparator()
        Me.MaliciousSoftwareRemovalToolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApplicationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BelarcAdvisorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FoxitReaderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem71 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadLangugaesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HDTuneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MalwareApplicationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MalewareBytesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrendMicroWFBSPortalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftOffice2016ProPlusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrenchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftOfficeDownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadFrenchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadEnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftOffice2021ProPlusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadFrenchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadEnglishToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftOffice365ProPlusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrenchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Office365OnlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenseActivationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotepadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VmWareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VSphereClientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem59 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Windows10MediaCreationToolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Windows11MediaCreationToolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem65 = New System.Windows.Forms.ToolStripSeparator()
        Me.WindowsFAXAndScanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HPScanExtendedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchiversToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WinRARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WinZIPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutorunsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupSoftwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAomeiBackupper = New System.Windows.Forms.ToolStripMenuItem()
        Me.SnapshotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem73 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem74 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem54 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SnapshotLoaderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrueImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForStationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupAndRestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateASystemRepairDiscToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupServerBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem72 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanupToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CCleanerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllTempFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem51 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem55 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteTempIntrnFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DISM_ResetBase = New System.Windows.Forms.ToolStripMenuItem()
        Me.JavaScriptCleanupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClassicShellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApplicationDPIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DriveMapperToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GRESXiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GRProcControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TicSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GRResetEvalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyRoboCopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenHardwareMonitorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartitionWizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiceCheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StepsRecorderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftNETToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem52 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem53 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveUserFoldersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultimediaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AudacityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MediaPlayerClassicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableWindowsPhotoViewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetworkScannersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedIPScannerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedPortScannerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripSeparator()
        Me.CertifyTheWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DriveMapperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExternalIPCheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileZillaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileZillaServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlushDNSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GRNetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HostsFileEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MTUFixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetGearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmartControlCenterManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmartwizardDiscoveryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetworkCardInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PinGuyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PuttyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetNetworknetshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeedTestByOoklaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WinBoxMikrotikToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WinIpConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PathCopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PathCopyToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisableAutoUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PcToSugarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProcessExplorerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadLatestProcessExplorerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateADesktopIconForProcExpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem56 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProcessLoggerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem60 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProcessManagerBySyvoLinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem44 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnyDeskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DorraLinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoteDesktopConnectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepairToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateBootDiskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DSIMRestoreHealthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileSignatureVerificationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoogleChromeDisablePrefetchingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisablePrefetchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnablePrefetchingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MemoryDiagnosticsToolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutlookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutlookKeepsAskingForPasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftSupportAndRecoveryAssistantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScanPSTFixOutlookFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemFileChecksfcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Windows11RDPDisconnectAfter1MinuteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FixWindowsIconxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServerMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SugarCRMZipsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TaskKillerByNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebBrowsersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BraveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoogleChromeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChromeEnterpriseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisableBHOEnableiExplorer = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableBHODisableiExplorer = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrosoftEdgeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadMicrosoftEdgeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MozillaFirefoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WinDirStatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutThisPCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PCInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.KeepOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewErrorLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripSeparator()
        Me.CharacterMAPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnScreenKeyboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripSeparator()
        Me.CreateDesktopIconToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommandListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ts2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowBootLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoToSugarCRM2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReliabilityHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PerformanceMonitorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserBenchMarkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HWMonitorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OverviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerAutoStart = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBackDoor = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(1000, 122)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DisconnectUsersToolStripMenuItem, Me.LogUserOFFToolStripMenuItem, Me.ToolStripMenuItem1, Me.SendMessageToolStripMenuItem, Me.ToolStripMenuItem2, Me.BrowseUserFolderToolStripMenuItem, Me.ShowRunningTasksToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(182, 126)
        '
        'DisconnectUsersToolStripMenuItem
        '
        Me.DisconnectUsersToolStripMenuItem.Name = "DisconnectUsersToolStripMenuItem"
        Me.DisconnectUsersToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.DisconnectUsersToolStripMenuItem.Text = "Disconnect"
        '
        'LogUserOFFToolStripMenuItem
        '
        Me.LogUserOFFToolStripMenuItem.Name = "LogUserOFFToolStripMenuItem"
        Me.LogUserOFFToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.LogUserOFFToolStripMenuItem.Text = "Log OFF"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(178, 6)
        '
        'SendMessageToolStripMenuItem
        '
        Me.SendMessageToolStripMenuItem.Name = "SendMessageToolStripMenuItem"
        Me.SendMessageToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.SendMessageToolStripMenuItem.Text = "Send Message"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(178, 6)
        '
        'BrowseUserFolderToolStripMenuItem
        '
        Me.BrowseUserFolderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserFolderToolStripMenuItem, Me.ToolStripMenuItem66, Me.AppDataToolStripMenuItem, Me.DesktopToolStripMenuItem, Me.DocumentsToolStripMenuItem, Me.SendToToolStripMenuItem, Me.StartupToolStripMenuItem})
        Me.BrowseUserFolderToolStripMenuItem.Name = "BrowseUserFolderToolStripMenuItem"
        Me.BrowseUserFolderToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.BrowseUserFolderToolStripMenuItem.Text = "Browse User Folder"
        '
        'UserFolderToolStripMenuItem
        '
        Me.UserFolderToolStripMenuItem.Name = "UserFolderToolStripMenuItem"
        Me.UserFolderToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.UserFolderToolStripMenuItem.Text = "User Folder"
        '
        'ToolStripMenuItem66
        '
        Me.ToolStripMenuItem66.Name = "ToolStripMenuItem66"
        Me.ToolStripMenuItem66.Size = New System.Drawing.Size(132, 6)
        '
        'AppDataToolStripMenuItem
        '
        Me.AppDataToolStripMenuItem.Name = "AppDataToolStripMenuItem"
        Me.AppDataToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.AppDataToolStripMenuItem.Text = "AppData"
        '
        'DesktopToolStripMenuItem
        '
        Me.DesktopToolStripMenuItem.Name = "DesktopToolStripMenuItem"
        Me.DesktopToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.DesktopToolStripMenuItem.Text = "Desktop"
        '
        'DocumentsToolStripMenuItem
        '
        Me.DocumentsToolStripMenuItem.Name = "DocumentsToolStripMenuItem"
        Me.DocumentsToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.DocumentsToolStripMenuItem.Text = "Documents"
        '
        'SendToToolStripMenuItem
        '
        Me.SendToToolStripMenuItem.Name = "SendToToolStripMenuItem"
        Me.SendToToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.SendToToolStripMenuItem.Text = "Send To"
        '
        'StartupToolStripMenuItem
        '
        Me.StartupToolStripMenuItem.Name = "StartupToolStripMenuItem"
        Me.StartupToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.StartupToolStripMenuItem.Text = "Startup"
        '
        'ShowRunningTasksToolStripMenuItem
        '
        Me.ShowRunningTasksToolStripMenuItem.Name = "ShowRunningTasksToolStripMenuItem"
        Me.ShowRunningTasksToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ShowRunningTasksToolStripMenuItem.Text = "Show Running Tasks"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblTime, Me.lblLogOffIn_Seperator, Me.lblLogOffIn_Label, Me.lblLogOffIn_Text, Me.ToolStripStatusLabel1, Me.lblListCount, Me.ToolStripStatusLabel2, Me.lblStatus, Me.ProgressBar1, Me.ToolStripStatusLabel4, Me.lblWindowsVersion, Me.lblArchitecture, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6, Me.lblUpTime, Me.ToolStripStatusLabel3, Me.lblBackDoor})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 147)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1000, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblTime
        '
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(110, 17)
        Me.lblTime.Text = "0000-00-00 00:00:00"
        '
        'lblLogOffIn_Seperator
        '
        Me.lblLogOffIn_Seperator.Name = "lblLogOffIn_Seperator"
        Me.lblLogOffIn_Seperator.Size = New System.Drawing.Size(10, 17)
        Me.lblLogOffIn_Seperator.Text = "|"
        '
        'lblLogOffIn_Label
        '
        Me.lblLogOffIn_Label.Name = "lblLogOffIn_Label"
        Me.lblLogOffIn_Label.Size = New System.Drawing.Size(87, 17)
        Me.lblLogOffIn_Label.Text = "Logging Off In:"
        '
        'lblLogOffIn_Text
        '
        Me.lblLogOffIn_Text.Name = "lblLogOffIn_Text"
        Me.lblLogOffIn_Text.Size = New System.Drawing.Size(13, 17)
        Me.lblLogOffIn_Text.Text = "0"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel1.Text = "|"
        '
        'lblListCount
        '
        Me.lblListCount.AutoToolTip = True
        Me.lblListCount.Name = "lblListCount"
        Me.lblListCount.Size = New System.Drawing.Size(73, 17)
        Me.lblListCount.Text = "List Count: 0"
        Me.lblListCount.ToolTipText = "List Count" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(135, 17)
        Me.lblStatus.Text = "Refreshing every second"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar1.Visible = False
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel4.Text = "|"
        '
        'lblWindowsVersion
        '
        Me.lblWindowsVersion.Name = "lblWindowsVersion"
        Me.lblWindowsVersion.Size = New System.Drawing.Size(13, 17)
        Me.lblWindowsVersion.Text = "0"
        '
        'lblArchitecture
        '
        Me.lblArchitecture.Name = "lblArchitecture"
        Me.lblArchitecture.Size = New System.Drawing.Size(29, 17)
        Me.lblArchitecture.Text = "N/A"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel5.Text = "|"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel6.Text = "Up Time:"
        '
        'lblUpTime
        '
        Me.lblUpTime.Name = "lblUpTime"
        Me.lblUpTime.Size = New System.Drawing.Size(29, 17)
        Me.lblUpTime.Text = "N/A"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'lblBackDoor
        '
        Me.lblBackDoor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBackDoor.Name = "lblBackDoor"
        Me.lblBackDoor.Size = New System.Drawing.Size(57, 17)
        Me.lblBackDoor.Text = "Backdoor"
        Me.lblBackDoor.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ListView2)
        Me.Panel1.Controls.Add(Me.ListView1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 122)
        Me.Panel1.TabIndex = 3
        '
        'ListView2
        '
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(200, 12)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(600, 56)
        Me.ListView2.TabIndex = 4
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ListView2.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'TimerRefresh
        '
        Me.TimerRefresh.Interval = 1000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuComputer, Me.txtServer, Me.ToolStripMenuItem43, Me.EditToolStripMenuItem, Me.FileToolStripMenuItem, Me.WindowsToolsToolStripMenuItem, Me.ToolStripMenuItem20, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ToolStripMenuItem33})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(3, 1, 0, 1)
        Me.MenuStrip1.Size = New System.Drawing.Size(1000, 25)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuComputer
        '
        Me.ToolStripMenuComputer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommandPromptUserLevelToolStripMenuItem, Me.ToolStripMenuItem30, Me.OpenWindowsExplorerToolStripMenuItem, Me.ToolStripMenuItem28, Me.StartTsManagerAutomaticallyToolStripMenuItem, Me.RemoveAutoStartTaskToolStripMenuItem, Me.ToolStripMenuItem4, Me.LockSessionToolStripMenuItem, Me.LockAndCloseToolStripMenuItem, Me.LogOffToolStripMenuItem, Me.ToolStripMenuItem10, Me.RestartWindowsForceToolStripMenuItem, Me.DisplayShutdownGUIToolStripMenuItem, Me.ScheduleRestartOrShutDownToolStripMenuItem, Me.ToolStripMenuItem11, Me.ExitProgramToolStripMenuItem, Me.HacksToolStripMenuItem})
        Me.ToolStripMenuComputer.Image = CType(resources.GetObject("ToolStripMenuComputer.Image"), System.Drawing.Image)
        Me.ToolStripMenuComputer.Name = "ToolStripMenuComputer"
        Me.ToolStripMenuComputer.Size = New System.Drawing.Size(92, 23)
        Me.ToolStripMenuComputer.Text = "&Computer:"
        Me.ToolStripMenuComputer.ToolTipText = "Explorer / Log Off / Restart / Exit"
        '
        'CommandPromptUserLevelToolStripMenuItem
        '
        Me.CommandPromptUserLevelToolStripMenuItem.Image = CType(resources.GetObject("CommandPromptUserLevelToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CommandPromptUserLevelToolStripMenuItem.Name = "CommandPromptUserLevelToolStripMenuItem"
        Me.CommandPromptUserLevelToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.CommandPromptUserLevelToolStripMenuItem.Text = "Command Prompt User Level"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Image = CType(resources.GetObject("ToolStripMenuItem30.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(259, 22)
        Me.ToolStripMenuItem30.Text = "Command Prompt"
        '
        'OpenWindowsExplorerToolStripMenuItem
        '
        Me.OpenWindowsExplorerToolStripMenuItem.Image = CType(resources.GetObject("OpenWindowsExplorerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenWindowsExplorerToolStripMenuItem.Name = "OpenWindowsExplorerToolStripMenuItem"
        Me.OpenWindowsExplorerToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.OpenWindowsExplorerToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.OpenWindowsExplorerToolStripMenuItem.Text = "Windows Explorer on C:\"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(256, 6)
        '
        'StartTsManagerAutomaticallyToolStripMenuItem
        '
        Me.StartTsManagerAutomaticallyToolStripMenuItem.Image = CType(resources.GetObject("StartTsManagerAutomaticallyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StartTsManagerAutomaticallyToolStripMenuItem.Name = "StartTsManagerAutomaticallyToolStripMenuItem"
        Me.StartTsManagerAutomaticallyToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.StartTsManagerAutomaticallyToolStripMenuItem.Text = "Start TsManager Automatically"
        '
        'RemoveAutoStartTaskToolStripMenuItem
        '
        Me.RemoveAutoStartTaskToolStripMenuItem.Image = My.Resources.Resources.Delete
        Me.RemoveAutoStartTaskToolStripMenuItem.Name = "RemoveAutoStartTaskToolStripMenuItem"
        Me.RemoveAutoStartTaskToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.RemoveAutoStartTaskToolStripMenuItem.Text = "Remove Auto Start Task"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(256, 6)
        '
        'LockSessionToolStripMenuItem
        '
        Me.LockSessionToolStripMenuItem.Image = CType(resources.GetObject("LockSessionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LockSessionToolStripMenuItem.Name = "LockSessionToolStripMenuItem"
        Me.LockSessionToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.LockSessionToolStripMenuItem.Text = "Lock Session"
        '
        'LockAndCloseToolStripMenuItem
        '
        Me.LockAndCloseToolStripMenuItem.Image = CType(resources.GetObject("LockAndCloseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LockAndCloseToolStripMenuItem.Name = "LockAndCloseToolStripMenuItem"
        Me.LockAndCloseToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.LockAndCloseToolStripMenuItem.Text = "Lock and Close"
        '
        'LogOffToolStripMenuItem
        '
        Me.LogOffToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem57, Me.LogOffInToolStripMenuItem})
        Me.LogOffToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.LogOffToolStripMenuItem.Name = "LogOffToolStripMenuItem"
        Me.LogOffToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.LogOffToolStripMenuItem.Text = "Log Off"
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem58})
        Me.ToolStripMenuItem57.Image = CType(resources.GetObject("ToolStripMenuItem57.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem57.Text = "Log Off"
        '
        'ToolStripMenuItem58
        '
        Me.ToolStripMenuItem58.Image = CType(resources.GetObject("ToolStripMenuItem58.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem58.Name = "ToolStripMenuItem58"
        Me.ToolStripMenuItem58.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripMenuItem58.Text = "Log Off In..."
        '
        'LogOffInToolStripMenuItem
        '
        Me.LogOffInToolStripMenuItem.Image = CType(resources.GetObject("LogOffInToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LogOffInToolStripMenuItem.Name = "LogOffInToolStripMenuItem"
        Me.LogOffInToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LogOffInToolStripMenuItem.Text = "Log Off In (Delayed)"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(256, 6)
        '
        'RestartWindowsForceToolStripMenuItem
        '
        Me.RestartWindowsForceToolStripMenuItem.Image = CType(resources.GetObject("RestartWindowsForceToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RestartWindowsForceToolStripMenuItem.Name = "RestartWindowsForceToolStripMenuItem"
        Me.RestartWindowsForceToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.RestartWindowsForceToolStripMenuItem.Text = "Restart Windows Force"
        '
        'DisplayShutdownGUIToolStripMenuItem
        '
        Me.DisplayShutdownGUIToolStripMenuItem.Image = CType(resources.GetObject("DisplayShutdownGUIToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DisplayShutdownGUIToolStripMenuItem.Name = "DisplayShutdownGUIToolStripMenuItem"
        Me.DisplayShutdownGUIToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.DisplayShutdownGUIToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.DisplayShutdownGUIToolStripMenuItem.Text = "Shutdown (Show GUI)"
        '
        'ScheduleRestartOrShutDownToolStripMenuItem
        '
        Me.ScheduleRestartOrShutDownToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScheduleRestartOrShutDownToolStripMenuItem1, Me.DeleteScheduledTaskToolStripMenuItem, Me.DelayedLogOffToolStripMenuItem})
        Me.ScheduleRestartOrShutDownToolStripMenuItem.Image = CType(resources.GetObject("ScheduleRestartOrShutDownToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
