Imports System.Runtime.InteropServices
Imports System.Text
Imports Microsoft.Win32
Imports System.IO
Imports System.ServiceProcess
Imports Tulpep.NotificationWindow

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub WinRARToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WinRARToolStripMenuItem.Click
        ' Test if WinRar is installed
        Dim gs7ZipPath As String = AppPathFromRegistry("winrar.exe", "")
        If gs7ZipPath <> "" Then
            Process.Start(gs7ZipPath)
        Else
            Dim Title As String = "Could not find WinRAR." & vbCrLf & "Would you like to download it?"
            Dim Style = vbYesNo
            Dim Response = MsgBox(Title, Style)
            If Response = vbYes Then
                ' Download the file
                Process.Start("https://winrar.en.softonic.com/")
            Else
            End If
        End If

    End Sub

    Private Sub WinZIPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WinZIPToolStripMenuItem.Click
        ' Test if WinZip is installed
        Dim gs7ZipPath As String = AppPathFromRegistry("winzip.exe", "")
        If gs7ZipPath <> "" Then
            Process.Start(gs7ZipPath)
        Else
            Dim Title As String = "Could not find WinZIP." & vbCrLf & "Would you like to download it?"
            Dim Style = vbYesNo
            Dim Response = MsgBox(Title, Style)
            If Response = vbYes Then
                ' Download the file
                Process.Start("https://www.winzip.com/landing/download-winzip-v1.html")
            End If
        End If
    End Sub

    Private Sub FileZillaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileZillaToolStripMenuItem.Click
        Try
            RunMe("FileZilla Client", AppPathFromRegistry("filezilla.exe", ""), "https://filezilla-project.org/download.php?type=client", False, False, False, True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FileZillaToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub FileZillaServerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileZillaServerToolStripMenuItem.Click
        Try
            RunMe("FileZilla Server", AppPathFromRegistry("filezilla-server-gui.exe", ""), "https://filezilla-project.org/download.php?type=server", False, False, False, True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FileZillaServerToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub HPScanExtendedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HPScanExtendedToolStripMenuItem.Click
        Try
            RunMe("HP Scan Extended", AppPathFromRegistry("hpscan.exe", ""), "https://support.hp.com/drivers", False, False, False, True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "HPScanExtendedToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub AdministrativeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdministrativeToolStripMenuItem.Click
        Shell("control admintools", AppWinStyle.NormalFocus)
    End Sub

    Private Sub PathCopyToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles PathCopyToolStripMenuItem2.Click
        Try
            Dim PCCPath = "C:\Program Files\Path Copy Copy\PathCopyCopySettings.exe"
            Dim SourceURL As String = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/Path_Copy/PathCopyCopy.exe"
            RunMe("PathCopy", PCCPath, SourceURL)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DisableAutoUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisableAutoUpdateToolStripMenuItem.Click
        Try
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\clechasseur\PathCopyCopy", "DisableSoftwareUpdate", 1, RegistryValueKind.DWord)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\clechasseur\PathCopyCopy", "UsePreviewMode", 1, RegistryValueKind.DWord)
            MsgBox("Done.")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DisableAutoUpdateToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Function WriteBatchFile(ByVal sText As String, ByVal MyOutputFile As String) As Boolean
        WriteBatchFile = False
        Try
            If MyOutputFile <> "" Then
                Dim batchfile As System.IO.StreamWriter
                batchfile = My.Computer.FileSystem.OpenTextFileWriter(MyOutputFile, False, System.Text.Encoding.ASCII)
                batchfile.Write(sText)
                batchfile.Close()
                WriteBatchFile = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "WriteBatchFile", ex.Message, Erl)
        End Try
    End Function

    Private Sub DeleteTeamsStartupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteTeamsStartupToolStripMenuItem.Click
        Try
            Dim s1 As String
            s1 = ""
            s1 = s1 & "@echo off" & vbCrLf
            s1 = s1 & "reg delete ""HKCU\SOFTWARE\Microsoft\Windows\CurrentVersion\Run"" /v ""com.squirrel.Teams.Teams"" /f" & vbCrLf
            s1 = s1 & "pause" & vbCrLf

            Dim MyFile As String
            MyFile = Environment.GetFolderPath(Environment.SpecialFolder.InternetCache) & "\" & "d.bat"
            If WriteBatchFile(s1, MyFile) = True Then
                Shell(MyFile, AppWinStyle.NormalFocus)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteTeamsStartupToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub ReliabilityHistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReliabilityHistoryToolStripMenuItem.Click
        Shell("perfmon /rel", AppWinStyle.NormalFocus)
    End Sub

    Private Sub PerformanceMonitorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PerformanceMonitorToolStripMenuItem.Click
        Shell("perfmon", AppWinStyle.NormalFocus)
    End Sub

    Private Sub DisplaySwitchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisplaySwitchToolStripMenuItem.Click
        Shell("displayswitch", AppWinStyle.NormalFocus)
    End Sub

    Private Sub IndexingOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IndexingOptionsToolStripMenuItem.Click
        Shell("rundll32.exe shell32.dll,Control_RunDLL srchadmin.dll", AppWinStyle.NormalFocus)
    End Sub

    Private Sub RemoteDesktopConnectionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoteDesktopConnectionToolStripMenuItem.Click
        Shell("mstsc", AppWinStyle.NormalFocus)
    End Sub


    Private Sub AllTasksGodModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllTasksGodModeToolStripMenuItem.Click
        Process.Start("shell:::{ED7BA470-8E54-465E-825C-99712043E01C}")
    End Sub

    Private Sub mnuDefrag_Click(sender As Object, e As EventArgs) Handles mnuDefrag.Click
        If Environment.OSVersion.Version.Major > 5 Then
            Dim MyApp = DoubleQuoteMyPath(gsSystemFolder & "\dfrgui.exe")
            RunMyProcess(MyApp, "", False, "", True)
        Else
            Dim MyApp = gsSystemFolder & "\mmc.exe"
            RunMyProcess(MyApp, "dfrg.msc", False, "", True)
        End If
    End Sub

    Private Sub DiskCleanupToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles DiskCleanupToolStripMenuItem2.Click
        If Environment.OSVersion.Version.Major > 5 Then
            Dim MyApp = DoubleQuoteMyPath(gsSystemFolder & "\cleanmgr.exe")
            RunMyProcess(MyApp, "", False, "", True)
        Else

        End If
    End Sub

    Private Sub ProgramsAndFeaturesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ProgramsAndFeaturesToolStripMenuItem1.Click
        Dim MyApp = gsSystemFolder & "\control.exe"
        RunMyProcess(MyApp, "appwiz.cpl", False, "", True)
    End Sub

    Private Sub OptionalFeaturesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionalFeaturesToolStripMenuItem.Click
        Dim MyApp = gsSystemFolder & "\OptionalFeatures.exe"
        RunMyProcess(MyApp, "", False, "", True)
    End Sub

    Private Sub NetworkCardInformationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NetworkCardInformationToolStripMenuItem.Click
        frmNetworkInfo.Show()
    End Sub

    Private Sub HideADriveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HideADriveToolStripMenuItem.Click
        frmHideADrive.ShowDialog(Me)
    End Sub

    Private Sub ToolStripMenuItem49_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem49.Click
        frmHideADrive.ShowDialog(Me)
    End Sub

    Private Sub DefaultApplicationsToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles DefaultApplicationsToolStripMenuItem.Click
        Dim mySetting As String = "ms-settings:defaultapps"
        OpenASettingPage(mySetting)
    End Sub

    Private Sub ApplicationInStartupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ApplicationInStartupToolStripMenuItem.Click, AppsInStartupToolStripMenuItem.Click
        Dim mySetting As String = "ms-settings:startupapps"
        OpenASettingPage(mySetting)
    End Sub

    Private Sub DisplayScreensToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisplayScreensToolStripMenuItem.Click
        Dim mySetting As String = "ms-settings:display"
        OpenASettingPage(mySetting)
    End Sub

    Private Sub PowerAndSleepToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PowerAndSleepToolStripMenuItem.Click
        Dim mySetting As String = "ms-settings:powersleep"
        OpenASettingPage(mySetting)
    End Sub

    Private Sub BatteryUsageByApplicationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BatteryUsageByApplicationToolStripMenuItem.Click
        Dim mySetting As String = "ms-settings:batterysaver"
        OpenASettingPage(mySetting)
        mySetting = "ms-settings:batterysaver-usagedetails"
        OpenASettingPage(mySetting)
    End Sub

    Private Sub StorageChangeWhereNewContentIsSavedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StorageChangeWhereNewContentIsSavedToolStripMenuItem.Click
        Dim mySetting As String = "ms-settings:savelocations"
        OpenASettingPage(mySetting)
    End Sub

    Private Sub StorageChangeHowWeFreeUpSpaceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StorageChangeHowWeFreeUpSpaceToolStripMenuItem.Click
        Dim mySetting As String = "ms-settings:storagepolicies"
        OpenASettingPage(mySetting)
    End Sub

    Private Sub AboutThisPCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutThisPCToolStripMenuItem.Click
        Dim mySetting As String = "ms-settings:about"
        OpenASettingPage(mySetting)
    End Sub

    Private Sub NetworkInternetStatusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NetworkInternetStatusToolStripMenuItem.Click
        Dim mySetting As String = "ms-settings:network-status"
        OpenASettingPage(mySetting)
    End Sub

    Private Sub DelayedLogOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DelayedLogOffToolStripMenuItem.Click
        Try
            Dim MyProgram As String
            MyProgram = My.Application.Info.DirectoryPath & "\DelayedLogOff.exe"
            Shell(MyProgram, AppWinStyle.NormalFocus)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DelayedLogOffToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub StepsRecorderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StepsRecorderToolStripMenuItem.Click
        Try
            Process.Start("psr.exe")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "StepsRecorderToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub CreateBootDiskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateBootDiskToolStripMenuItem.Click
        Try
            Process.Start("recdisc.exe")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CreateBootDiskToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub SystemFileChecksfcToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SystemFileChecksfcToolStripMenuItem.Click
        Try
            Dim MyProgramm As New ProcessStartInfo
            MyProgramm.Arguments = "/k sfc /scannow "
            MyProgramm.FileName = gsSystemFolder & "\cmd.exe"
            MyProgramm.WindowStyle = ProcessWindowStyle.Normal
            Process.Start(MyProgramm)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SystemFileChecksfcToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub FileSignatureVerificationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileSignatureVerificationToolStripMenuItem.Click
        Try
            Dim File1 As String = "sigverif.exe"
            Dim Arg1 As String = ""
            Dim ErrMsg As String = ""
            Run64BitApp(File1, Arg1, ErrMsg)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FileSignatureVerificationToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub MemoryDiagnosticsToolToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MemoryDiagnosticsToolToolStripMenuItem.Click
        Try
            Dim File1 As String = "mdsched.exe"
            Dim Arg1 As String = ""
            Dim ErrMsg As String = ""
            Run64BitApp(File1, Arg1, ErrMsg)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MemoryDiagnosticsToolToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub CreateLogOffIconOnDesktopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateLogOffIconOnDesktopToolStripMenuItem.Click
        Dim shutdownpath As String

        shutdownpath = "C:\Windows\System32\shutdown.exe"
        CreateDesktopShortcut(shutdownpath, "Desktop", "Fin-Session Log-Off", "LogOff", "-l", "Ctrl+Alt+F4", "%SystemRoot%\system32\SHELL32.dll,44")

    End Sub

    Private Sub AdjustTimeAndTimeZoneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdjustTimeAndTimeZoneToolStripMenuItem.Click
        Try
            Shell("""C:\Windows\system32\rundll32.exe"" shell32.dll,Control_RunDLL timedate.cpl", AppWinStyle.Hide)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AdjustTimeAndTimeZoneToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub SetUserModeToINSTALLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetUserModeToINSTALLToolStripMenuItem.Click
        frmChangeUserMode.Show()
    End Sub

    Private Sub ShowOrHideUsersFromLoginScreenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowOrHideUsersFromLoginScreenToolStripMenuItem.Click
        frmHideUsers.ShowDialog(Me)
    End Sub

    Private Sub PartitionWizardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PartitionWizardToolStripMenuItem.Click

        Try
            Dim bRunAfter As Boolean
            bRunAfter = False
            Dim ProgramFullPath = "C:\Zaldatia\PartitionWizard\PartitionWizard.exe"
            If File.Exists(ProgramFullPath) Then
                bRunAfter = True
            Else
                Dim Title As String = "Could not find Partition Wizard." & vbCrLf & "Would you like to download and install it?"
                Dim Style = vbYesNo
                Dim Response = MsgBox(Title, Style)
                If Response = vbYes Then
                    ' Download the file
                    Dim SourceURL As String = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/PartitionWizard/PartitionWizard.sfx.exe"
                    Dim DestFile As String = Environment.GetEnvironmentVariable("TEMP") & "\PartitionWizard_install.exe"
                    With New Downloader_class(SourceURL, DestFile, Me.ProgressBar1, Me.lblStatus, False, True, False) : End With
                    bRunAfter = False
                Else
                End If
            End If

            If bRunAfter Then
                Process.Start(ProgramFullPath)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DriveMapperToolStripMenuItem1_Click", ex.Message, Erl)
            Exit Sub
        End Try

    End Sub

    Private Sub MTUFixToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MTUFixToolStripMenuItem.Click
        Try
            frmMTU.Show()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MTUFixToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub ApplicationDPIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ApplicationDPIToolStripMenuItem.Click
        frmAppDPI.Show()
    End Sub

    Private Sub RunMe(ByVal ProgramName As String, ByVal sProgramToRun As String, ByVal SourceURL As String, Optional ByVal DeleteBefore As Boolean = False, Optional ByVal RunAfter As Boolean = True, Optional ByVal WaitRunning As Boolean = False, Optional ByVal OpenWebPageOnly As Boolean = False)
        Try
            Dim bRunAfter As Boolean
            bRunAfter = False
            If File.Exists(sProgramToRun) Then
                bRunAfter = True
            Else
                Dim Title As String = "Could not find " & ProgramName & "." & vbCrLf & "Would you like to download and install it?"
                Dim Style = vbYesNo
                Dim Response = MsgBox(Title, Style)
                If Response = vbYes Then
                    ' Download the file
                    If OpenWebPageOnly = True Then
                        Process.Start(SourceURL)
                    Else
                        Dim filename = SourceURL.Substring(InStrRev(SourceURL, "/"))
                        Dim DestFile = GetDownloadsPath() & "\" & filename
                        With New Downloader_class(SourceURL, DestFile, Me.ProgressBar1, Me.lblStatus, DeleteBefore, RunAfter, WaitRunning) : End With
                        bRunAfter = False
                    End If
                Else
                End If
            End If

            If bRunAfter Then
                RunThis(sProgramToRun)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DriveMapperToolStripMenuItem1_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub MyRoboCopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MyRoboCopyToolStripMenuItem.Click
        Dim MyApp = "C:\Zaldatia\MyRobocopy\MyRobocopy.exe"
        Dim SourceURL As String = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/MyRobocopy/MyRobocopy_Install.exe"
        RunMe("MyRoboCopy", MyApp, SourceURL, True, True)
    End Sub

    Private Sub Office365OnlineToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Office365OnlineToolStripMenuItem.Click
        Process.Start("https://setup.office.com/downloadoffice/")
    End Sub

    Private Sub ToolStripMenuItem48_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem48.Click
        MouseWait(Me)
        frmNetworkInfo.Show()
    End Sub

    Private Sub ToolStripMenuItem36_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem36.Click
        Dim MyApp = gsSystemFolder & "\control.exe"
        RunMyProcess(MyApp, "ncpa.cpl", False, "", True)
    End Sub

    Private Sub PathCopyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PathCopyToolStripMenuItem1.Click

    End Sub

    Private Sub ProcessExplorerToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ProcessExplorerToolStripMenuItem1.Click

    End Sub

    Private Sub WebBrowsersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WebBrowsersToolStripMenuItem.Click

    End Sub

    Private Sub HostsFileEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HostsFileEditToolStripMenuItem.Click
        RunThisElevated("c:\windows\notepad.exe", "c:\Windows\System32\Drivers\etc\hosts", False, False)
    End Sub

    Private Sub UserBenchMarkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserBenchMarkToolStripMenuItem.Click
        Try

            Dim SourceURL As String = "https://www.userbenchmark.com/resources/download/UserBenchMark.exe"
            Dim DestFile As String = Environment.GetEnvironmentVariable("TEMP") & "\UserBenchMark.exe"
            With New Downloader_class(SourceURL, DestFile, Me.ProgressBar1, Me.lblStatus, True, True, False) : End With

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "UserBenchMarkToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub DisablePrefetchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisablePrefetchToolStripMenuItem.Click
        Try
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Google\Chrome", "NetworkPredictionOptions", 2)


            Dim Title As String = "You must reboot for the changes to take effect." & "Do you want to reboot now?"
            Dim Style = vbYesNo
            Dim Response = MsgBox(Title, Style)
            If Response = vbYes Then
                Shell("shutdown /r /f /t 10", AppWinStyle.MinimizedFocus)
            Else
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DisablePrefetchToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub DisableToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisableToolStripMenuItem.Click
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "ShowSecondsInSystemClock", 0, RegistryValueKind.DWord)

            Dim Title As String = "Need to reboot for changes to take effect." & vbCrLf & "Do you want to reboot now?"
            Dim Style = vbYesNo
            Dim Response = MsgBox(Title, Style)
            If Response = vbYes Then
                RestartWindowsForceToolStripMenuItem_Click(Nothing, Nothing)
            Else
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DisableToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub ServiceCheckToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ServiceCheckToolStripMenuItem.Click
        Try
            Dim ProgramName As String
            ProgramName = "c:\Zaldatia\ServiceCheck\ServiceCheck.exe"
            Dim SourceURL As String = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/ServiceCheck/ServiceCheck.install.exe"
            RunMe("Service Check", ProgramName, SourceURL)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DriveMapperToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try

    End Sub

    Private Sub FlushDNSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FlushDNSToolStripMenuItem.Click
        Try
            Dim MyText As String
            MyText = ""
            RunMyProcessAndReturnText("ipconfig", "/flushdns", MyText, 5, False, "")
            MsgBox(MyText)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FlushDNSToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub ToolStripMenuItem47_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem47.Click
        Process.Start("https://www.openoffice.org/download/index.html")
    End Sub

    Private Sub AllowPasswordlessToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllowPasswordlessToolStripMenuItem.Click

        Try
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\PasswordLess\Device", "DevicePasswordLessBuildVersion", 0, RegistryValueKind.DWord)
            Shell("netplwiz.exe", AppWinStyle.NormalFocus)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AllowPasswordlessToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub DisablePasswordlessToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisablePasswordlessToolStripMenuItem.Click
        Try
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\PasswordLess\Device", "DevicePasswordLessBuildVersion", 2, RegistryValueKind.DWord)
            Shell("netplwiz.exe", AppWinStyle.NormalFocus)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AllowPasswordlessToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub CertifyTheWebToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CertifyTheWebToolStripMenuItem.Click
        Try
            Dim bRunAfter As Boolean
            bRunAfter = False
            Dim MyApp As String = MyPathFromRegistry("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Certify The Web_is1", "DisplayIcon")

            If File.Exists(MyApp) Then
                bRunAfter = True
            Else
                Dim Title As String = "Could not find Certify The Web." & vbCrLf & "Would you like to download and install it?"
                Dim Style = vbYesNo
                Dim Response = MsgBox(Title, Style)
                If Response = vbYes Then
                    ' Download the file
                    Process.Start("https://certifytheweb.com/")
                    bRunAfter = False
                Else
                End If
            End If

            If bRunAfter Then
                RunMyProcess(MyApp, "", False, "", True)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CertifyTheWebToolStripMenuItem_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub InternetInformationManagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InternetInformationManagerToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\inetsrv\InetMgr.exe", "", False, "", True)
    End Sub

End Class
