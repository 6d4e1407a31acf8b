Imports System.ServiceProcess
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.IO
Imports System.Management
Imports Microsoft.Win32.TaskScheduler
Imports System.Security.Principal
Imports System.Runtime.CompilerServices
Imports System.Diagnostics
Imports Tulpep.NotificationWindow
Imports System.Management.Automation
Imports UACHelper


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.StorageUsageToolStripMenuItem.Text = "Storage - > Usage"
        '
        'NetworkInternetStatusToolStripMenuItem
        '
        Me.NetworkInternetStatusToolStripMenuItem.Name = "NetworkInternetStatusToolStripMenuItem"
        Me.NetworkInternetStatusToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.NetworkInternetStatusToolStripMenuItem.Text = "Network && Internet Status"
        '
        'WindowsDisplayLanguageToolStripMenuItem
        '
        Me.WindowsDisplayLanguageToolStripMenuItem.Name = "WindowsDisplayLanguageToolStripMenuItem"
        Me.WindowsDisplayLanguageToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.WindowsDisplayLanguageToolStripMenuItem.Text = "Windows Display Language"
        '
        'ApplicationInStartupToolStripMenuItem
        '
        Me.ApplicationInStartupToolStripMenuItem.Name = "ApplicationInStartupToolStripMenuItem"
        Me.ApplicationInStartupToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.ApplicationInStartupToolStripMenuItem.Text = "Applications In Startup"
        '
        'ShowSecondsInTrayToolStripMenuItem
        '
        Me.ShowSecondsInTrayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnableToolStripMenuItem, Me.DisableToolStripMenuItem})
        Me.ShowSecondsInTrayToolStripMenuItem.Image = CType(resources.GetObject("ShowSecondsInTrayToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShowSecondsInTrayToolStripMenuItem.Name = "ShowSecondsInTrayToolStripMenuItem"
        Me.ShowSecondsInTrayToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ShowSecondsInTrayToolStripMenuItem.Text = "Show Seconds in Tray"
        '
        'EnableToolStripMenuItem
        '
        Me.EnableToolStripMenuItem.Name = "EnableToolStripMenuItem"
        Me.EnableToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.EnableToolStripMenuItem.Text = "Enable"
        '
        'DisableToolStripMenuItem
        '
        Me.DisableToolStripMenuItem.Name = "DisableToolStripMenuItem"
        Me.DisableToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.DisableToolStripMenuItem.Text = "Disable"
        '
        'ScreensaverToolStripMenuItem
        '
        Me.ScreensaverToolStripMenuItem.Image = CType(resources.GetObject("ScreensaverToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ScreensaverToolStripMenuItem.Name = "ScreensaverToolStripMenuItem"
        Me.ScreensaverToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ScreensaverToolStripMenuItem.Text = "Screensaver"
        '
        'AdjustTimeAndTimeZoneToolStripMenuItem
        '
        Me.AdjustTimeAndTimeZoneToolStripMenuItem.Image = CType(resources.GetObject("AdjustTimeAndTimeZoneToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AdjustTimeAndTimeZoneToolStripMenuItem.Name = "AdjustTimeAndTimeZoneToolStripMenuItem"
        Me.AdjustTimeAndTimeZoneToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.AdjustTimeAndTimeZoneToolStripMenuItem.Text = "Time and Time-Zone"
        '
        'WindowsActivationToolStripMenuItem1
        '
        Me.WindowsActivationToolStripMenuItem1.Image = CType(resources.GetObject("WindowsActivationToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.WindowsActivationToolStripMenuItem1.Name = "WindowsActivationToolStripMenuItem1"
        Me.WindowsActivationToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.WindowsActivationToolStripMenuItem1.Size = New System.Drawing.Size(225, 22)
        Me.WindowsActivationToolStripMenuItem1.Text = "Windows Activation"
        '
        'DesktopResolutionToolStripMenuItem
        '
        Me.DesktopResolutionToolStripMenuItem.Image = CType(resources.GetObject("DesktopResolutionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DesktopResolutionToolStripMenuItem.Name = "DesktopResolutionToolStripMenuItem"
        Me.DesktopResolutionToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.DesktopResolutionToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.DesktopResolutionToolStripMenuItem.Text = "Desktop (Resolution)"
        '
        'DesktopIconsToolStripMenuItem
        '
        Me.DesktopIconsToolStripMenuItem.Image = CType(resources.GetObject("DesktopIconsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DesktopIconsToolStripMenuItem.Name = "DesktopIconsToolStripMenuItem"
        Me.DesktopIconsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.DesktopIconsToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.DesktopIconsToolStripMenuItem.Text = "Desktop Icons"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(217, 6)
        '
        'TaskSchedulerToolStripMenuItem
        '
        Me.TaskSchedulerToolStripMenuItem.Image = CType(resources.GetObject("TaskSchedulerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TaskSchedulerToolStripMenuItem.Name = "TaskSchedulerToolStripMenuItem"
        Me.TaskSchedulerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.TaskSchedulerToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.TaskSchedulerToolStripMenuItem.Text = "Task Scheduler"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = CType(resources.GetObject("ToolStripMenuItem7.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem7.Text = "Network Cards"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Image = CType(resources.GetObject("ToolStripMenuItem17.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem17.Text = "Shared Folders"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(217, 6)
        '
        'CreateRestorePointToolStripMenuItem
        '
        Me.CreateRestorePointToolStripMenuItem.Image = CType(resources.GetObject("CreateRestorePointToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateRestorePointToolStripMenuItem.Name = "CreateRestorePointToolStripMenuItem"
        Me.CreateRestorePointToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.CreateRestorePointToolStripMenuItem.Text = "Create Restore Point"
        '
        'SystemRestoreToolStripMenuItem
        '
        Me.SystemRestoreToolStripMenuItem.Image = CType(resources.GetObject("SystemRestoreToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SystemRestoreToolStripMenuItem.Name = "SystemRestoreToolStripMenuItem"
        Me.SystemRestoreToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.SystemRestoreToolStripMenuItem.Text = "System Restore"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(217, 6)
        '
        'WindowsUpdatesToolStripMenuItem
        '
        Me.WindowsUpdatesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GRWinUpToolStripMenuItem, Me.ToolStripMenuItem62, Me.UsingVBScriptToolStripMenuItem, Me.ToolStripMenuItem45, Me.UsingPowerShellToolStripMenuItem, Me.AdvancedOptionsToolStripMenuItem, Me.OpenWindowsUpdatesToolStripMenuItem, Me.DisableWindowsUpdateToolStripMenuItem})
        Me.WindowsUpdatesToolStripMenuItem.Image = CType(resources.GetObject("WindowsUpdatesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WindowsUpdatesToolStripMenuItem.Name = "WindowsUpdatesToolStripMenuItem"
        Me.WindowsUpdatesToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.WindowsUpdatesToolStripMenuItem.Text = "Windows Updates Form"
        '
        'GRWinUpToolStripMenuItem
        '
        Me.GRWinUpToolStripMenuItem.Image = CType(resources.GetObject("GRWinUpToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GRWinUpToolStripMenuItem.Name = "GRWinUpToolStripMenuItem"
        Me.GRWinUpToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.GRWinUpToolStripMenuItem.Text = "GR-WinUp"
        '
        'ToolStripMenuItem62
        '
        Me.ToolStripMenuItem62.Name = "ToolStripMenuItem62"
        Me.ToolStripMenuItem62.Size = New System.Drawing.Size(272, 6)
        '
        'UsingVBScriptToolStripMenuItem
        '
        Me.UsingVBScriptToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstallScheduledScriptToolStripMenuItem, Me.RemoveScheduledScriptToolStripMenuItem, Me.ToolStripMenuItem63, Me.WriteWindowsUpdateScriptToolStripMenuItem, Me.EditSciptFileToolStripMenuItem})
        Me.UsingVBScriptToolStripMenuItem.Name = "UsingVBScriptToolStripMenuItem"
        Me.UsingVBScriptToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.UsingVBScriptToolStripMenuItem.Text = "Using VB Script"
        '
        'InstallScheduledScriptToolStripMenuItem
        '
        Me.InstallScheduledScriptToolStripMenuItem.Name = "InstallScheduledScriptToolStripMenuItem"
        Me.InstallScheduledScriptToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.InstallScheduledScriptToolStripMenuItem.Text = "Install Scheduled Script"
        '
        'RemoveScheduledScriptToolStripMenuItem
        '
        Me.RemoveScheduledScriptToolStripMenuItem.Name = "RemoveScheduledScriptToolStripMenuItem"
        Me.RemoveScheduledScriptToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.RemoveScheduledScriptToolStripMenuItem.Text = "Remove Scheduled Script"
        '
        'ToolStripMenuItem63
        '
        Me.ToolStripMenuItem63.Name = "ToolStripMenuItem63"
        Me.ToolStripMenuItem63.Size = New System.Drawing.Size(225, 6)
        '
        'WriteWindowsUpdateScriptToolStripMenuItem
        '
        Me.WriteWindowsUpdateScriptToolStripMenuItem.Name = "WriteWindowsUpdateScriptToolStripMenuItem"
        Me.WriteWindowsUpdateScriptToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.WriteWindowsUpdateScriptToolStripMenuItem.Text = "Write Windows Update Script"
        '
        'EditSciptFileToolStripMenuItem
        '
        Me.EditSciptFileToolStripMenuItem.Name = "EditSciptFileToolStripMenuItem"
        Me.EditSciptFileToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.EditSciptFileToolStripMenuItem.Text = "Edit Scipt File"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(272, 6)
        '
        'UsingPowerShellToolStripMenuItem
        '
        Me.UsingPowerShellToolStripMenuItem.Name = "UsingPowerShellToolStripMenuItem"
        Me.UsingPowerShellToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.UsingPowerShellToolStripMenuItem.Text = "Using PowerShell"
        '
        'AdvancedOptionsToolStripMenuItem
        '
        Me.AdvancedOptionsToolStripMenuItem.Name = "AdvancedOptionsToolStripMenuItem"
        Me.AdvancedOptionsToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.AdvancedOptionsToolStripMenuItem.Text = "Advanced Options"
        '
        'OpenWindowsUpdatesToolStripMenuItem
        '
        Me.OpenWindowsUpdatesToolStripMenuItem.Name = "OpenWindowsUpdatesToolStripMenuItem"
        Me.OpenWindowsUpdatesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.OpenWindowsUpdatesToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.OpenWindowsUpdatesToolStripMenuItem.Text = "Open Windows Updates"
        '
        'DisableWindowsUpdateToolStripMenuItem
        '
        Me.DisableWindowsUpdateToolStripMenuItem.Name = "DisableWindowsUpdateToolStripMenuItem"
        Me.DisableWindowsUpdateToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DisableWindowsUpdateToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.DisableWindowsUpdateToolStripMenuItem.Text = "Disable Windows Update"
        '
        'WindowsBorderWidthToolStripMenuItem
        '
        Me.WindowsBorderWidthToolStripMenuItem.Name = "WindowsBorderWidthToolStripMenuItem"
        Me.WindowsBorderWidthToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.WindowsBorderWidthToolStripMenuItem.Text = "Windows Border Width"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem21, Me.ListActiveUsersToolStripMenuItem, Me.ToolStripSeparator1, Me.DisplaySettingsToolStripMenuItem, Me.ToolStripMenuItem68, Me.AllowAutoLoginWindowsToolStripMenuItem, Me.AdvancedUserAccountsToolStripMenuItem, Me.CreateLocalUserToolStripMenuItem, Me.ToolStripMenuItem22, Me.ToolStripMenuItem23, Me.UserAccountControlToolStripMenuItem, Me.ToolStripSeparator2, Me.ToolStripMenuItem31, Me.UserSessionsToolStripMenuItem, Me.ToolStripMenuItem40, Me.CreateLogOffIconOnDesktopToolStripMenuItem, Me.AppsInStartupToolStripMenuItem, Me.DeleteTeamsStartupToolStripMenuItem, Me.IdentifyUsersInRegistryToolStripMenuItem, Me.OfficeDesktopIconsCreationToolStripMenuItem, Me.ShowOrHideUsersFromLoginScreenToolStripMenuItem, Me.TurnONOrOffUnderlineAccessKeyShortcutsInMenusToolStripMenuItem, Me.UserPasswordSetToolStripMenuItem, Me.ToolStripMenuItem64, Me.MyLookToolStripMenuItem})
        Me.ToolStripMenuItem20.Image = CType(resources.GetObject("ToolStripMenuItem20.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(113, 23)
        Me.ToolStripMenuItem20.Text = "&Users Manager"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Image = CType(resources.GetObject("ToolStripMenuItem21.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(373, 22)
        Me.ToolStripMenuItem21.Text = "Active Directory"
        '
        'ListActiveUsersToolStripMenuItem
        '
        Me.ListActiveUsersToolStripMenuItem.Image = CType(resources.GetObject("ListActiveUsersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListActiveUsersToolStripMenuItem.Name = "ListActiveUsersToolStripMenuItem"
        Me.ListActiveUsersToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.ListActiveUsersToolStripMenuItem.Text = "List Active Users"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(370, 6)
        '
        'DisplaySettingsToolStripMenuItem
        '
        Me.DisplaySettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdvanceGraphicsPerformanceToolStripMenuItem, Me.TurnSystemIconsONOrOffToolStripMenuItem, Me.WindowsBorderWidthToolStripMenuItem1, Me.WindowsDisplayLanguageToolStripMenuItem1, Me.ShowOrHideSecondsInSystemTrayToolStripMenuItem})
        Me.DisplaySettingsToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.DisplaySettingsToolStripMenuItem.Name = "DisplaySettingsToolStripMenuItem"
        Me.DisplaySettingsToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.DisplaySettingsToolStripMenuItem.Text = "Display Settings"
        '
        'AdvanceGraphicsPerformanceToolStripMenuItem
        '
        Me.AdvanceGraphicsPerformanceToolStripMenuItem.Name = "AdvanceGraphicsPerformanceToolStripMenuItem"
        Me.AdvanceGraphicsPerformanceToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.AdvanceGraphicsPerformanceToolStripMenuItem.Text = "Advance Graphics Performance"
        '
        'TurnSystemIconsONOrOffToolStripMenuItem
        '
        Me.TurnSystemIconsONOrOffToolStripMenuItem.Name = "TurnSystemIconsONOrOffToolStripMenuItem"
        Me.TurnSystemIconsONOrOffToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.TurnSystemIconsONOrOffToolStripMenuItem.Text = "Turn System Icons ON or Off"
        '
        'WindowsBorderWidthToolStripMenuItem1
        '
        Me.WindowsBorderWidthToolStripMenuItem1.Image = CType(resources.GetObject("WindowsBorderWidthToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.WindowsBorderWidthToolStripMenuItem1.Name = "WindowsBorderWidthToolStripMenuItem1"
        Me.WindowsBorderWidthToolStripMenuItem1.Size = New System.Drawing.Size(274, 22)
        Me.WindowsBorderWidthToolStripMenuItem1.Text = "Windows Border Width"
        '
        'WindowsDisplayLanguageToolStripMenuItem1
        '
        Me.WindowsDisplayLanguageToolStripMenuItem1.Name = "WindowsDisplayLanguageToolStripMenuItem1"
        Me.WindowsDisplayLanguageToolStripMenuItem1.Size = New System.Drawing.Size(274, 22)
        Me.WindowsDisplayLanguageToolStripMenuItem1.Text = "Windows Display Language"
        '
        'ShowOrHideSecondsInSystemTrayToolStripMenuItem
        '
        Me.ShowOrHideSecondsInSystemTrayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnableToolStripMenuItem1, Me.DisableToolStripMenuItem1})
        Me.ShowOrHideSecondsInSystemTrayToolStripMenuItem.Image = CType(resources.GetObject("ShowOrHideSecondsInSystemTrayToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShowOrHideSecondsInSystemTrayToolStripMenuItem.Name = "ShowOrHideSecondsInSystemTrayToolStripMenuItem"
        Me.ShowOrHideSecondsInSystemTrayToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.ShowOrHideSecondsInSystemTrayToolStripMenuItem.Text = "Show Or Hide Seconds In System-Tray"
        '
        'EnableToolStripMenuItem1
        '
        Me.EnableToolStripMenuItem1.Name = "EnableToolStripMenuItem1"
        Me.EnableToolStripMenuItem1.Size = New System.Drawing.Size(112, 22)
        Me.EnableToolStripMenuItem1.Text = "Enable"
        '
        'DisableToolStripMenuItem1
        '
        Me.DisableToolStripMenuItem1.Name = "DisableToolStripMenuItem1"
        Me.DisableToolStripMenuItem1.Size = New System.Drawing.Size(112, 22)
        Me.DisableToolStripMenuItem1.Text = "Disable"
        '
        'ToolStripMenuItem68
        '
        Me.ToolStripMenuItem68.Name = "ToolStripMenuItem68"
        Me.ToolStripMenuItem68.Size = New System.Drawing.Size(370, 6)
        '
        'AllowAutoLoginWindowsToolStripMenuItem
        '
        Me.AllowAutoLoginWindowsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllowPasswordlessToolStripMenuItem, Me.DisablePasswordlessToolStripMenuItem})
        Me.AllowAutoLoginWindowsToolStripMenuItem.Image = CType(resources.GetObject("AllowAutoLoginWindowsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AllowAutoLoginWindowsToolStripMenuItem.Name = "AllowAutoLoginWindowsToolStripMenuItem"
        Me.AllowAutoLoginWindowsToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.AllowAutoLoginWindowsToolStripMenuItem.Text = "Allow AutoLogin Windows"
        '
        'AllowPasswordlessToolStripMenuItem
        '
        Me.AllowPasswordlessToolStripMenuItem.Name = "AllowPasswordlessToolStripMenuItem"
        Me.AllowPasswordlessToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AllowPasswordlessToolStripMenuItem.Text = "Enable Passwordless"
        '
        'DisablePasswordlessToolStripMenuItem
        '
        Me.DisablePasswordlessToolStripMenuItem.Name = "DisablePasswordlessToolStripMenuItem"
        Me.DisablePasswordlessToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.DisablePasswordlessToolStripMenuItem.Text = "Disable Passwordless"
        '
        'AdvancedUserAccountsToolStripMenuItem
        '
        Me.AdvancedUserAccountsToolStripMenuItem.Image = CType(resources.GetObject("AdvancedUserAccountsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AdvancedUserAccountsToolStripMenuItem.Name = "AdvancedUserAccountsToolStripMenuItem"
        Me.AdvancedUserAccountsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.AdvancedUserAccountsToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.AdvancedUserAccountsToolStripMenuItem.Text = "Advanced User Accounts"
        '
        'CreateLocalUserToolStripMenuItem
        '
        Me.CreateLocalUserToolStripMenuItem.Image = CType(resources.GetObject("CreateLocalUserToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateLocalUserToolStripMenuItem.Name = "CreateLocalUserToolStripMenuItem"
        Me.CreateLocalUserToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.CreateLocalUserToolStripMenuItem.Text = "Create Local User"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Image = CType(resources.GetObject("ToolStripMenuItem22.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(373, 22)
        Me.ToolStripMenuItem22.Text = "Local Users and Groups"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Image = CType(resources.GetObject("ToolStripMenuItem23.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(373, 22)
        Me.ToolStripMenuItem23.Text = "User Account"
        '
        'UserAccountControlToolStripMenuItem
        '
        Me.UserAccountControlToolStripMenuItem.Image = CType(resources.GetObject("UserAccountControlToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UserAccountControlToolStripMenuItem.Name = "UserAccountControlToolStripMenuItem"
        Me.UserAccountControlToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.UserAccountControlToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.UserAccountControlToolStripMenuItem.Text = "User Account Control"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(370, 6)
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Image = CType(resources.GetObject("ToolStripMenuItem31.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(373, 22)
        Me.ToolStripMenuItem31.Text = "Move User Folders"
        '
        'UserSessionsToolStripMenuItem
        '
        Me.UserSessionsToolStripMenuItem.Image = CType(resources.GetObject("UserSessionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UserSessionsToolStripMenuItem.Name = "UserSessionsToolStripMenuItem"
        Me.UserSessionsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.UserSessionsToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.UserSessionsToolStripMenuItem.Text = "User Sessions"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(370, 6)
        '
        'CreateLogOffIconOnDesktopToolStripMenuItem
        '
        Me.CreateLogOffIconOnDesktopToolStripMenuItem.Image = CType(resources.GetObject("CreateLogOffIconOnDesktopToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateLogOffIconOnDesktopToolStripMenuItem.Name = "CreateLogOffIconOnDesktopToolStripMenuItem"
        Me.CreateLogOffIconOnDesktopToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.CreateLogOffIconOnDesktopToolStripMenuItem.Text = "Create Log-Off Icon on Public Desktop"
        '
        'AppsInStartupToolStripMenuItem
        '
        Me.AppsInStartupToolStripMenuItem.Image = CType(resources.GetObject("AppsInStartupToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AppsInStartupToolStripMenuItem.Name = "AppsInStartupToolStripMenuItem"
        Me.AppsInStartupToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.AppsInStartupToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.AppsInStartupToolStripMenuItem.Text = "Apps In Startup"
        '
        'DeleteTeamsStartupToolStripMenuItem
        '
        Me.DeleteTeamsStartupToolStripMenuItem.Image = CType(resources.GetObject("DeleteTeamsStartupToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteTeamsStartupToolStripMenuItem.Name = "DeleteTeamsStartupToolStripMenuItem"
        Me.DeleteTeamsStartupToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.DeleteTeamsStartupToolStripMenuItem.Text = "Delete Teams Startup"
        '
        'IdentifyUsersInRegistryToolStripMenuItem
        '
        Me.IdentifyUsersInRegistryToolStripMenuItem.Image = CType(resources.GetObject("IdentifyUsersInRegistryToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IdentifyUsersInRegistryToolStripMenuItem.Name = "IdentifyUsersInRegistryToolStripMenuItem"
        Me.IdentifyUsersInRegistryToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.IdentifyUsersInRegistryToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.IdentifyUsersInRegistryToolStripMenuItem.Text = "Identify Users in Registry"
        '
        'OfficeDesktopIconsCreationToolStripMenuItem
        '
        Me.OfficeDesktopIconsCreationToolStripMenuItem.Image = CType(resources.GetObject("OfficeDesktopIconsCreationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OfficeDesktopIconsCreationToolStripMenuItem.Name = "OfficeDesktopIconsCreationToolStripMenuItem"
        Me.OfficeDesktopIconsCreationToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.OfficeDesktopIconsCreationToolStripMenuItem.Text = "Office Desktop Icons Creation"
        '
        'ShowOrHideUsersFromLoginScreenToolStripMenuItem
        '
        Me.ShowOrHideUsersFromLoginScreenToolStripMenuItem.Image = CType(resources.GetObject("ShowOrHideUsersFromLoginScreenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShowOrHideUsersFromLoginScreenToolStripMenuItem.Name = "ShowOrHideUsersFromLoginScreenToolStripMenuItem"
        Me.ShowOrHideUsersFromLoginScreenToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.ShowOrHideUsersFromLoginScreenToolStripMenuItem.Text = "Show or Hide Users From Login Screen"
        '
        'TurnONOrOffUnderlineAccessKeyShortcutsInMenusToolStripMenuItem
        '
        Me.TurnONOrOffUnderlineAccessKeyShortcutsInMenusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TurnONToolStripMenuItem, Me.TurnOFFToolStripMenuItem})
        Me.TurnONOrOffUnderlineAccessKeyShortcutsInMenusToolStripMenuItem.Image = CType(resources.GetObject("TurnONOrOffUnderlineAccessKeyShortcutsInMenusToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TurnONOrOffUnderlineAccessKeyShortcutsInMenusToolStripMenuItem.Name = "TurnONOrOffUnderlineAccessKeyShortcutsInMenusToolStripMenuItem"
        Me.TurnONOrOffUnderlineAccessKeyShortcutsInMenusToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.TurnONOrOffUnderlineAccessKeyShortcutsInMenusToolStripMenuItem.Text = "Turn ON or Off Underline Access Key Shortcuts in Menus"
        '
        'TurnONToolStripMenuItem
        '
        Me.TurnONToolStripMenuItem.Name = "TurnONToolStripMenuItem"
        Me.TurnONToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.TurnONToolStripMenuItem.Text = "Turn ON"
        '
        'TurnOFFToolStripMenuItem
        '
        Me.TurnOFFToolStripMenuItem.Name = "TurnOFFToolStripMenuItem"
        Me.TurnOFFToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.TurnOFFToolStripMenuItem.Text = "Turn OFF"
        '
        'UserPasswordSetToolStripMenuItem
        '
        Me.UserPasswordSetToolStripMenuItem.Image = CType(resources.GetObject("UserPasswordSetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UserPasswordSetToolStripMenuItem.Name = "UserPasswordSetToolStripMenuItem"
        Me.UserPasswordSetToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.UserPasswordSetToolStripMenuItem.Text = "User Password Set"
        '
        'ToolStripMenuItem64
        '
        Me.ToolStripMenuItem64.Name = "ToolStripMenuItem64"
        Me.ToolStripMenuItem64.Size = New System.Drawing.Size(370, 6)
        '
        'MyLookToolStripMenuItem
        '
        Me.MyLookToolStripMenuItem.Image = CType(resources.GetObject("MyLookToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MyLookToolStripMenuItem.Name = "MyLookToolStripMenuItem"
        Me.MyLookToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.MyLookToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.MyLookToolStripMenuItem.Text = "My Look"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SecurityToolStripMenuItem, Me.ApplicationsToolStripMenuItem, Me.ArchiversToolStripMenuItem, Me.AutorunsToolStripMenuItem, Me.BackupSoftwareToolStripMenuItem, Me.CleanupToolsToolStripMenuItem, Me.ClassicShellToolStripMenuItem, Me.ExtrasToolStripMenuItem, Me.MoveUserFoldersToolStripMenuItem, Me.MultimediaToolStripMenuItem, Me.NetTimeToolStripMenuItem, Me.NetworkScannersToolStripMenuItem, Me.PathCopyToolStripMenuItem1, Me.PcToSugarToolStripMenuItem, Me.ProcessExplorerToolStripMenuItem1, Me.ToolStripMenuItem44, Me.RepairToolsToolStripMenuItem, Me.ServerMaintenanceToolStripMenuItem, Me.SugarCRMZipsToolStripMenuItem, Me.TaskKillerByNameToolStripMenuItem, Me.WebBrowsersToolStripMenuItem, Me.WinDirStatToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Image = CType(resources.GetObject("ToolsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(119, 23)
        Me.ToolsToolStripMenuItem.Text = "&Tools and Extras"
        '
        'SecurityToolStripMenuItem
        '
        Me.SecurityToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WindowsDefenderToolStripMenuItem1, Me.AVGToolStripMenuItem, Me.MalwarebytesToolStripMenuItem, Me.TotalAVToolStripMenuItem, Me.PCProtectToolStripMenuItem, Me.ToolStripMenuItem69, Me.MaliciousSoftwareRemovalToolToolStripMenuItem})
        Me.SecurityToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.SecurityToolStripMenuItem.Name = "SecurityToolStripMenuItem"
        Me.SecurityToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.SecurityToolStripMenuItem.Text = "Antivirus (Download)"
        '
        'WindowsDefenderToolStripMenuItem1
        '
        Me.WindowsDefenderToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MainFormsToolStripMenuItem, Me.ViewHistoryToolStripMenuItem})
        Me.WindowsDefenderToolStripMenuItem1.Image = My.Resources.Resources.ARW03RT
        Me.WindowsDefenderToolStripMenuItem1.Name = "WindowsDefenderToolStripMenuItem1"
        Me.WindowsDefenderToolStripMenuItem1.Size = New System.Drawing.Size(248, 22)
        Me.WindowsDefenderToolStripMenuItem1.Text = "Windows Defender"
        '
        'MainFormsToolStripMenuItem
        '
        Me.MainFormsToolStripMenuItem.Image = CType(resources.GetObject("MainFormsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MainFormsToolStripMenuItem.Name = "MainFormsToolStripMenuItem"
        Me.MainFormsToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.MainFormsToolStripMenuItem.Text = "Main Forms"
        '
        'ViewHistoryToolStripMenuItem
        '
        Me.ViewHistoryToolStripMenuItem.Image = CType(resources.GetObject("ViewHistoryToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ViewHistoryToolStripMenuItem.Name = "ViewHistoryToolStripMenuItem"
        Me.ViewHistoryToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ViewHistoryToolStripMenuItem.Text = "View History"
        '
        'AVGToolStripMenuItem
        '
        Me.AVGToolStripMenuItem.Image = CType(resources.GetObject("AVGToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AVGToolStripMenuItem.Name = "AVGToolStripMenuItem"
        Me.AVGToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.AVGToolStripMenuItem.Text = "AVG"
        '
        'MalwarebytesToolStripMenuItem
        '
        Me.MalwarebytesToolStripMenuItem.Image = CType(resources.GetObject("MalwarebytesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MalwarebytesToolStripMenuItem.Name = "MalwarebytesToolStripMenuItem"
        Me.MalwarebytesToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.MalwarebytesToolStripMenuItem.Text = "Malwarebytes"
        '
        'TotalAVToolStripMenuItem
        '
        Me.TotalAVToolStripMenuItem.Image = CType(resources.GetObject("TotalAVToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TotalAVToolStripMenuItem.Name = "TotalAVToolStripMenuItem"
        Me.TotalAVToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.TotalAVToolStripMenuItem.Text = "Total AV"
        '
        'PCProtectToolStripMenuItem
        '
        Me.PCProtectToolStripMenuItem.Image = CType(resources.GetObject("PCProtectToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PCProtectToolStripMenuItem.Name = "PCProtectToolStripMenuItem"
        Me.PCProtectToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.PCProtectToolStripMenuItem.Text = "PC Protect"
        '
        'ToolStripMenuItem69
        '
        Me.ToolStripMenuItem69.Name = "ToolStripMenuItem69"
        Me.ToolStripMenuItem69.Size = New System.Drawing.Size(245, 6)
        '
        'MaliciousSoftwareRemovalToolToolStripMenuItem
        '
        Me.MaliciousSoftwareRemovalToolToolStripMenuItem.Name = "MaliciousSoftwareRemovalToolToolStripMenuItem"
        Me.MaliciousSoftwareRemovalToolToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.MaliciousSoftwareRemovalToolToolStripMenuItem.Text = "Malicious Software Removal Tool"
        '
        'ApplicationsToolStripMenuItem
        '
        Me.ApplicationsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BelarcAdvisorToolStripMenuItem, Me.FoxitReaderToolStripMenuItem, Me.HDTuneToolStripMenuItem, Me.MalwareApplicationsToolStripMenuItem, Me.MicrosoftOffice2016ProPlusToolStripMenuItem, Me.MicrosoftOfficeDownloadToolStripMenuItem, Me.MicrosoftOffice2021ProPlusToolStripMenuItem, Me.MicrosoftOffice365ProPlusToolStripMenuItem, Me.Office365OnlineToolStripMenuItem, Me.LicenseActivationToolStripMenuItem, Me.NotepadToolStripMenuItem, Me.ToolStripMenuItem47, Me.VmWareToolStripMenuItem, Me.Windows10MediaCreationToolToolStripMenuItem, Me.Windows11MediaCreationToolToolStripMenuItem, Me.ToolStripMenuItem65, Me.WindowsFAXAndScanToolStripMenuItem, Me.HPScanExtendedToolStripMenuItem})
        Me.ApplicationsToolStripMenuItem.Image = CType(resources.GetObject("ApplicationsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ApplicationsToolStripMenuItem.Name = "ApplicationsToolStripMenuItem"
        Me.ApplicationsToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.ApplicationsToolStripMenuItem.Text = "Applications"
        '
        'BelarcAdvisorToolStripMenuItem
        '
        Me.BelarcAdvisorToolStripMenuItem.Image = CType(resources.GetObject("BelarcAdvisorToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BelarcAdvisorToolStripMenuItem.Name = "BelarcAdvisorToolStripMenuItem"
        Me.BelarcAdvisorToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.BelarcAdvisorToolStripMenuItem.Text = "Belarc Advisor"
        '
        'FoxitReaderToolStripMenuItem
        '
        Me.FoxitReaderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem71, Me.DownloadLangugaesToolStripMenuItem})
        Me.FoxitReaderToolStripMenuItem.Image = CType(resources.GetObject("FoxitReaderToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FoxitReaderToolStripMenuItem.Name = "FoxitReaderToolStripMenuItem"
        Me.FoxitReaderToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.FoxitReaderToolStripMenuItem.Text = "Foxit Reader"
        '
        'ToolStripMenuItem71
        '
        Me.ToolStripMenuItem71.Image = CType(resources.GetObject("ToolStripMenuItem71.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem71.Name = "ToolStripMenuItem71"
        Me.ToolStripMenuItem71.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem71.Text = "Foxit Reader"
        '
        'DownloadLangugaesToolStripMenuItem
        '
        Me.DownloadLangugaesToolStripMenuItem.Name = "DownloadLangugaesToolStripMenuItem"
        Me.DownloadLangugaesToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.DownloadLangugaesToolStripMenuItem.Text = "Download Langugaes"
        '
        'HDTuneToolStripMenuItem
        '
        Me.HDTuneToolStripMenuItem.Image = CType(resources.GetObject("HDTuneToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HDTuneToolStripMenuItem.Name = "HDTuneToolStripMenuItem"
        Me.HDTuneToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.HDTuneToolStripMenuItem.Text = "HDTune"
        '
        'MalwareApplicationsToolStripMenuItem
        '
        Me.MalwareApplicationsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MalewareBytesToolStripMenuItem, Me.TrendMicroWFBSPortalToolStripMenuItem})
        Me.MalwareApplicationsToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.MalwareApplicationsToolStripMenuItem.Name = "MalwareApplicationsToolStripMenuItem"
        Me.MalwareApplicationsToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.MalwareApplicationsToolStripMenuItem.Text = "Antivirus Applications"
        '
        'MalewareBytesToolStripMenuItem
        '
        Me.MalewareBytesToolStripMenuItem.Image = CType(resources.GetObject("MalewareBytesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MalewareBytesToolStripMenuItem.Name = "MalewareBytesToolStripMenuItem"
        Me.MalewareBytesToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.MalewareBytesToolStripMenuItem.Text = "MalewareBytes"
        '
        'TrendMicroWFBSPortalToolStripMenuItem
        '
        Me.TrendMicroWFBSPortalToolStripMenuItem.Image = CType(resources.GetObject("TrendMicroWFBSPortalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TrendMicroWFBSPortalToolStripMenuItem.Name = "TrendMicroWFBSPortalToolStripMenuItem"
        Me.TrendMicroWFBSPortalToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.TrendMicroWFBSPortalToolStripMenuItem.Text = "Trend Micro WFBS Portal"
        '
        'MicrosoftOffice2016ProPlusToolStripMenuItem
        '
        Me.MicrosoftOffice2016ProPlusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem, Me.FrenchToolStripMenuItem})
        Me.MicrosoftOffice2016ProPlusToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.MicrosoftOffice2016ProPlusToolStripMenuItem.Name = "MicrosoftOffice2016ProPlusToolStripMenuItem"
        Me.MicrosoftOffice2016ProPlusToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.MicrosoftOffice2016ProPlusToolStripMenuItem.Text = "Microsoft Office 2016 Pro Plus"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Image = My.Resources.Resources.FOLDRS02
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'FrenchToolStripMenuItem
        '
        Me.FrenchToolStripMenuItem.Image = My.Resources.Resources.FOLDRS02
        Me.FrenchToolStripMenuItem.Name = "FrenchToolStripMenuItem"
        Me.FrenchToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.FrenchToolStripMenuItem.Text = "French"
        '
        'MicrosoftOfficeDownloadToolStripMenuItem
        '
        Me.MicrosoftOfficeDownloadToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadFrenchToolStripMenuItem, Me.DownloadEnglishToolStripMenuItem})
        Me.MicrosoftOfficeDownloadToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.MicrosoftOfficeDownloadToolStripMenuItem.Name = "MicrosoftOfficeDownloadToolStripMenuItem"
        Me.MicrosoftOfficeDownloadToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.MicrosoftOfficeDownloadToolStripMenuItem.Text = "Microsoft Office 2019 Pro Plus"
        '
        'DownloadFrenchToolStripMenuItem
        '
        Me.DownloadFrenchToolStripMenuItem.Image = My.Resources.Resources.FOLDRS02
        Me.DownloadFrenchToolStripMenuItem.Name = "DownloadFrenchToolStripMenuItem"
        Me.DownloadFrenchToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.DownloadFrenchToolStripMenuItem.Text = "Download French"
        '
        'DownloadEnglishToolStripMenuItem
        '
        Me.DownloadEnglishToolStripMenuItem.Image = My.Resources.Resources.FOLDRS02
        Me.DownloadEnglishToolStripMenuItem.Name = "DownloadEnglishToolStripMenuItem"
        Me.DownloadEnglishToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.DownloadEnglishToolStripMenuItem.Text = "Download English"
        '
        'MicrosoftOffice2021ProPlusToolStripMenuItem
        '
        Me.MicrosoftOffice2021ProPlusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadFrenchToolStripMenuItem1, Me.DownloadEnglishToolStripMenuItem1})
        Me.MicrosoftOffice2021ProPlusToolStripMenuItem.Name = "MicrosoftOffice2021ProPlusToolStripMenuItem"
        Me.MicrosoftOffice2021ProPlusToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.MicrosoftOffice2021ProPlusToolStripMenuItem.Text = "Microsoft Office 2021 Pro Plus"
        '
        'DownloadFrenchToolStripMenuItem1
        '
        Me.DownloadFrenchToolStripMenuItem1.Name = "DownloadFrenchToolStripMenuItem1"
        Me.DownloadFrenchToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.DownloadFrenchToolStripMenuItem1.Text = "Download French"
        '
        'DownloadEnglishToolStripMenuItem1
        '
        Me.DownloadEnglishToolStripMenuItem1.Name = "DownloadEnglishToolStripMenuItem1"
        Me.DownloadEnglishToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.DownloadEnglishToolStripMenuItem1.Text = "Download English"
        '
        'MicrosoftOffice365ProPlusToolStripMenuItem
        '
        Me.MicrosoftOffice365ProPlusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem1, Me.FrenchToolStripMenuItem1})
        Me.MicrosoftOffice365ProPlusToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.MicrosoftOffice365ProPlusToolStripMenuItem.Name = "MicrosoftOffice365ProPlusToolStripMenuItem"
        Me.MicrosoftOffice365ProPlusToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.MicrosoftOffice365ProPlusToolStripMenuItem.Text = "Microsoft Office 365 Pro Plus"
        '
        'EnglishToolStripMenuItem1
        '
        Me.EnglishToolStripMenuItem1.Image = My.Resources.Resources.FOLDRS02
        Me.EnglishToolStripMenuItem1.Name = "EnglishToolStripMenuItem1"
        Me.EnglishToolStripMenuItem1.Size = New System.Drawing.Size(112, 22)
        Me.EnglishToolStripMenuItem1.Text = "English"
        '
        'FrenchToolStripMenuItem1
        '
        Me.FrenchToolStripMenuItem1.Image = My.Resources.Resources.FOLDRS02
        Me.FrenchToolStripMenuItem1.Name = "FrenchToolStripMenuItem1"
        Me.FrenchToolStripMenuItem1.Size = New System.Drawing.Size(112, 22)
        Me.FrenchToolStripMenuItem1.Text = "French"
        '
        'Office365OnlineToolStripMenuItem
        '
        Me.Office365OnlineToolStripMenuItem.Image = CType(resources.GetObject("Office365OnlineToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Office365OnlineToolStripMenuItem.Name = "Office365OnlineToolStripMenuItem"
        Me.Office365OnlineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.Office365OnlineToolStripMenuItem.Text = "Microsoft Office 365 Online"
        '
        'LicenseActivationToolStripMenuItem
        '
        Me.LicenseActivationToolStripMenuItem.Image = CType(resources.GetObject("LicenseActivationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LicenseActivationToolStripMenuItem.Name = "LicenseActivationToolStripMenuItem"
        Me.LicenseActivationToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.LicenseActivationToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.LicenseActivationToolStripMenuItem.Text = "Microsoft Office Activation"
        '
        'NotepadToolStripMenuItem
        '
        Me.NotepadToolStripMenuItem.Image = CType(resources.GetObject("NotepadToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NotepadToolStripMenuItem.Name = "NotepadToolStripMenuItem"
        Me.NotepadToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NotepadToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.NotepadToolStripMenuItem.Text = "Notepad++"
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Image = CType(resources.GetObject("ToolStripMenuItem47.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(289, 22)
        Me.ToolStripMenuItem47.Text = "Open Office Download"
        '
        'VmWareToolStripMenuItem
        '
        Me.VmWareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VSphereClientToolStripMenuItem})
        Me.VmWareToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.VmWareToolStripMenuItem.Name = "VmWareToolStripMenuItem"
        Me.VmWareToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.VmWareToolStripMenuItem.Text = "VmWare"
        '
        'VSphereClientToolStripMenuItem
        '
        Me.VSphereClientToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem59})
        Me.VSphereClientToolStripMenuItem.Image = CType(resources.GetObject("VSphereClientToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VSphereClientToolStripMenuItem.Name = "VSphereClientToolStripMenuItem"
        Me.VSphereClientToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.VSphereClientToolStripMenuItem.Text = "vSphere Client"
        '
        'ToolStripMenuItem59
        '
        Me.ToolStripMenuItem59.Name = "ToolStripMenuItem59"
        Me.ToolStripMenuItem59.Size = New System.Drawing.Size(89, 22)
        Me.ToolStripMenuItem59.Text = "6.0"
        '
        'Windows10MediaCreationToolToolStripMenuItem
        '
        Me.Windows10MediaCreationToolToolStripMenuItem.Image = CType(resources.GetObject("Windows10MediaCreationToolToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Windows10MediaCreationToolToolStripMenuItem.Name = "Windows10MediaCreationToolToolStripMenuItem"
        Me.Windows10MediaCreationToolToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.Windows10MediaCreationToolToolStripMenuItem.Text = "Windows 10 Media Creation Tool"
        '
        'Windows11MediaCreationToolToolStripMenuItem
        '
        Me.Windows11MediaCreationToolToolStripMenuItem.Image = CType(resources.GetObject("Windows11MediaCreationToolToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Windows11MediaCreationToolToolStripMenuItem.Name = "Windows11MediaCreationToolToolStripMenuItem"
        Me.Windows11MediaCreationToolToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.Windows11MediaCreationToolToolStripMenuItem.Text = "Windows 11 Media Creation Tool"
        '
        'ToolStripMenuItem65
        '
        Me.ToolStripMenuItem65.Name = "ToolStripMenuItem65"
        Me.ToolStripMenuItem65.Size = New System.Drawing.Size(286, 6)
        '
        'WindowsFAXAndScanToolStripMenuItem
        '
        Me.WindowsFAXAndScanToolStripMenuItem.Image = CType(resources.GetObject("WindowsFAXAndScanToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WindowsFAXAndScanToolStripMenuItem.Name = "WindowsFAXAndScanToolStripMenuItem"
        Me.WindowsFAXAndScanToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.WindowsFAXAndScanToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.WindowsFAXAndScanToolStripMenuItem.Text = "Windows FAX And Scan"
        '
        'HPScanExtendedToolStripMenuItem
        '
        Me.HPScanExtendedToolStripMenuItem.Image = CType(resources.GetObject("HPScanExtendedToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HPScanExtendedToolStripMenuItem.Name = "HPScanExtendedToolStripMenuItem"
        Me.HPScanExtendedToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.HPScanExtendedToolStripMenuItem.Text = "HP Scan Extended"
        '
        'ArchiversToolStripMenuItem
        '
        Me.ArchiversToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZipToolStripMenuItem, Me.WinRARToolStripMenuItem, Me.WinZIPToolStripMenuItem})
        Me.ArchiversToolStripMenuItem.Image = CType(resources.GetObject("ArchiversToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ArchiversToolStripMenuItem.Name = "ArchiversToolStripMenuItem"
        Me.ArchiversToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.ArchiversToolStripMenuItem.Text = "Archivers, ZIP/RAR"
        '
        'ZipToolStripMenuItem
        '
        Me.ZipToolStripMenuItem.Image = CType(resources.GetObject("ZipToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ZipToolStripMenuItem.Name = "ZipToolStripMenuItem"
        Me.ZipToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.ZipToolStripMenuItem.Text = "7 Zip"
        '
        'WinRARToolStripMenuItem
        '
        Me.WinRARToolStripMenuItem.Image = CType(resources.GetObject("WinRARToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WinRARToolStripMenuItem.Name = "WinRARToolStripMenuItem"
        Me.WinRARToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.WinRARToolStripMenuItem.Text = "WinRAR"
        '
        'WinZIPToolStripMenuItem
        '
        Me.WinZIPToolStripMenuItem.Image = CType(resources.GetObject("WinZIPToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WinZIPToolStripMenuItem.Name = "WinZIPToolStripMenuItem"
        Me.WinZIPToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.WinZIPToolStripMenuItem.Text = "WinZIP"
        '
        'AutorunsToolStripMenuItem
        '
        Me.AutorunsToolStripMenuItem.Image = CType(resources.GetObject("AutorunsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AutorunsToolStripMenuItem.Name = "AutorunsToolStripMenuItem"
        Me.AutorunsToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.AutorunsToolStripMenuItem.Text = "Autoruns"
        '
        'BackupSoftwareToolStripMenuItem
        '
        Me.BackupSoftwareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAomeiBackupper, Me.SnapshotToolStripMenuItem, Me.SnapshotLoaderToolStripMenuItem, Me.TrueImageToolStripMenuItem, Me.WindowsSToolStripMenuItem})
        Me.BackupSoftwareToolStripMenuItem.Image = CType(resources.GetObject("BackupSoftwareToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackupSoftwareToolStripMenuItem.Name = "BackupSoftwareToolStripMenuItem"
        Me.BackupSoftwareToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.BackupSoftwareToolStripMenuItem.Text = "Backup Software"
        '
        'mnuAomeiBackupper
        '
        Me.mnuAomeiBackupper.Image = CType(resources.GetObject("mnuAomeiBackupper.Image"), System.Drawing.Image)
        Me.mnuAomeiBackupper.Name = "mnuAomeiBackupper"
        Me.mnuAomeiBackupper.Size = New System.Drawing.Size(181, 22)
        Me.mnuAomeiBackupper.Text = "Aomei Backupper"
        '
        'SnapshotToolStripMenuItem
        '
        Me.SnapshotToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem73, Me.ToolStripMenuItem54})
        Me.SnapshotToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.SnapshotToolStripMenuItem.Name = "SnapshotToolStripMenuItem"
        Me.SnapshotToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.SnapshotToolStripMenuItem.Text = "Snapshot"
        '
        'ToolStripMenuItem73
        '
        Me.ToolStripMenuItem73.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem74})
        Me.ToolStripMenuItem73.Image = CType(resources.GetObject("ToolStripMenuItem73.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem73.Name = "ToolStripMenuItem73"
        Me.ToolStripMenuItem73.Size = New System.Drawing.Size(138, 22)
        Me.ToolStripMenuItem73.Text = "Snapshot"
        '
        'ToolStripMenuItem74
        '
        Me.ToolStripMenuItem74.Image = CType(resources.GetObject("ToolStripMenuItem74.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem74.Name = "ToolStripMenuItem74"
        Me.ToolStripMenuItem74.Size = New System.Drawing.Size(138, 22)
        Me.ToolStripMenuItem74.Text = "Snapshot 64"
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Image = CType(resources.GetObject("ToolStripMenuItem54.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(138, 22)
        Me.ToolStripMenuItem54.Text = "Snapshot 64"
        '
        'SnapshotLoaderToolStripMenuItem
        '
        Me.SnapshotLoaderToolStripMenuItem.Image = CType(resources.GetObject("SnapshotLoaderToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SnapshotLoaderToolStripMenuItem.Name = "SnapshotLoaderToolStripMenuItem"
        Me.SnapshotLoaderToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.SnapshotLoaderToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.SnapshotLoaderToolStripMenuItem.Text = "Snapshot Loader"
        '
        'TrueImageToolStripMenuItem
        '
        Me.TrueImageToolStripMenuItem.Image = CType(resources.GetObject("TrueImageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TrueImageToolStripMenuItem.Name = "TrueImageToolStripMenuItem"
        Me.TrueImageToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.TrueImageToolStripMenuItem.Text = "TrueImage"
        '
        'WindowsSToolStripMenuItem
        '
        Me.WindowsSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ForStationToolStripMenuItem, Me.ForServerToolStripMenuItem, Me.ToolStripMenuItem72})
        Me.WindowsSToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.WindowsSToolStripMenuItem.Name = "WindowsSToolStripMenuItem"
        Me.WindowsSToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.WindowsSToolStripMenuItem.Text = "Windows Backup"
        '
        'ForStationToolStripMenuItem
        '
        Me.ForStationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupAndRestoreToolStripMenuItem, Me.SetupBackupToolStripMenuItem, Me.CreateASystemRepairDiscToolStripMenuItem})
        Me.ForStationToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.ForStationToolStripMenuItem.Name = "ForStationToolStripMenuItem"
        Me.ForStationToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.ForStationToolStripMenuItem.Text = "For Station"
        '
        'BackupAndRestoreToolStripMenuItem
        '
        Me.BackupAndRestoreToolStripMenuItem.Image = CType(resources.GetObject("BackupAndRestoreToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackupAndRestoreToolStripMenuItem.Name = "BackupAndRestoreToolStripMenuItem"
        Me.BackupAndRestoreToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.BackupAndRestoreToolStripMenuItem.Text = "Backup And Restore"
        '
        'SetupBackupToolStripMenuItem
        '
        Me.SetupBackupToolStripMenuItem.Name = "SetupBackupToolStripMenuItem"
        Me.SetupBackupToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.SetupBackupToolStripMenuItem.Text = "Setup Backup"
        '
        'CreateASystemRepairDiscToolStripMenuItem
        '
        Me.CreateASystemRepairDiscToolStripMenuItem.Name = "CreateASystemRepairDiscToolStripMenuItem"
        Me.CreateASystemRepairDiscToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.CreateASystemRepairDiscToolStripMenuItem.Text = "Create a System Repair Disc"
        '
        'ForServerToolStripMenuItem
        '
        Me.ForServerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupServerBackupToolStripMenuItem})
        Me.ForServerToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.ForServerToolStripMenuItem.Name = "ForServerToolStripMenuItem"
        Me.ForServerToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.ForServerToolStripMenuItem.Text = "For Server"
        '
        'BackupServerBackupToolStripMenuItem
        '
        Me.BackupServerBackupToolStripMenuItem.Name = "BackupServerBackupToolStripMenuItem"
        Me.BackupServerBackupToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.BackupServerBackupToolStripMenuItem.Text = "Windows Server Backup"
        '
        'ToolStripMenuItem72
        '
        Me.ToolStripMenuItem72.Image = CType(resources.GetObject("ToolStripMenuItem72.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem72.Name = "ToolStripMenuItem72"
        Me.ToolStripMenuItem72.Size = New System.Drawing.Size(241, 22)
        Me.ToolStripMenuItem72.Text = "Create Windows Recovery Drive"
        '
        'CleanupToolsToolStripMenuItem
        '
        Me.CleanupToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CCleanerToolStripMenuItem, Me.ClearAllTempFilesToolStripMenuItem, Me.ToolStripMenuItem51, Me.ToolStripMenuItem55, Me.DeleteTempIntrnFilesToolStripMenuItem, Me.ToolStripMenuItem37, Me.DISM_ResetBase, Me.JavaScriptCleanupToolStripMenuItem})
        Me.CleanupToolsToolStripMenuItem.Image = My.Resources.Resources.ARW03RT
        Me.CleanupToolsToolStripMenuItem.Name = "CleanupToolsToolStripMenuItem"
        Me.CleanupToolsToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.CleanupToolsToolStripMenuItem.Text = "Cleanup Tools"
        '
        'CCleanerToolStripMenuItem
        '
        Me.CCleanerToolStripMenuItem.Image = CType(resources.GetObject("CCleanerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CCleanerToolStripMenuItem.Name = "CCleanerToolStripMenuItem"
        Me.CCleanerToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.CCleanerToolStripMenuItem.Text = "CCleaner"
        '
        'ClearAllTempFilesToolStripMenuItem
        '
        Me.ClearAllTempFilesToolStripMenuItem.Image = CType(resources.GetObject("ClearAllTempFilesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ClearAllTempFilesToolStripMenuItem.Name = "ClearAllTempFilesToolStripMenuItem"
        Me.ClearAllTempFilesToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.ClearAllTempFilesToolStripMenuItem.Text = "Clear All Temp Files"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Image = CType(resources.GetObject("ToolStripMenuItem51.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(246, 22)
        Me.ToolStripMenuItem51.Text = "Clear Users Outlook Temp Folder"
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Image = CType(resources.GetObject("ToolStripMenuItem55.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(246, 22)
        Me.ToolStripMenuItem55.Text = "Defrag"
        '
        'DeleteTempIntrnFilesToolStripMenuItem
        '
        Me.DeleteTempIntrnFilesToolStripMenuItem.Image = CType(resources.GetObject("DeleteTempIntrnFilesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteTempIntrnFilesToolStripMenuItem.Name = "DeleteTempIntrnFilesToolStripMenuItem"
        Me.DeleteTempIntrnFilesToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.DeleteTempIntrnFilesToolStripMenuItem.Text = "Delete Temporary Internet Files"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Image = CType(resources.GetObject("ToolStripMenuItem37.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(246, 22)
        Me.ToolStripMenuItem37.Text = "Disk Cleanup"
        '
        'DISM_ResetBase
        '
        Me.DISM_ResetBase.Image = My.Resources.Resources.Dism
        Me.DISM_ResetBase.Name = "DISM_ResetBase"
        Me.DISM_ResetBase.Size = New System.Drawing.Size(246, 22)
        Me.DISM_ResetBase.Text = "DISM /ResetBase"
        '
        'JavaScriptCleanupToolStripMenuItem
        '
        Me.JavaScriptCleanupToolStripMenuItem.Image = CType(resources.GetObject("JavaScriptCleanupToolStripMenuItem.Image"), System.Drawing.Image)
        Me.JavaScriptCleanupToolStripMenuItem.Name = "JavaScriptCleanupToolStripMenuItem"
        Me.JavaScriptCleanupToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.JavaScriptCleanupToolStripMenuItem.Text = "JavaScript Cleanup"
        '
        'ClassicShellToolStripMenuItem
        '
        Me.ClassicShellToolStripMenuItem.Image = CType(resources.GetObject("ClassicShellToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ClassicShellToolStripMenuItem.Name = "ClassicShellToolStripMenuItem"
        Me.ClassicShellToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.ClassicShellToolStripMenuItem.Text = "Open Shell"
        '
        'ExtrasToolStripMenuItem
        '
        Me.ExtrasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApplicationDPIToolStripMenuItem, Me.DriveMapperToolStripMenuItem1, Me.GRESXiToolStripMenuItem, Me.GRProcControlToolStripMenuItem, Me.GRResetEvalToolStripMenuItem, Me.MyRoboCopyToolStripMenuItem, Me.OpenHardwareMonitorToolStripMenuItem, Me.PartitionWizardToolStripMenuItem, Me.ServiceCheckToolStripMenuItem, Me.StepsRecorderToolStripMenuItem, Me.MicrosoftNETToolStripMenuItem})
        Me.ExtrasToolStripMenuItem.Image = CType(resources.GetObject("ExtrasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExtrasToolStripMenuItem.Name = "ExtrasToolStripMenuItem"
        Me.ExtrasToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.ExtrasToolStripMenuItem.Text = "Extras"
        '
        'ApplicationDPIToolStripMenuItem
        '
        Me.ApplicationDPIToolStripMenuItem.Image = CType(resources.GetObject("ApplicationDPIToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ApplicationDPIToolStripMenuItem.Name = "ApplicationDPIToolStripMenuItem"
        Me.ApplicationDPIToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.ApplicationDPIToolStripMenuItem.Text = "Application DPI"
        '
        'DriveMapperToolStripMenuItem1
        '
        Me.DriveMapperToolStripMenuItem1.Image = CType(resources.GetObject("DriveMapperToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DriveMapperToolStripMenuItem1.Name = "DriveMapperToolStripMenuItem1"
        Me.DriveMapperToolStripMenuItem1.Size = New System.Drawing.Size(203, 22)
        Me.DriveMapperToolStripMenuItem1.Text = "Drive Mapper"
        '
        'GRESXiToolStripMenuItem
        '
        Me.GRESXiToolStripMenuItem.Image = CType(resources.GetObject("GRESXiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GRESXiToolStripMenuItem.Name = "GRESXiToolStripMenuItem"
        Me.GRESXiToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.GRESXiToolStripMenuItem.Text = "GR-ESXi"
        '
        'GRProcControlToolStripMenuItem
        '
        Me.GRProcControlToolStripMenuItem.Image = CType(resources.GetObject("GRProcControlToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GRProcControlToolStripMenuItem.Name = "GRProcControlToolStripMenuItem"
        Me.GRProcControlToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.GRProcControlToolStripMenuItem.Text = "GR-ProcControl"
        '
        'GRResetEvalToolStripMenuItem
        '
        Me.GRResetEvalToolStripMenuItem.Image = CType(resources.GetObject("GRResetEvalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GRResetEvalToolStripMenuItem.Name = "GRResetEvalToolStripMenuItem"
        Me.GRResetEvalToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.GRResetEvalToolStripMenuItem.Text = "GR-ResetEval"
        '
    End Sub

End Class
