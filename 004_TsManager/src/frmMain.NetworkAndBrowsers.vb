Imports System.IO
Imports System.Net.NetworkInformation
Imports System.ServiceProcess
Imports Cassia
Imports Microsoft
Imports Microsoft.Win32
Imports Tulpep
Imports TsManager.modMy_functions
Imports UACHelper.UACHelper

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub DHCPServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles DHCPServerToolStripMenuItem.Click

        Try
            RunMyProcess(gsSystemFolder & "\mmc.exe", gsSystemFolder & "\dhcpmgmt.msc", False, "", True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DHCPServerToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub DownloadLatestProcessExplorerToolStripMenuItem_Click(ByVal sender As System.Object,
        ByVal e As System.EventArgs) _
        Handles DownloadLatestProcessExplorerToolStripMenuItem.Click

        Dim web1 As New Net.WebClient
        Try
            Cursor = Cursors.WaitCursor

            SetStatus("Downloading...", Color.Yellow)

            Dim sRemote As String = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/ProcessExplorer/Install%20ProcExp.exe"
            Dim sLocal As String = Environment.GetEnvironmentVariable("TEMP") & "\ProcExpInstall.exe"

            Dim dl As New Downloader_class(sRemote, sLocal, ProgressBar1, lblStatus, True, True, True)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DownloadLatestProcessExplorerToolStripMenuItem_Click", ex.Message, Erl)
        Finally
            web1.Dispose()
            web1 = Nothing
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub MakeMyFolder(ByVal sFolder)
        Try
            Directory.CreateDirectory(sFolder)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ToolStripMenuItem35.Click

        Dim bNoReturn As Boolean = Nothing
        RunMyEXE(WhatToRun.ProcessExplorer, bNoReturn)

    End Sub

    Private Sub SugarMONToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Dim bInstalled As Boolean = False
            Dim sFullPath As String = "C:\Zaldatia\SugarMON\SugarMON.exe"

            If File.Exists(sFullPath) Then
                bInstalled = True
            Else
                If MsgBox("Could not find SugarMON." & vbCrLf & "Would you like to download and install it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    DownloadMyFile("https://" & gsSugarCrmUrl & ".zaldatia.com/zips/SugarMON/SugarMON.Update.exe",
              Environment.GetEnvironmentVariable("TEMP") & "\SugarMON_install.exe", True, False, False)
                    bInstalled = False
                End If
            End If

            If bInstalled Then
                Process.Start(sFullPath)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SugarMONToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub SystemPerformanceToolStripMenuItem_Click(ByVal sender As System.Object,
        ByVal e As System.EventArgs) _
        Handles SystemPerformanceToolStripMenuItem.Click

        Try
            RunMyProcess(gsSystemFolder & "\SystemPropertiesPerformance.exe", "", False, "", True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SystemPerformanceToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub RenameComputerToolStripMenuItem_Click(ByVal sender As System.Object,
        ByVal e As System.EventArgs) _
        Handles RenameComputerToolStripMenuItem.Click, RemoveFromDomainToolStripMenuItem.Click

        Try
            RunMyProcess(gsSystemFolder & "\SystemPropertiesComputerName.exe", "", False, "", True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RenameComputerToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub DNSManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles DNSManagerToolStripMenuItem.Click

        RunMyProcess(gsSystemFolder & "\mmc.exe", "dnsmgmt.msc", False, "", True)

    End Sub

    Private Sub PcToSugarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PcToSugarToolStripMenuItem.Click
        Try
            Dim bInstalled As Boolean = False
            Dim sFullPath As String = "C:\Zaldatia\PcToSugar\PcToSugar.exe"

            If File.Exists(sFullPath) Then
                bInstalled = True
            Else
                If MsgBox("Could not find PcToSugar." & vbCrLf & "Would you like to download and install it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    MouseWait(Me)

                    Dim sRemote As String = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/PCToSugar/PCToSugar.Install.exe"
                    Dim sLocal As String = Environment.GetEnvironmentVariable("TEMP") & "\PcToSugar_install.exe"

                    Dim dl As New Downloader_class(sRemote, sLocal, ProgressBar1, lblStatus, True, True, False)

                    bInstalled = False

                    MouseGo(Me)
                End If

            End If

            If bInstalled Then
                Process.Start(sFullPath)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PcToSugarToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub ResetNetworknetshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ResetNetworknetshToolStripMenuItem.Click

        Try
            Dim sFile_path As String = gsTempFolder & "\ResetNetwork.bat"
            Dim sScript As String = ""

            sScript &= "ipconfig /flushdns" & vbCrLf
            sScript &= "netsh int ipv4 reset" & vbCrLf
            sScript &= "netsh int ipv6 reset" & vbCrLf
            sScript &= "netsh winhttp resetproxy" & vbCrLf

            sScript &= "netsh winsock reset" & vbCrLf
            sScript &= "ipconfig /registerdns" & vbCrLf
            sScript &= "pause" & vbCrLf

            If WriteTextToFile(sScript, sFile_path, True) Then
                RunThisElevated(sFile_path, "", False, False)
            Else
                Exit Sub
            End If

            Dim iAns As Integer
            iAns = MsgBox("Reset Complete. We need to reboot this Windows." & vbCrLf & vbCrLf & "Do you want to reboot now?", vbYesNo)
            If iAns = vbYes Then
                Dim bReboot As Boolean = False
                If ListView1.Items.Count > 1 Then
                    iAns = MsgBox("There are other sessions on this Windows. Do you still want to reboot?", vbYesNo)
                    If iAns = vbYes Then
                        bReboot = True
                    End If
                Else
                    bReboot = True
                End If

                If bReboot = True Then
                    Shell("shutdown -r -f", AppWinStyle.NormalNoFocus)
                Else
                    MsgBox("Reboot Cancelled")
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ResetNetworknetshToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub IPUtilityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles IPUtilityToolStripMenuItem.Click

        Try
            Dim bInstalled As Boolean = False
            Dim sFullPath As String = "C:\Program Files\Lexmark\IPSetupUtility\lmpssu.exe"

            If File.Exists(sFullPath) Then
                bInstalled = True
            Else
                sFullPath = "C:\Program Files (x86)\Lexmark\IPSetupUtility\lmpssu.exe"
                If File.Exists(sFullPath) Then
                    bInstalled = True
                Else
                    If MsgBox("Could not find Lexmark_IP_Utility." & vbCrLf & "Would you like to download and install it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                        DownloadMyFile("https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/Printers/Lexmark_IP_Utility.exe",
                                       Environment.GetEnvironmentVariable("TEMP") & "\Lexmark_IP_Utility.exe", True, True, False)
                        bInstalled = False
                    End If
                End If
            End If

            If bInstalled Then
                Dim oFi As New FileInfo(sFullPath)

                If oFi.Exists Then
                    Dim sFldr As String = oFi.DirectoryName
                    RunMyProcess(sFullPath, "", False, sFldr, True)
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "IPUtilityToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub EnableWindowsUpdateServiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            MouseWait(Me)

            'set Windows Update back to automatic.
            SetServiceStartType("wuauserv", "auto")

            'now start the service 
            ServiceControl("wuauserv", ServiceFunction_enum.Start_e, Me, "", "", "", "", "")


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdRefreshWindowsUpdate_Click", ex.Message, Erl)
        Finally
            MouseGo(Me)
        End Try

    End Sub

    Private Sub ClearAllTempFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ClearAllTempFilesToolStripMenuItem.Click

        Try
            Dim sFullPath As String = "C:\Zaldatia\ClearAllTempFiles\ClearAllTempFiles.exe"

            If File.Exists(sFullPath) Then
                Process.Start(sFullPath)
            Else
                Dim iAns As Integer = MsgBox("Could not find ClearAllTempFiles, Do you want to download it?", vbYesNo)
                If iAns = vbYes Then
                    Dim sRemote As String = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/ClearAllTempsFiles/ClearAllTempFiles.Install.exe"
                    Dim sLocal As String = Environment.GetEnvironmentVariable("TEMP") & "\ClearAllTempFiles.install.exe"

                    Dim dl As New Downloader_class(sRemote, sLocal, ProgressBar1, lblStatus, False, True, False)
                    dl = Nothing

                End If
            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ClearAllTempFilesToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub ToolStripMenuItem37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ToolStripMenuItem37.Click
        RunMyProcess(gsSystemFolder & "\cleanmgr.exe", "", False, "", True)
    End Sub

    Private Sub ToolStripMenuItem39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ToolStripMenuItem39.Click
        RunMyProcess(gsSystemFolder & "\control.exe", "powercfg.cpl", False, "", True)
    End Sub

    Private Sub CommandListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CommandListToolStripMenuItem.Click
        frmCommandList.ShowDialog()
    End Sub

    Private Sub DriveMapperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles DriveMapperToolStripMenuItem.Click
        Try

            Dim sEXE As String = "c:\Zaldatia\DriveMapper\DriveMapper.exe"

            RunMe("DriveMapper", sEXE, "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/DriveMapper/DriveMapper.sfx.exe", False, True, False, False)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DriveMapperToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub EnableDisableWindowShaking(Optional ByVal iValue As Integer = 0)
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "DisallowShaking", iValue)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DisableMinimizeOnShakeToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub DisableMinimizeOnShakeToolStripMenuItem_Click(ByVal sender As System.Object,
        ByVal e As System.EventArgs) _
        Handles DisableMinimizeOnShakeToolStripMenuItem.Click
        EnableDisableWindowShaking(1)
    End Sub

    Private Sub EnableMinimizeOnShakeToolStripMenuItem_Click(ByVal sender As System.Object,
        ByVal e As System.EventArgs) _
        Handles EnableMinimizeOnShakeToolStripMenuItem.Click
        EnableDisableWindowShaking()
    End Sub

    Private Sub UpdateControlFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles WindowsUpdatesToolStripMenuItem.Click
        frmWindowsUpdates.Show()
    End Sub

    Private Sub DisableWindowsUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles DisableWindowsUpdateToolStripMenuItem.Click
        frmWindowsUpdateDisable.Show()
    End Sub

    Private Sub WinBoxMikrotikToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles WinBoxMikrotikToolStripMenuItem.Click
        Try
            Dim sEXE As String = "C:\Zaldatia\Winbox\winbox.exe"
            RunMe("Winbox", sEXE, "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/WinBox/WinBox.Install.exe", False, True, False, False)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "WinBoxMikrotikToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub WindowsActivationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles WindowsActivationToolStripMenuItem.Click
        Cursor = Cursors.WaitCursor
        frmActivation.Show()
        Cursor = Cursors.Default
    End Sub

    Private Sub WindowsActivationToolStripMenuItem1_Click(ByVal sender As System.Object,
        ByVal e As System.EventArgs) _
        Handles WindowsActivationToolStripMenuItem1.Click
        frmActivation.Show()
    End Sub

    Private Sub CommandPromptUserLevelToolStripMenuItem_Click(ByVal sender As System.Object,
        ByVal e As System.EventArgs) _
        Handles CommandPromptUserLevelToolStripMenuItem.Click

        Try
            Dim oCmdProcess As New Process
            oCmdProcess.StartInfo.FileName = "c:\windows\system32\cmd.exe"
            oCmdProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            oCmdProcess.StartInfo.WorkingDirectory = "C:\"
            oCmdProcess.StartInfo.Arguments = ""

            StartLimited(oCmdProcess.StartInfo)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CommandPromptUserLevelToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub MailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MailToolStripMenuItem.Click

        Try
            ' opens the email configuration for Office 2016
            If File.Exists("C:\Program Files (x86)\Microsoft Office\Root\Office16\olcfg.exe") Then
                Shell("C:\Program Files (x86)\Microsoft Office\Root\Office16\olcfg.exe", AppWinStyle.NormalFocus)
                Exit Sub
            ElseIf File.Exists("C:\Program Files\Microsoft Office\Root\Office16\olcfg.exe") Then
                Shell("C:\Program Files\Microsoft Office\Root\Office16\olcfg.exe", AppWinStyle.NormalFocus)
                Exit Sub
            End If

            Dim sEmail As String = MailControlPanelPath()

            If sEmail <> "" Then
                'open the email control panel
                sEmail = GetShortPathName(sEmail)
                Dim sExe As String = "C:\Windows\SysWOW64\rundll32.exe C:\Windows\SysWOW64\shell32.dll,Control_RunDLL " & DoubleQuoteMyPath(sEmail) & ",@0"
                Shell(sExe, AppWinStyle.NormalFocus)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MailToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub ScanPSTFixOutlookFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ScanPSTFixOutlookFilesToolStripMenuItem.Click

        Try
            For Each sFolder As String In {"C:\Program Files (x86)\Microsoft Office\Root\Office16", "C:\Program Files\Microsoft Office\Root\Office16",
                                           "C:\Program Files (x86)\Microsoft Office\Office16", "C:\Program Files\Microsoft Office\Office16"}
                If File.Exists(sFolder & "\SCANPST.EXE") Then
                    Process.Start(sFolder & "\SCANPST.EXE")
                    Exit Sub
                End If
            Next
            MsgBox("Could not find SCANPST.EXE")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ScanPSTFixOutlookFilesToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub RemoteDesktopLogonToolStripMenuItem_Click(ByVal sender As System.Object,
        ByVal e As System.EventArgs) _
        Handles RemoteDesktopLogonToolStripMenuItem.Click
        frmRemoteDesktopLogon.Show()
    End Sub

    Private Sub PrintServerPropertiesToolStripMenuItem_Click(ByVal sender As System.Object,
        ByVal e As System.EventArgs) _
        Handles PrintServerPropertiesToolStripMenuItem.Click

        Try
            RunMyProcess(gsSystemFolder & "\RUNDLL32.EXE", "PRINTUI.DLL,PrintUIEntry /s /t2", False, "", True)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PrintServerPropertiesToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub ScheduleRestartOrShutDownToolStripMenuItem1_Click(ByVal sender As System.Object,
        ByVal e As System.EventArgs) _
        Handles ScheduleRestartOrShutDownToolStripMenuItem1.Click
        frmScheduleShutDown.ShowDialog(Me)
    End Sub

    Private Sub ScheduleRestartOrShutDownToolStripMenuItem_Click(ByVal sender As System.Object,
        ByVal e As System.EventArgs) _
        Handles ScheduleRestartOrShutDownToolStripMenuItem.Click
        frmScheduleShutDown.ShowDialog(Me)
    End Sub


    Private Sub DeleteScheduledTaskToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles DeleteScheduledTaskToolStripMenuItem.Click

        Dim sSuccess As String = ""
        If DeleteScheduledTask(sSuccess, "") Then
            MsgBox(sSuccess)
        Else
            MsgBox("Failed to Delete the Task")
        End If

    End Sub

    Private Sub GoogleChromeToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles GoogleChromeToolStripMenuItem.Click

        Try
            Dim bInstalled As Boolean = False
            Dim sFullPath As String = AppPathFromRegistry("chrome.exe", "")
            If File.Exists(sFullPath) Then
                bInstalled = True
            Else
                If MsgBox("Could not find Google Chrome." & vbCrLf & "Would you like to download and install it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    Process.Start("https://www.google.com/chrome?brand=CHMO#eula")
                    bInstalled = False
                End If
            End If

            If bInstalled Then
                Process.Start(sFullPath, "http://www.google.ca")
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GoogleChromeToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DToolStripMenuItem.Click
        Try
            Dim sFullPath As String = AppPathFromRegistry("iexplore.exe", "")
            If File.Exists(sFullPath) Then
                Process.Start(sFullPath, "http://www.google.ca")
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub EnableBHODisableiExplorer_Click(sender As Object, e As EventArgs) Handles EnableBHODisableiExplorer.Click, DisableBHOEnableiExplorer.Click
        Try
            ' 1 sends Internet Explorer pages to Edge, 0 lets Internet Explorer open them.
            GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Microsoft\Edge\Recommended", "RedirectSitesFromInternetExplorerRedirectMode", False, sender Is EnableBHODisableiExplorer, RegistryValueKind.DWord)
            MsgBox("Registry Set")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "EnableBHODisableiExplorer_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub MicrosoftEdgeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MicrosoftEdgeToolStripMenuItem.Click

        Try
            Process.Start("microsoft-edge:http://www.google.com")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MicrosoftEdgeToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub OperaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OperaToolStripMenuItem.Click

        Try
            Dim bInstalled As Boolean = False
            Dim sFullPath As String = AppPathFromRegistry("opera.exe", "")
            Dim iFirstQuote As Integer = InStr(sFullPath, Chr(34))
            Dim iSecondQuote As Integer = InStr(iFirstQuote + 1, sFullPath, Chr(34)) - 1
            Dim sCorrectedPath As String = ""

            If iSecondQuote > 0 Then
                sCorrectedPath = sFullPath.Substring(1, iSecondQuote - iFirstQuote)
                If File.Exists(sCorrectedPath) Then
                    bInstalled = True
                End If
            Else
                If MsgBox("Could not find Opera." & vbCrLf & "Would you like to download and install it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    Process.Start("https://www.opera.com/computer/thanks?ni=stable&os=windows")
                    bInstalled = False
                End If
            End If
            If bInstalled Then
                Process.Start(sCorrectedPath, "http://www.google.ca")
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OperaToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub MozillaFirefoxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MozillaFirefoxToolStripMenuItem.Click

        Try
            Dim bInstalled As Boolean = False
            Dim sFullPath As String = AppPathFromRegistry("firefox.exe", "")
            If File.Exists(sFullPath) Then
                bInstalled = True
            Else
                If MsgBox("Could not find Mozilla Firefox." & vbCrLf & "Would you like to download and install it?",
                 MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    Process.Start("https://download.mozilla.org/?product=firefox-stub&os=win&lang=en-CA&attribution_code=c291cmNlPXd3dy5nb29nbGUuY29tJm1lZGl1bT1yZWZlcnJhbCZjYW1wYWlnbj0obm90IHNldCkmY29udGVudD0obm90IHNldCkmZXhwZXJpbWVudD0obm90IHNldCkmdmFyaWF0aW9uPShub3Qgc2V0KSZ1YT1jaHJvbWU.&attribution_sig=774d9972789664be6672b065e7f33820ea1cb1e7bafb5ea8c6b2a4f4bc207c70")
                    bInstalled = False
                End If
            End If

            If bInstalled Then
                Process.Start(sFullPath, "http://www.google.ca")
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MozillaFirefoxToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub WindowsExplorerStartupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WindowsExplorerStartupToolStripMenuItem.Click

        frmWindowsExplorer.ShowDialog(Me)

    End Sub

    Private Sub WindowsExplorerStartupToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        frmWindowsExplorer.ShowDialog(Me)
    End Sub

    Private Sub ToolStripMenuItem46_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem46.Click

        Try
            Dim bInstalled As Boolean = False
            Dim bDownload As Boolean = False
            Dim sFullPath As String = ""
            Dim oPath = GetTeamViewerServicePath()

            If oPath = "" Then
                bDownload = True
            Else
                If File.Exists(oPath) Then
                    Dim onFi As New FileInfo(oPath)
                    Dim sFolder As String = onFi.DirectoryName
                    sFullPath = sFolder & "\TeamViewer.exe"
                    If File.Exists(sFullPath) = True Then
                        bInstalled = True
                    End If
                Else
                    bDownload = True
                End If
            End If

            If bDownload = True Then
                RunMe("TeamViewer", sFullPath, "https://download.teamviewer.com/download/TeamViewer_Setup.exe", True, True, False, False)
                bInstalled = False
            End If

            If bInstalled Then
                Shell(sFullPath, AppWinStyle.NormalFocus)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ToolStripMenuItem46_Click", ex.Message, Erl)
        End Try
    End Sub

    ' follows the TeamViewer service registry entry to its file
    Private Function GetTeamViewerServicePath() As String
        ' The ImagePath value holds the path of the TeamViewer service executable.
        'The TeamViewer.exe is started in the same folder from the service
        Dim sFullPath As String = ""

        Try
            sFullPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Services\TeamViewer", "ImagePath",
        "").ToString.Replace(Chr(34), "")

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetTeamViewerServicePath", ex.Message, Erl)
        End Try

        Return sFullPath

    End Function

    Private Sub ZipToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZipToolStripMenuItem.Click

        Dim sPath As String = AppPathFromRegistry("7zFM.exe", "")
        If sPath <> "" Then
            Process.Start(sPath)
            Exit Sub
        End If

        If MsgBox("Could not find 7-ZIP." & vbCrLf & "Would you like to download it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Process.Start("https://sourceforge.net/projects/sevenzip/files/latest/download")
        End If

    End Sub

End Class
