Imports Microsoft.Win32.TaskScheduler
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Lets Make TLS1.2 Default"
    Private Function EnableTLS12() As Boolean

        Dim bRetVal As Boolean = False

        Try


            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\SecurityProviders\SCHANNEL\Protocols\TLS 1.2\Client", "DisabledByDefault", 0, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\SecurityProviders\SCHANNEL\Protocols\TLS 1.2\Client", "Enabled", 1, Microsoft.Win32.RegistryValueKind.DWord)

            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\SecurityProviders\SCHANNEL\Protocols\TLS 1.2\Server", "DisabledByDefault", 0, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\SecurityProviders\SCHANNEL\Protocols\TLS 1.2\Server", "Enabled", 1, Microsoft.Win32.RegistryValueKind.DWord)

            bRetVal = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "EnableTLS12", ex.Message, Erl())
        End Try

        Return bRetVal

    End Function
    Private Sub EnableTLS12ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableTLS12ToolStripMenuItem.Click

        If EnableTLS12() = True Then MsgBox("Registry Set")

    End Sub
#End Region

    Private Sub OutlookKeepsAskingForPasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutlookKeepsAskingForPasswordToolStripMenuItem.Click
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Exchange", "AlwaysUseMSOAuthForAutoDiscover", 1, Microsoft.Win32.RegistryValueKind.DWord)
            MsgBox("Registry Set")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OutlookKeepsAskingForPasswordToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

#Region "Belarc"
    Private Sub BelarcAdvisorToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles BelarcAdvisorToolStripMenuItem.Click
        Try
            Dim bLaunchIt As Boolean = False

            Dim sPathToBelarc As String = MyPathFromRegistry("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Microsoft\Windows\CurrentVersion\Uninstall\Belarc Advisor", "InstallLocation") + "\BelarcAdvisor.exe"
            If File.Exists(sPathToBelarc) = True Then
                bLaunchIt = True
            Else
                If MsgBox("Could not find Belarc Advisor." + vbCrLf + "Would you like to download and install it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Dim ssStuffToDownload As String = "https://" + gsSugarCrmUrl + ".zaldatia.com/zips/tools/belarc/advisorinstaller.exe"
                    Dim ssTempDirectory As String = System.Environment.GetEnvironmentVariable("TEMP") + "\Belarc_install.exe"
                    Dim DownloadMe As New Downloader_class(ssStuffToDownload, ssTempDirectory, ProgressBar1, lblStatus, False, True, False)
                    DownloadMe = Nothing

                    bLaunchIt = False

                End If
            End If

            If bLaunchIt = True Then Process.Start(sPathToBelarc)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "BelarcAdvisorToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub
#End Region

    Private Sub ExternalIPCheckToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExternalIPCheckToolStripMenuItem.Click
        Try
            Dim sPath2Exe As String = "c:\Zaldatia\ExtIpCheck\ExtIpCheck.exe"
            RunMe("ExtIpCheck", sPath2Exe, "https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/ExtIpCheck/ExtIpCheck.Install.exe", False, True, False, False)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ExternalIPCheckToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub PCInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCInfoToolStripMenuItem.Click
        frmPcInfo.ShowDialog(Me)
    End Sub

    Private Sub HDTuneToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HDTuneToolStripMenuItem.Click
        RunMyEXE(WhatToRun.HDTune, False)
    End Sub

    Private Sub NotepadToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotepadToolStripMenuItem.Click
        Try
            Dim sPath As String = AppPathFromRegistry("notepad++.exe", "")
            RunMe("Notepad++", sPath, "https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/NotepadPlusPlus/npp.7.9.3.Installer.exe", False, True, False, False)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "NotepadToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub ToolStripMenuItem51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem51.Click
        frmOutlookTempFolders.LoadTheForm()
    End Sub

    Private Sub HWMonitorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HWMonitorToolStripMenuItem.Click
        Try
            Dim sPath As String = "c:\zaldatia\hwmonitor.exe"
            If File.Exists(sPath) Then
                Shell(sPath, AppWinStyle.NormalFocus)
            Else
                If MsgBox("HWMonitor not found, do you want to download it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    DownloadMyFile("https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/HWMonitor/HWMonitor_x32.exe", sPath, True, False, False)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "HWMonitorToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

#Region "MSCONFIG"
    Private Sub MsconfigexeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MsconfigexeToolStripMenuItem.Click
        Try
            Dim sFileName As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), "system32", "msconfig.exe")
            If File.Exists(sFileName) = True Then
                Process.Start(sFileName)
            Else
                If Run64BitApp(sFileName, "", "") Then
                Else
                    MsgBox("Could Not Find " + sFileName)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MsconfigexeToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub
