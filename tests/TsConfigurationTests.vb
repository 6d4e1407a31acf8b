' TsManager's Windows configuration changes made
' through the registry and Windows commands, and the Windows Update forms, service and tasks.
Imports Microsoft.Win32
Imports Microsoft.Win32.TaskScheduler

<Collection("TsManager")>
Public Class TsConfigurationTests
    Implements IDisposable
    Private Const HKLM As String = "HKEY_LOCAL_MACHINE\"
    Private Const HKCU As String = "HKEY_CURRENT_USER\"
    Private Const msAdvanced As String = HKCU & "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"
    Private Const msNoDrives As String = HKLM & "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Private Const msWuauserv As String = HKLM & "SYSTEM\CurrentControlSet\Services\wuauserv"
    Private Const msAU As String = HKLM & "SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU"

    Private ReadOnly moRestore As New List(Of Action)

    <Fact>
    Public Sub PowerAndPolicyCommands()
        Dim frm As TsManager.frmMain = MainForm()
        Dim sBatch As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\AddGPO.bat"
        Try
            ClearLog()
            frm.EnableHibernateToolStripMenuItem.PerformClick()
            frm.DisableHibernateToolStripMenuItem.PerformClick()
            frm.GPUpdateForceToolStripMenuItem.PerformClick()
            Assert.True(WaitForLog("powercfg.exe /hibernate on", 5))
            Assert.True(WaitForLog("powercfg.exe /hibernate off", 5))
            Assert.True(WaitForLog("GPUpdate.exe /force", 5))
            ' Install gpedit: the batch file that runs dism for each GroupPolicy package is written.
            Assert.Single(Answering("Yes", Sub() frm.InstallGpeditmscInWindowsToolStripMenuItem.PerformClick()))
            Assert.Contains("dism /online /norestart /add-package:", File.ReadAllText(sBatch))
        Finally
            File.Delete(sBatch)
        End Try
    End Sub

    <Fact>
    Public Sub EnableTls12()
        Dim sKey As String = HKLM & "SYSTEM\CurrentControlSet\Control\SecurityProviders\SCHANNEL\Protocols\TLS 1.2\"
        Keep(sKey & "Client", "Enabled", "DisabledByDefault")
        Keep(sKey & "Server", "Enabled", "DisabledByDefault")
        Assert.Single(Answering("OK", Sub() MainForm().EnableTLS12ToolStripMenuItem.PerformClick()))
        For Each sSide As String In {"Client", "Server"}
            Assert.Equal(1, Registry.GetValue(sKey & sSide, "Enabled", Nothing))
            Assert.Equal(0, Registry.GetValue(sKey & sSide, "DisabledByDefault", Nothing))
        Next
    End Sub

    <Fact>
    Public Sub BitLockerWithoutTpm()
        Dim sKey As String = HKLM & "SOFTWARE\Policies\Microsoft\FVE"
        Dim asNames() As String = {"UseAdvancedStartup", "EnableBDEWithNoTPM", "UseTPM", "UseTPMPIN", "UseTPMKey", "UseTPMKeyPIN"}
        Keep(sKey, asNames)
        DeleteValue(sKey, "EnableBDEWithNoTPM")
        ClearLog()
        ' Answering No changes nothing; Yes writes the policy and refreshes it.
        Assert.Single(Answering("No", Sub() MainForm().AllowBitLockerNoTPMToolStripMenuItem.PerformClick()))
        Assert.Null(Registry.GetValue(sKey, "EnableBDEWithNoTPM", Nothing))
        Assert.Single(Answering("Yes", Sub() MainForm().AllowBitLockerNoTPMToolStripMenuItem.PerformClick()))
        Assert.Equal({1, 1, 2, 2, 2, 2}, asNames.Select(Function(s) CInt(Registry.GetValue(sKey, s, -1))).ToArray)
        Assert.True(WaitForLog("GPUpdate.exe /force", 5))
        MainForm().BitLockerManageToolStripMenuItem.PerformClick()
        Assert.True(WaitForLog("control /name Microsoft.BitLockerDriveEncryption", 5))
    End Sub

    <Fact>
    Public Sub HideADrive()
        Keep(msNoDrives, "NoDrives")
        DeleteValue(msNoDrives, "NoDrives")
        Dim frm As TsManager.frmMain = MainForm()
        ClearLog()
        ' Hide E: and accept both restart questions.
        Dim lsBoxes As List(Of String) = Dialog(Sub() frm.HideADriveToolStripMenuItem.PerformClick(),
                                               Sub(f As TsManager.frmHideADrive)
                                                   Assert.Equal("Not Hidding Drives", f.lblStatus.Text)
                                                   f.cboLetter.Text = "E:"
                                                   f.cmdHideDrive.PerformClick()
                                                   Assert.Equal("Hidding E:", f.lblStatus.Text)
                                               End Sub, "Yes", "Yes")
        Assert.Equal(2, lsBoxes.Count)
        Assert.Equal(16, Registry.GetValue(msNoDrives, "NoDrives", Nothing))
        Assert.True(WaitForLog("shutdown /r /f /t 5", 5))
        ' The other menu item opens it on the hidden drive; showing all drives again asks to restart.
        lsBoxes = Dialog(Sub() frm.ToolStripMenuItem49.PerformClick(),
                         Sub(f As TsManager.frmHideADrive)
                             Assert.Equal("E:", f.cboLetter.Text)
                             f.cmdDoNotHide.PerformClick()
                             Assert.Equal("Hidding None", f.lblStatus.Text)
                         End Sub, "No")
        Assert.Single(lsBoxes)
        Assert.Equal(0, Registry.GetValue(msNoDrives, "NoDrives", Nothing))
        ' ALL sets the 26 drive bits, and showing the drives again from there asks to restart.
        lsBoxes = Dialog(Sub() frm.HideADriveToolStripMenuItem.PerformClick(),
                         Sub(f As TsManager.frmHideADrive)
                             f.cboLetter.Text = "ALL"
                             f.cmdHideDrive.PerformClick()
                             Assert.Equal(67108863, Registry.GetValue(msNoDrives, "NoDrives", Nothing))
                             f.cmdDoNotHide.PerformClick()
                         End Sub, "No", "No")
        Assert.Equal(2, lsBoxes.Count)
    End Sub

    <Fact>
    Public Sub ExplorerFlagsShakeSecondsAndAccessKeys()
        Dim sKeyboard As String = HKCU & "Control Panel\Accessibility\Keyboard Preference"
        Keep(msAdvanced, "DisallowShaking", "ShowSecondsInSystemClock")
        Keep(sKeyboard, "On")
        Dim frm As TsManager.frmMain = MainForm()
        frm.DisableMinimizeOnShakeToolStripMenuItem.PerformClick()
        Assert.Equal(1, Registry.GetValue(msAdvanced, "DisallowShaking", Nothing))
        frm.EnableMinimizeOnShakeToolStripMenuItem.PerformClick()
        Assert.Equal(0, Registry.GetValue(msAdvanced, "DisallowShaking", Nothing))
        ClearLog()
        ' Seconds in the clock, from Control Panel and from Display Settings: a restart is offered.
        Answering("No", Sub() frm.EnableToolStripMenuItem1.PerformClick())
        Assert.Equal(1, Registry.GetValue(msAdvanced, "ShowSecondsInSystemClock", Nothing))
        Assert.Equal(3, Answering("Yes", Sub() frm.DisableToolStripMenuItem.PerformClick()).Count)
        Assert.Equal(0, Registry.GetValue(msAdvanced, "ShowSecondsInSystemClock", Nothing))
        Assert.True(WaitForLog("shutdown /r /f /t 5", 5))
        ' Underline access keys: a string value, then the log-off offer.
        Answering("Yes", Sub() frm.TurnONToolStripMenuItem.PerformClick())
        Assert.Equal("1", Registry.GetValue(sKeyboard, "On", Nothing))
        Assert.True(WaitForLog("shutdown /l", 5))
        Answering("No", Sub() frm.TurnOFFToolStripMenuItem.PerformClick())
        Assert.Equal("0", Registry.GetValue(sKeyboard, "On", Nothing))
    End Sub

    <Fact>
    Public Sub ExplorerStartFolder()
        Dim sMachine As String = HKLM & "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"
        Keep(msAdvanced, "LaunchTo")
        Keep(sMachine, "LaunchTo")
        Dim frm As TsManager.frmMain = MainForm()
        ClearLog()
        Dialog(Sub() frm.WindowsExplorerStartupToolStripMenuItem.PerformClick(),
               Sub(f As TsManager.frmWindowsExplorer)
                   f.rbThisPC.Checked = True
                   f.rbCurrentUser.Checked = True
                   f.cmdSave.PerformClick()
               End Sub)
        Assert.Equal(1, Registry.GetValue(msAdvanced, "LaunchTo", Nothing))
        Assert.True(WaitForLog("explorer", 5))
        ' Reopened, it shows This PC; saving Quick Access for all users moves the value to HKLM.
        Dialog(Sub() frm.WindowsExplorerStartupToolStripMenuItem.PerformClick(),
               Sub(f As TsManager.frmWindowsExplorer)
                   Assert.True(f.rbThisPC.Checked)
                   Assert.True(f.rbCurrentUser.Checked)
                   f.rbQuickAccess.Checked = True
                   f.rbLocalMachine.Checked = True
                   f.cmdSave.PerformClick()
               End Sub)
        Assert.Equal(2, Registry.GetValue(sMachine, "LaunchTo", Nothing))
        Assert.Null(Registry.GetValue(msAdvanced, "LaunchTo", Nothing))
    End Sub

    <Fact>
    Public Sub MyLookSavesAndReadsBack()
        Dim sIcons As String = HKCU & "Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\"
        Dim sComputer As String = "{20D04FE0-3AEA-1069-A2D8-08002B30309D}"
        Dim sChrome As String = HKCU & "Software\Policies\Google\Chrome\Recommended"
        Dim sEdge As String = HKCU & "Software\Policies\Microsoft\Edge\Recommended"
        Dim sFoxit As String = HKCU & "Software\Foxit Software\Foxit Reader 9.0\plugins\Updater"
        Keep(msAdvanced, [Enum].GetNames(GetType(TsManager.ExplorerFeature_e)))
        Keep(sIcons & "NewStartPanel", sComputer, "{59031a47-3f72-44a7-89c5-5595fe6b30ee}")
        Keep(sIcons & "ClassicStartMenu", sComputer, "{59031a47-3f72-44a7-89c5-5595fe6b30ee}")
        Keep(HKCU & "Control Panel\Accessibility", "DynamicScrollbars")
        Keep(HKCU & "Control Panel\Accessibility\Keyboard Preference", "On")
        Keep(sChrome, "BackgroundModeEnabled", "BookmarkBarEnabled", "ShowHomeButton", "SyncDisabled")
        Keep(sEdge, "BackgroundModeEnabled", "FavoritesBarEnabled", "ShowHomeButton", "SyncDisabled", "RedirectSitesFromInternetExplorerRedirectMode")
        Keep(HKCU & "Software\Foxit Software\Foxit Reader 9.0\Preferences\Registration", "bShowRegisterDlg")
        Keep(sFoxit, "UpdateMode")
        Dim frm As TsManager.frmMain = MainForm()
        Dim bHideExt As Boolean
        ' Hiding the Computer icon asks for a restart (answered No).
        Dim lsBoxes As List(Of String) = Dialog(Sub() frm.MyLookToolStripMenuItem.PerformClick(),
                                               Sub(f As TsManager.frmMyLook)
                                                   Assert.Equal("Loaded", f.lblStatus.Text)
                                                   bHideExt = Not f.chkHideFileExt.Checked
                                                   f.chkHideFileExt.Checked = bHideExt
                                                   f.chkShowStatusBar.Checked = False
                                                   f.chkHideDesktopIconComputer.Checked = Not f.chkHideDesktopIconComputer.Checked
                                                   f.chkChromeShowHomeButton.Checked = True
                                                   f.chkEdgeDisableSync.Checked = True
                                                   f.chkFixit_AutoUpdate.Checked = True
                                                   f.cmdSave.PerformClick()
                                                   Assert.Equal("Saved", f.lblStatus.Text)
                                               End Sub, "No")
        Assert.Single(lsBoxes)
        Dim bHideComputer As Boolean = CInt(Registry.GetValue(sIcons & "NewStartPanel", sComputer, 0)) = 1
        Assert.Equal(If(bHideExt, 1, 0), Registry.GetValue(msAdvanced, "HideFileExt", Nothing))
        Assert.Equal(0, Registry.GetValue(msAdvanced, "ShowStatusBar", Nothing))
        Assert.Equal(Registry.GetValue(sIcons & "NewStartPanel", sComputer, Nothing), Registry.GetValue(sIcons & "ClassicStartMenu", sComputer, Nothing))
        Assert.Equal(1, Registry.GetValue(sChrome, "ShowHomeButton", Nothing))
        Assert.Equal(1, Registry.GetValue(sEdge, "SyncDisabled", Nothing))
        Assert.Equal(1, Registry.GetValue(sFoxit, "UpdateMode", Nothing))
        ' A new form reads every saved setting back.
        TsManager.My.MyProject.Forms.frmMyLook = Nothing
        Dialog(Sub() frm.MyLookToolStripMenuItem.PerformClick(),
               Sub(f As TsManager.frmMyLook)
                   Assert.Equal({bHideExt, False, bHideComputer, True, True, True},
                                {f.chkHideFileExt.Checked, f.chkShowStatusBar.Checked, f.chkHideDesktopIconComputer.Checked,
                                 f.chkChromeShowHomeButton.Checked, f.chkEdgeDisableSync.Checked, f.chkFixit_AutoUpdate.Checked})
               End Sub)
        TsManager.My.MyProject.Forms.frmMyLook = Nothing
    End Sub

    <Fact>
    Public Sub PasswordlessSignIn()
        Dim sKey As String = HKLM & "SOFTWARE\Microsoft\Windows NT\CurrentVersion\PasswordLess\Device"
        Keep(sKey, "DevicePasswordLessBuildVersion")
        ClearLog()
        MainForm().DisablePasswordlessToolStripMenuItem.PerformClick()
        Assert.Equal(2, Registry.GetValue(sKey, "DevicePasswordLessBuildVersion", Nothing))
        MainForm().AllowPasswordlessToolStripMenuItem.PerformClick()
        Assert.Equal(0, Registry.GetValue(sKey, "DevicePasswordLessBuildVersion", Nothing))
        ' Each then opens the user accounts dialog, where automatic sign-in is ticked.
        Assert.True(PumpUntil(Function() LogLines().Count(Function(s) s.StartsWith("netplwiz.exe")) = 2, 5))
    End Sub

    <Fact>
    Public Sub OneOffRegistryAndShellFixes()
        Dim sChrome As String = HKLM & "SOFTWARE\Policies\Google\Chrome"
        Dim sRdp As String = HKLM & "SOFTWARE\Policies\Microsoft\Windows NT\Terminal Services\Client"
        Dim sPcc As String = HKLM & "Software\clechasseur\PathCopyCopy"
        Keep(sChrome, "NetworkPredictionOptions")
        Keep(sRdp, "fClientDisableUDP")
        Keep(sPcc, "DisableSoftwareUpdate", "UsePreviewMode")
        Dim frm As TsManager.frmMain = MainForm()
        ClearLog()
        Answering("No", Sub() frm.DisablePrefetchToolStripMenuItem.PerformClick())
        Assert.Equal(2, Registry.GetValue(sChrome, "NetworkPredictionOptions", Nothing))
        Answering("Yes", Sub() frm.EnablePrefetchingToolStripMenuItem.PerformClick())
        Assert.Equal(0, Registry.GetValue(sChrome, "NetworkPredictionOptions", Nothing))
        Assert.True(WaitForLog("shutdown /r /f /t 10", 5))
        Assert.Single(Answering("OK", Sub() frm.Windows11RDPDisconnectAfter1MinuteToolStripMenuItem.PerformClick()))
        Assert.Equal(1, Registry.GetValue(sRdp, "fClientDisableUDP", Nothing))
        Assert.Single(Answering("OK", Sub() frm.DisableAutoUpdateToolStripMenuItem.PerformClick()))
        Assert.Equal({1, 1}, {Registry.GetValue(sPcc, "DisableSoftwareUpdate", 0), Registry.GetValue(sPcc, "UsePreviewMode", 0)})
        ' Teams autostart: the batch file is written, then started by its Windows path (logged here).
        Dim sBatch As String = Environment.GetFolderPath(Environment.SpecialFolder.InternetCache) & "\d.bat"
        Dim iLog As Integer = ErrorLogText().Length
        Try
            frm.DeleteTeamsStartupToolStripMenuItem.PerformClick()
            Assert.Contains("reg delete ""HKCU\SOFTWARE\Microsoft\Windows\CurrentVersion\Run"" /v ""com.squirrel.Teams.Teams"" /f", File.ReadAllText(sBatch))
            Assert.Contains("DeleteTeamsStartupToolStripMenuItem_Click", ErrorLogText().Substring(iLog))
        Finally
            File.Delete(sBatch)
        End Try
        ' Photo Viewer: the .reg file is written, then opened by its Windows path (logged here).
        Dim sReg As String = TsManager.gsTempFolder & "\MakeWinPhotoViewer.reg"
        Try
            iLog = ErrorLogText().Length
            Answering("Yes", Sub() frm.EnableWindowsPhotoViewerToolStripMenuItem.PerformClick())
            Assert.Contains("""PhotoViewer.FileAssoc.Tiff""", File.ReadAllText(sReg))
            Assert.Contains("EnableWindowsPhotoViewerToolStripMenuItem_Click", ErrorLogText().Substring(iLog))
        Finally
            File.Delete(sReg)
        End Try
    End Sub

    <Fact>
    Public Sub RemoveStoreApp()
        ' powershell.exe is started by its Windows path, which fails here and is logged; the user is told.
        Dim iLog As Integer = ErrorLogText().Length
        Assert.Single(Answering("OK", Sub() MainForm().MicrosoftXboxToolStripMenuItem.PerformClick()))
        Assert.Contains("RunAndReturnResultOrError", ErrorLogText().Substring(iLog))
        Assert.Contains("powershell.exe", ErrorLogText().Substring(iLog))
    End Sub

    <Fact>
    Public Sub WindowsUpdatesFormShowsAndChangesTheService()
        Keep(msWuauserv, "Start", "StandInStatus")
        SetFlushed(msWuauserv, "Start", 3)
        SetFlushed(msWuauserv, "StandInStatus", 1)
        Dim frm As TsManager.frmWindowsUpdates = TsManager.My.MyProject.Forms.frmWindowsUpdates
        Try
            MainForm().WindowsUpdatesToolStripMenuItem.PerformClick()
            Assert.True(PumpUntil(Function() frm.lblStartMode.Text = "Manual" AndAlso frm.lblServiceStatus.Text = "Not Running" AndAlso frm.cmdStart.Enabled, 5))
            frm.cmdStart.PerformClick()
            Assert.True(PumpUntil(Function() frm.lblServiceStatus.Text = "Running" AndAlso frm.cmdStop.Enabled, 5))
            ClearLog()
            frm.cmdDisable.PerformClick()
            Assert.True(WaitForLog("sc config wuauserv start= disabled", 5))
            Assert.True(PumpUntil(Function() frm.lblStartMode.Text = "Disabled" AndAlso frm.lblServiceStatus.Text = "Not Running" AndAlso frm.cmdEnable.Enabled AndAlso Not frm.cmdStart.Enabled, 5))
            Assert.Equal(4, Registry.GetValue(msWuauserv, "Start", Nothing))
            frm.cmdEnable.PerformClick()
            Assert.True(PumpUntil(Function() frm.lblStartMode.Text = "Automatique" AndAlso frm.cmdStart.Enabled, 5))
            frm.cmdStart.PerformClick()
            frm.cmdStop.PerformClick()
            Assert.True(PumpUntil(Function() frm.lblServiceStatus.Text = "Not Running" AndAlso frm.cmdStart.Enabled, 5))
        Finally
            frm.Close()
            TsManager.My.MyProject.Forms.frmWindowsUpdates = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub WindowsUpdatesFormRunsTheUpdates()
        Keep(msWuauserv, "Start", "StandInStatus")
        SetFlushed(msWuauserv, "Start", 4)
        SetFlushed(msWuauserv, "StandInStatus", 1)
        MainForm().UsingPowerShellToolStripMenuItem.PerformClick()
        Dim frm As TsManager.frmWindowsUpdates = TsManager.My.MyProject.Forms.frmWindowsUpdates
        Dim sScript As String = TsManager.gsAppPath & "\UShort.vbs"
        Dim sLog As String = TsManager.gsAppPath & "\WinUpdateLog.txt"
        Dim sPath As String = Environment.GetEnvironmentVariable("PATH")
        Try
            ' VB script route: the script is written, run with cscript, then wuauclt.
            ClearLog()
            frm.cmdDownloadAndInstallUpdates.PerformClick()
            Assert.Equal(TsManager.UpdateScript(), File.ReadAllText(sScript))
            Assert.Equal({"cscript " & sScript, "wuauclt.exe /updatenow"}, LogLines())
            ' PowerShell route: the service is enabled and started, then each chosen step runs.
            ClearLog()
            frm.chkExecutionPolicy.Checked = True
            frm.chkNuGet.Checked = False
            frm.chkPSWindowsUpdate.Checked = False
            frm.chkPsAutoReboot.Checked = True
            frm.cmdWinUpdateViaPowerShell.PerformClick()
            Assert.Equal({"sc config wuauserv start= auto", "powershell.exe Set-ExecutionPolicy Unrestricted -Force",
                          "powershell.exe Get-WindowsUpdate -AcceptAll -Install -AutoReboot"}, LogLines())
            Assert.Equal(4, Registry.GetValue(msWuauserv, "StandInStatus", Nothing))
            Assert.Contains("Get-WindowsUpdate Passed:", File.ReadAllText(sLog))
            ' A step that writes only errors has failed, and its errors are shown.
            WriteScript("/tmp/tsc-wu/powershell.exe", "echo 'Access denied' >&2")
            Environment.SetEnvironmentVariable("PATH", "/tmp/tsc-wu:" & sPath)
            frm.chkWindowsUpdate.Checked = False
            frm.cmdWinUpdateViaPowerShell.PerformClick()
            Assert.Contains("Set-ExecutionPolicy Failed: " & vbNewLine & "Access denied", frm.txtPowerShellUpdateResults.Text)
        Finally
            Environment.SetEnvironmentVariable("PATH", sPath)
            If Directory.Exists("/tmp/tsc-wu") Then Directory.Delete("/tmp/tsc-wu", True)
            frm.Close()
            TsManager.My.MyProject.Forms.frmWindowsUpdates = Nothing
            File.Delete(sScript)
            File.Delete(sLog)
        End Try
    End Sub

    <Fact>
    Public Sub WeeklyUpdateScriptTasks()
        Dim frm As TsManager.frmMain = MainForm()
        Dim sScript As String = TsManager.gsAppPath & "\UShort.vbs"
        Dim asTasks() As String = {"\Zaldatia\Scheduled_Win_Updates", "\Zaldatia\Scheduled_Updates_Reboot"}
        Dim oTasks As New TaskService
        Assert.All(asTasks, Sub(s) Assert.Null(oTasks.GetTask(s)))
        Try
            Assert.Single(Answering("OK", Sub() frm.WriteWindowsUpdateScriptToolStripMenuItem.PerformClick()))
            Assert.Equal(TsManager.UpdateScript(), File.ReadAllText(sScript))
            ClearLog()
            frm.InstallScheduledScriptToolStripMenuItem.PerformClick()
            Assert.True(PumpUntil(Function() asTasks.All(Function(s) oTasks.GetTask(s) IsNot Nothing), 10))
            Assert.Contains("/SC WEEKLY /d SAT", LogLines().First(Function(s) s.Contains("Scheduled_Win_Updates")))
            ' Remove starts SCHTASKS.exe by its Windows path: that fails here, is logged and reported.
            Dim iLog As Integer = ErrorLogText().Length
            Assert.Single(Answering("OK", Sub() frm.RemoveScheduledScriptToolStripMenuItem.PerformClick()))
            Assert.Contains("SCHTASKS.exe", ErrorLogText().Substring(iLog))
        Finally
            For Each sTask As String In asTasks
                SchTasks("/Delete /F /TN " & sTask.Substring(1))
            Next
            File.Delete(sScript)
        End Try
        Assert.All(asTasks, Sub(s) Assert.Null(oTasks.GetTask(s)))
    End Sub

    <Fact>
    Public Sub DisableWindowsUpdateForm()
        Keep(msWuauserv, "Start", "StandInStatus")
        Keep(msAU, "AUOptions", "NoAutoUpdate", "ScheduledInstallDay", "ScheduledInstallEveryWeek", "ScheduledInstallTime")
        Dim sTask As String = "\Microsoft\Windows\WindowsUpdate\Scheduled Start"
        Dim oTasks As New TaskService
        Dim oDefinition As TaskDefinition = oTasks.NewTask
        oDefinition.Actions.Add(New ExecAction("sc.exe", "start wuauserv"))
        oTasks.RootFolder.RegisterTaskDefinition(sTask, oDefinition)
        SetFlushed(msWuauserv, "Start", 2)
        SetFlushed(msWuauserv, "StandInStatus", 1)
        MainForm().DisableWindowsUpdateToolStripMenuItem.PerformClick()
        Dim frm As TsManager.frmWindowsUpdateDisable = TsManager.My.MyProject.Forms.frmWindowsUpdateDisable
        Try
            Assert.True(PumpUntil(Function() frm.lblServiceStatus.Text = "Stopped, Automatic" AndAlso frm.cmdService_Start.Enabled, 5))
            frm.cmdService_Start.PerformClick()
            Assert.True(PumpUntil(Function() frm.lblServiceStatus.Text = "Running, Automatic" AndAlso frm.cmdService_Stop.Enabled, 5))
            ClearLog()
            frm.cmdService_Disable.PerformClick()
            Assert.True(PumpUntil(Function() frm.lblServiceStatus.Text = "Stopped, Disabled" AndAlso frm.cmdService_Enable.Enabled, 5))
            Assert.Equal({"sc config wuauserv start= disabled"}, LogLines())
            frm.cmdService_Enable.PerformClick()
            Assert.True(PumpUntil(Function() frm.lblServiceStatus.Text = "Running, Automatic", 5))
            frm.cmdService_Stop.PerformClick()
            Assert.True(PumpUntil(Function() frm.lblServiceStatus.Text = "Stopped, Automatic", 5))
            ' The AU policy: set to notify, then no automatic updates at all.
            frm.cmdPolicy_Set.PerformClick()
            Assert.True(PumpUntil(Function() frm.lblPolicy.Text = "Notify Download, Auto Install", 5))
            Assert.Equal(2, Registry.GetValue(msAU, "AUOptions", Nothing))
            ClearLog()
            Answering("Yes", Sub() frm.cmdPolicy_Disable.PerformClick())
            Assert.Equal({"reg delete HKLM\SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate /f"}, LogLines())
            Assert.True(PumpUntil(Function() frm.lblPolicy.Text = "No Auto Update", 5))
            ' The Scheduled Start task is disabled and enabled again.
            Assert.True(PumpUntil(Function() frm.lblScheduledTask.Text = "Exists And Ready", 5))
            frm.cmdScheduledTask_Disabled.PerformClick()
            Assert.True(PumpUntil(Function() frm.lblScheduledTask.Text = "Exists And Disabled", 5))
            Assert.False(oTasks.GetTask(sTask).Enabled)
            frm.cmdScheduledTask_Enable.PerformClick()
            Assert.True(oTasks.GetTask(sTask).Enabled)
        Finally
            frm.Close()
            TsManager.My.MyProject.Forms.frmWindowsUpdateDisable = Nothing
            SchTasks("/Delete /F /TN " & sTask.Substring(1))
        End Try
    End Sub

    <Fact>
    Public Sub OtherWindowsUpdateItems()
        Dim frm As TsManager.frmMain = MainForm()
        Dim iLog As Integer = ErrorLogText().Length
        ' A Settings URI and control.exe by its Windows path can't be started here: both are logged.
        frm.AdvancedOptionsToolStripMenuItem.PerformClick()
        frm.OpenWindowsUpdatesToolStripMenuItem.PerformClick()
        Assert.Contains("ms-settings:windowsupdate-options", ErrorLogText().Substring(iLog))
        Assert.Contains("control.exe /name Microsoft.WindowsUpdate", ErrorLogText().Substring(iLog))
        ' GR-WinUp is not installed: the download is offered (declined here).
        Assert.Single(Answering("No", Sub() frm.GRWinUpToolStripMenuItem.PerformClick()))
    End Sub

    ' ---- Rules: absent keys and values ----
    <Fact>
    Public Sub AbsentValuesShowTheDefaults()
        Dim sMachine As String = HKLM & "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"
        Keep(msNoDrives, "NoDrives")
        Keep(msAdvanced, "LaunchTo", "HideFileExt", "ShowStatusBar", "AlwaysShowMenus")
        Keep(sMachine, "LaunchTo")
        Keep(msAU, "AUOptions", "NoAutoUpdate")
        For Each sKey As String In {msNoDrives, msAdvanced, sMachine}
            DeleteValue(sKey, If(sKey = msNoDrives, "NoDrives", "LaunchTo"))
        Next
        For Each sName As String In {"HideFileExt", "ShowStatusBar", "AlwaysShowMenus"}
            DeleteValue(msAdvanced, sName)
        Next
        Dim frm As TsManager.frmMain = MainForm()
        ' No NoDrives value: no drive hidden, and showing all drives asks nothing.
        Assert.Empty(Dialog(Sub() frm.HideADriveToolStripMenuItem.PerformClick(),
                            Sub(f As TsManager.frmHideADrive)
                                Assert.Equal("Not Hidding Drives", f.lblStatus.Text)
                                f.cmdDoNotHide.PerformClick()
                            End Sub))
        ' No LaunchTo in either hive: Quick Access for the current user.
        Dialog(Sub() frm.WindowsExplorerStartupToolStripMenuItem.PerformClick(),
               Sub(f As TsManager.frmWindowsExplorer)
                   Assert.Equal({True, True}, {f.rbQuickAccess.Checked, f.rbCurrentUser.Checked})
                   f.Close()
               End Sub)
        ' No Explorer flags: file extensions hidden and status bar shown, as Windows has them.
        TsManager.My.MyProject.Forms.frmMyLook = Nothing
        Dialog(Sub() frm.MyLookToolStripMenuItem.PerformClick(),
               Sub(f As TsManager.frmMyLook)
                   Assert.Equal({True, True, False}, {f.chkHideFileExt.Checked, f.chkShowStatusBar.Checked, f.chkAlwaysShowMenus.Checked})
               End Sub)
        TsManager.My.MyProject.Forms.frmMyLook = Nothing
        ' The AU policy: No Auto Update while NoAutoUpdate is 1; Not Set once the key lacks its values.
        Dim frmDisable As TsManager.frmWindowsUpdateDisable = TsManager.My.MyProject.Forms.frmWindowsUpdateDisable
        Try
            SetFlushed(msAU, "NoAutoUpdate", 1)
            frmDisable.Show()
            Assert.True(PumpUntil(Function() frmDisable.lblPolicy.Text = "No Auto Update", 5), frmDisable.lblPolicy.Text)
            DeleteValue(msAU, "NoAutoUpdate")
            DeleteValue(msAU, "AUOptions")
            Assert.True(PumpUntil(Function() frmDisable.lblPolicy.Text = "Not Set", 5), frmDisable.lblPolicy.Text)
        Finally
            frmDisable.Close()
            TsManager.My.MyProject.Forms.frmWindowsUpdateDisable = Nothing
        End Try
    End Sub

    ' ---- Helpers ----
    ''' <summary>Puts the named values of the key back as they were when the test ends (a value that
    ''' was absent is deleted). Keys are not deleted: Mono keeps a deleted key's handler and fails
    ''' on its next use in this process.</summary>
    Private Sub Keep(sKey As String, ParamArray asValues() As String)
        Dim oRoot As RegistryKey = If(sKey.StartsWith(HKLM), Registry.LocalMachine, Registry.CurrentUser)
        Dim sPath As String = sKey.Substring(sKey.IndexOf("\"c) + 1)
        Dim oSaved As New Dictionary(Of String, Tuple(Of Object, RegistryValueKind))
        Using oKey As RegistryKey = oRoot.OpenSubKey(sPath)
            For Each sName As String In asValues
                Dim o As Object = If(oKey Is Nothing, Nothing, oKey.GetValue(sName, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames))
                oSaved(sName) = If(o Is Nothing, Nothing, Tuple.Create(o, oKey.GetValueKind(sName)))
            Next
        End Using
        moRestore.Add(Sub()
                          Using oKey As RegistryKey = oRoot.OpenSubKey(sPath, True)
                              If oKey Is Nothing Then Return
                              For Each kv In oSaved
                                  If kv.Value Is Nothing Then oKey.DeleteValue(kv.Key, False) Else oKey.SetValue(kv.Key, kv.Value.Item1, kv.Value.Item2)
                              Next
                              oKey.Flush()
                          End Using
                      End Sub)
    End Sub

    Private Shared Function KeyExists(oRoot As RegistryKey, sPath As String) As Boolean
        Using oKey As RegistryKey = oRoot.OpenSubKey(sPath)
            Return oKey IsNot Nothing
        End Using
    End Function

    Private Shared Function KeyExists(sKey As String) As Boolean
        Return KeyExists(If(sKey.StartsWith(HKLM), Registry.LocalMachine, Registry.CurrentUser), sKey.Substring(sKey.IndexOf("\"c) + 1))
    End Function

    ''' <summary>Writes a DWord and saves the key at once, so the stand-in commands (other
    ''' processes) read it.</summary>
    Private Shared Sub SetFlushed(sKey As String, sName As String, iValue As Integer)
        Using oKey As RegistryKey = If(sKey.StartsWith(HKLM), Registry.LocalMachine, Registry.CurrentUser).CreateSubKey(sKey.Substring(sKey.IndexOf("\"c) + 1))
            oKey.SetValue(sName, iValue, RegistryValueKind.DWord)
            oKey.Flush()
        End Using
    End Sub

    Private Shared Sub SchTasks(sArguments As String)
        Shell("schtasks " & sArguments, AppWinStyle.Hide, True)
    End Sub

    Private Shared Sub DeleteValue(sKey As String, sName As String)
        Using oKey As RegistryKey = If(sKey.StartsWith(HKLM), Registry.LocalMachine, Registry.CurrentUser).OpenSubKey(sKey.Substring(sKey.IndexOf("\"c) + 1), True)
            If oKey IsNot Nothing Then oKey.DeleteValue(sName, False)
        End Using
    End Sub

    ''' <summary>Runs the action; the program's dialog of type T that it opens is handed to the
    ''' handler (which then closes it, if it has not closed itself), and each message box is
    ''' answered with the next of the buttons. Returns the texts of the boxes answered.</summary>
    Private Function Dialog(Of T As Form)(action As Action, handler As Action(Of T), ParamArray asButtons() As String) As List(Of String)
        Dim lsSeen As New List(Of String)
        Dim oDone As New HashSet(Of Form)
        Dim oAnswers As New Queue(Of String)(asButtons)
        Dim oFailure As Exception = Nothing
        OnModal(action, Sub(frm)
                            If TypeOf frm Is T Then
                                If oDone.Add(frm) Then frm.BeginInvoke(Sub()
                                                                           ' Posted again by the next tick.
                                                                           If InsideDoEvents() Then
                                                                               oDone.Remove(frm)
                                                                               Return
                                                                           End If
                                                                           Try
                                                                               handler(DirectCast(frm, T))
                                                                           Catch ex As Exception
                                                                               oFailure = ex
                                                                           End Try
                                                                           If Not frm.IsDisposed AndAlso frm.Visible Then frm.Close()
                                                                       End Sub)
                                Return
                            End If
                            Dim controls As List(Of Control) = AllControls(frm)
                            Dim sButton As String = If(oAnswers.Count > 0, oAnswers.Dequeue, "Cancel")
                            lsSeen.Add(frm.Text & ": " & String.Join(" ", controls.Select(Function(c) c.Text)))
                            Dim btn As Button = controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = sButton)
                            If btn Is Nothing Then btn = controls.OfType(Of Button).Last
                            btn.PerformClick()
                        End Sub)
        If oFailure IsNot Nothing Then Throw New Exception("In " & GetType(T).Name & ": " & oFailure.Message, oFailure)
        Assert.NotEmpty(oDone)
        Return lsSeen
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Mono saves a changed key up to 3 s after the change: let the program's writes land first.
        If moRestore.Count > 0 Then PumpUntil(Function() False, 3.2)
        For Each oRestore As Action In Enumerable.Reverse(moRestore)
            oRestore()
        Next
    End Sub
End Class