#End Region

    Private Sub WindowsFirewallToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowsFirewallToolStripMenuItem2.Click
        RunMyProcess(gsSystemFolder + "\control.exe", "firewall.cpl", False, "", True)
    End Sub

    Private Sub MediaPlayerClassicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediaPlayerClassicToolStripMenuItem.Click
        Try
            Dim sPath As String = AppPathFromRegistry("mpc-hc64.exe", "")
            RunMe("Media Player Classic", sPath, "https://files3.codecguide.com/K-Lite_Codec_Pack_1635_Standard.exe", False, True, False, False)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MediaPlayerClassicToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub AudacityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AudacityToolStripMenuItem.Click
        Try

            Dim sPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + "\Audacity\Audacity.exe"

            If File.Exists(sPath) = True Then

            Else
                sPath = "C:\Program Files\Audacity\Audacity.exe"

            End If
            RunMe("Audacity", sPath, "https://www.audacityteam.org/download/windows/", False, False, False, True)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MediaPlayerClassicToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub PutInLogonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If File.Exists("C:\Zaldatia\servicecheck\ServiceCheck.exe") = True Then ScheduleMyTaskToStartAtLogon("C:\Zaldatia\servicecheck\ServiceCheck.exe", "ServiceCheckLogon")

    End Sub

    Private Sub RemoveFromLogonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim sErrMsg As String = ""
        If DeleteScheduledTask(sErrMsg, "ServiceCheckLogon") Then
        End If
    End Sub

    Private Sub mnuAomeiBackupper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAomeiBackupper.Click
        Try

            Dim sPath As String = AppPathFromRegistry("backupper.exe", "AOMEI Backupper Backup File")

            Dim sPath2Exe As String = ""
            If sPath <> "" Then sPath2Exe = sPath.Substring(0, InStr(sPath, ".exe") + 3).Trim
            RunMe("Aomei Backupper", sPath2Exe, "https://www2.aomeisoftware.com/download/adb/AOMEIBackupperStd.exe", True, True, False, False)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "mnuAomeiBackupper_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub SnapshotLoaderToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SnapshotLoaderToolStripMenuItem.Click

        Try
            Dim sPath2Exe As String = "C:\Zaldatia\Snapshot\SnapshotLoader.exe"
            RunMe("SnapshotLoader", sPath2Exe, "https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Snapshot/SnapshotLoader_Install.exe", True, True, False, False)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SnapshotLoaderToolStripMenuItem_Click_1", ex.Message, Erl())
        End Try
    End Sub

    Private Sub ToolStripMenuItem54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem54.Click

        Try

            Dim sPath2Exe As String = "C:\Zaldatia\Snapshot\Snapshot64.exe"
            RunMe("Snapshot64", sPath2Exe, "https://www.drivesnapshot.de/download/snapshot64.exe", True, True, False, False)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SnapshotLoaderToolStripMenuItem_Click_1", ex.Message, Erl())
        End Try
    End Sub

    Private Sub AnyDeskToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnyDeskToolStripMenuItem.Click
        RunOrDownloadAnyDesk()
    End Sub

    Private Sub TaskKillerByNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaskKillerByNameToolStripMenuItem.Click
        frmKillTaskByName.Show()
    End Sub

    Private Sub Windows10MediaCreationToolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Windows10MediaCreationToolToolStripMenuItem.Click

        Process.Start("https://go.microsoft.com/fwlink/?LinkId=691209")

    End Sub

    Private Sub VSphereClientToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DownloadMicrosoftEdgeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadMicrosoftEdgeToolStripMenuItem.Click
        Try
            Process.Start("https://www.microsoft.com/en-us/edge#evergreen")

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DownloadMicrosoftEdgeToolStripMenuItem_Click", ex.Message, Erl())

        End Try
    End Sub

    Private Sub MicrosoftSupportAndRecoveryAssistantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicrosoftSupportAndRecoveryAssistantToolStripMenuItem.Click
        Try
            Process.Start("https://aka.ms/SaRA-FirstScreen")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MicrosoftSupportAndRecoveryAssistantToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub SpeedTestByOoklaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedTestByOoklaToolStripMenuItem.Click
        Try
            Process.Start("https://www.speedtest.net/")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SpeedTestByOoklaToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub AddRemoveLanguagesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRemoveLanguagesToolStripMenuItem.Click
        Try
            RunMyProcess(gsSystemFolder + "\lpksetup.exe", "", False, "", True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddRemoveLanguagesToolStripMenuItem_Click", ex.Message, Erl())

        End Try
    End Sub

    Private Sub ToolStripMenuItem55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem55.Click
        mnuDefrag_Click(Nothing, Nothing)
    End Sub

    Private Sub MalwarebytesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MalwarebytesToolStripMenuItem.Click
        Process.Start("https://www.malwarebytes.com/mwb-download/thankyou/?download=variant1")
    End Sub

    Private Sub TotalAVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalAVToolStripMenuItem.Click
        Process.Start("https://download.totalav.com/")
    End Sub

    Private Sub PCProtectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCProtectToolStripMenuItem.Click
        Process.Start("https://download.pcprotect.com/")
    End Sub

    Private Sub AVGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AVGToolStripMenuItem.Click
        Process.Start("https://www.avg.com/en-ca/download-thank-you.php?product=FREEGSR")
    End Sub

    Private Sub OfficeDesktopIconsCreationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OfficeDesktopIconsCreationToolStripMenuItem.Click
        frmOfficeIcons.ShowDialog(Me)
    End Sub

    Private Sub ProcessLoggerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessLoggerToolStripMenuItem.Click
        Try
            Dim sPath As String = "c:\zaldatia\ProcessLogger\ProcessLogger.exe"
            If File.Exists(sPath) Then
                RunMyProcess(sPath, "", False, "", True)
            Else
                If MsgBox("Cannot find Process Logger, do you want to download it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    DownloadMyFile("https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/ProcessLogger/ProcessLogger_Install.exe", Environment.GetEnvironmentVariable("temp") + "\pl.exe", True, False, False)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ProcessLoggerToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub DriveMapperToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriveMapperToolStripMenuItem1.Click
        Try
            Dim bLaunchIt As Boolean = False

            Dim sPathToBelarc As String = "C:\Zaldatia\DriveMapper\DriveMapper.exe"

            If File.Exists(sPathToBelarc) = True Then
                bLaunchIt = True
            Else
                If MsgBox("Could not find Drive Mapper." + vbCrLf + "Would you like to download and install it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Dim ssStuffToDownload As String = "https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/DriveMapper/DriveMapper.sfx.exe"
                    Dim ssTempDirectory As String = System.Environment.GetEnvironmentVariable("TEMP") + "\DriveMapper_install.exe"
                    Dim DownloadMe As New Downloader_class(ssStuffToDownload, ssTempDirectory, ProgressBar1, lblStatus, False, True, False)
                    DownloadMe = Nothing

                    bLaunchIt = False

                End If
            End If

            If bLaunchIt = True Then Process.Start(sPathToBelarc)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DriveMapperToolStripMenuItem1_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub UserPasswordSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserPasswordSetToolStripMenuItem.Click
        frmUserPasswordSet.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem59.Click
        Try

            Dim sPath As String = AppPathFromRegistry("VpxClient.exe", "")

            RunMe("VmWare vSphere Client", sPath, "https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/VmWare/vSphere%20Clients/VMware-viclient-all-6.0.0-2502222.exe", False, True, False, False)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ToolStripMenuItem59_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub MalewareBytesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MalewareBytesToolStripMenuItem.Click
        Try

            Dim bLaunchIt As Boolean = False

            Dim sPathToExe As String = MyPathFromRegistry("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\mbam.exe", "")
            If File.Exists(sPathToExe) = True Then
                bLaunchIt = True
            Else
                If MsgBox("Could not find Malwarebytes." + vbCrLf + "Would you like to download and install it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Process.Start("https://www.malwarebytes.org/mwb-download/thankyou/")
                    bLaunchIt = False

                End If
            End If

            If bLaunchIt = True Then RunMyProcess(sPathToExe, "", False, "", True)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MalewareBytesToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub TrendMicroWFBSPortalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrendMicroWFBSPortalToolStripMenuItem.Click
        Process.Start("https://tm.login.trendmicro.com/simplesaml/saml2/idp/SSOService.php?wkey=wfbss-nabu/")
    End Sub

    Private Sub FixWindowsIconxToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles FixWindowsIconxToolStripMenuItem.Click

        Try
            Cursor = Cursors.WaitCursor
            Shell("ie4uinit.exe -ClearIconCache", AppWinStyle.NormalFocus, True)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FixWindowsIconxToolStripMenuItem_Click", ex.Message, Erl())
        Finally
            Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub DToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DToolStripMenuItem1.Click


        Try

            Dim ssFile As String = Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) + "\IconCache.db"

            Dim ssMsg As String = ""
            ssMsg += "This will delete the file: " & vbCrLf
            ssMsg += ssFile & vbCrLf
            ssMsg += "And reboot." & vbCrLf
            ssMsg += " " & vbCrLf
            ssMsg += "Are you sure you want to do this? " & vbCrLf

            If MsgBox(ssMsg, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                If File.Exists(ssFile) Then

                    File.Delete(ssFile)
                    If File.Exists(ssFile) Then
                        MsgBox("Failed TypeOf delete " & ssFile)
                    Else
                        ToastMessage("TsManager is Rebooting in" & vbCrLf & vbCrLf & "15 seconds.")
                        Shell("shutdown /r /f /t 15", AppWinStyle.MinimizedFocus)
                    End If
                Else
                    MsgBox("Cannot see " & ssFile)
                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DToolStripMenuItem1_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub LogOffInToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogOffInToolStripMenuItem.Click
        Try
            Dim miHow As Integer = 0

            If frmLogOffIn.LoadTheForm(miHow, Me) = True Then
                If miHow = 0 Then
                    mbLogOffIn = False
                    miLogOffInSeconds = 0
                Else
                    mbLogOffIn = True
                    miLogOffInSeconds = miHow
                End If
            Else
                mbLogOffIn = False
                miLogOffInSeconds = 0
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LogOffInToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub ToolStripMenuItem57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem57.Click
        Shell("shutdown /l", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub KeepOnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeepOnTopToolStripMenuItem.Click
        Try
            If TopMost = True Then
                TopMost = False

                KeepOnTopToolStripMenuItem.BackColor = SystemColors.Control

            Else
                TopMost = True

                KeepOnTopToolStripMenuItem.BackColor = Color.LightGreen

            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "KeepOnTopToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub CharacterMAPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CharacterMAPToolStripMenuItem.Click
        Shell("charmap", AppWinStyle.NormalFocus)
    End Sub

    Private Sub StorageUsageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StorageUsageToolStripMenuItem.Click
        OpenASettingPage("ms-settings:storagesense")
    End Sub

    Private Sub WindowsDisplayLanguageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowsDisplayLanguageToolStripMenuItem.Click
        OpenASettingPage("ms-settings:regionlanguage-setdisplaylanguage")
    End Sub

    Private Sub StartTsManagerAutomaticallyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartTsManagerAutomaticallyToolStripMenuItem.Click
        CreateAutoStartTask()
    End Sub

    Private Sub CreateAutoStartTask()
        Try
            'The Key is the Elevator.

            Using ts = New TaskService()

                Dim td As TaskDefinition = ts.NewTask()

                td.Principal.RunLevel = TaskRunLevel.Highest
                td.RegistrationInfo.Description = "Start " & My.Application.Info.AssemblyName & " on Logon"

                td.Principal.LogonType = TaskLogonType.InteractiveToken

                td.Actions.Add(New ExecAction(My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe"))

                Dim trigger As New SessionStateChangeTrigger
                trigger.StateChange = TaskSessionStateChangeType.RemoteConnect
                trigger.UserId = My.User.Name
                td.Triggers.Add(trigger)


                Dim trigger2 As New SessionStateChangeTrigger
                trigger2.StateChange = TaskSessionStateChangeType.ConsoleConnect
                trigger2.UserId = My.User.Name
                td.Triggers.Add(trigger2)


                Dim trigger3 As New SessionStateChangeTrigger
                trigger3.StateChange = TaskSessionStateChangeType.SessionUnlock
                trigger3.UserId = My.User.Name
                td.Triggers.Add(trigger3)


                Dim behavior As New LogonTrigger
                behavior.UserId = My.User.Name
                td.Triggers.Add(behavior)

                ts.RootFolder.RegisterTaskDefinition(msAutoStartName, td)

            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
            WriteToErrorLog(msModuleName, "CreateAutoStartTask", ex.Message, Erl())

        End Try
    End Sub
End Class
