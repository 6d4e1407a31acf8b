' Menu handlers on the main form that start Windows administration tools, MMC snap-ins and helper
' programs, plus a few that change the session list's selection or a display flag. Handlers
' typically build a path under gsSystemFolder and hand it to RunMyProcess, or call Shell,
' Process.Start, RunMe or RunMyEXE with a WhatToRun value. Failures are written with
' WriteToErrorLog under msModuleName, though some handlers discard exceptions without logging.
' Tools that may be absent are first looked for on disk or in the registry, and when missing the
' user is offered a download through DownloadMyFile or Downloader_class, which reports into
' ProgressBar1 and lblStatus. The selection handlers rely on ListView1 having been filled by
' LoadList.
Imports System.IO
Imports System.Security.Principal
Imports System.Windows.Forms.ListView
Imports Cassia
Imports Tulpep.NotificationWindow
Imports UACHelper
Imports UACHelper.UACHelper
Imports System.Management
Imports System.Management.Automation
Imports System.Runtime.InteropServices
Imports System.Net.NetworkInformation
Imports System.Data.SqlClient
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Methods to Run Some EXES"
    Private Sub OnScreenKeyboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OnScreenKeyboardToolStripMenuItem.Click
        Try
            ' The path is built under the Windows folder's system32. In a 32-bit process on 64-bit
            ' Windows, system32 paths are redirected to SysWOW64, so the launch goes through
            ' Run64BitApp with empty arguments rather than Process.Start.
            Dim sWhere As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), "system32", "osk.exe")
            ' The Boolean result only triggers an early Exit Sub, which is where the method ends
            ' anyway, so a True or False result behaves the same.
            If Run64BitApp(sWhere, "", "") Then
                Exit Sub
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OnScreenKeyboardToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub BackupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupToolStripMenuItem.Click
        ' Environment.OSVersion major version 6 and above covers Vista and later, which use sdclt
        ' with /configure. Version 5 systems get ntbackup instead.
        If Environment.OSVersion.Version.Major > 5 Then
            RunMyProcess(gsSystemFolder & "\sdclt.exe", "/configure", False, "", True)
        Else
            RunMyProcess(gsSystemFolder & "\ntbackup.exe", "", False, "", True)
        End If
    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        RunMyProcess(gsSystemFolder & "\mmc.exe", "WF.msc", False, "", True)
    End Sub


    Private Sub WindowsDefenderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WindowsDefenderToolStripMenuItem.Click
        Try
            Dim sWhere As String
            ' Reads the key's default value (empty value name) to get the launch command. An empty
            ' result means nothing is started, and no message is shown.
            sWhere = MyPathFromRegistry("HKEY_LOCAL_MACHINE\SOFTWARE\Classes\CLSID\{D8559EB9-20C0-410E-BEDA-7ED416AECC2A}\Shell\Open\Command", "")

            If sWhere <> "" Then
                RunMyProcess(sWhere, "", False, "", True)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "WindowsDefenderToolStripMenuItem_Click", ex.Message, Erl)
        End Try


    End Sub

    Private Sub EditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditToolStripMenuItem.Click

    End Sub

    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click

    End Sub

    Private Sub cboRefreshRate_Click(sender As Object, e As EventArgs) Handles cboRefreshRate.Click

    End Sub

    Private Sub OpenWindowsExplorerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenWindowsExplorerToolStripMenuItem.Click
        Shell("explorer /root,", AppWinStyle.NormalFocus)
    End Sub

    Private Sub ServerManagerToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ServerManagerToolStripMenuItem1.Click
        Try

            ' Prefers a standalone ServerManager.exe in the system folder when it exists, and
            ' otherwise opens the ServerManager snap-in in MMC.
            If File.Exists(gsSystemFolder & "\ServerManager.exe") Then
                RunMyProcess(gsSystemFolder & "\ServerManager.exe", "", False, "", True)
            Else
                RunMyProcess(gsSystemFolder & "\mmc.exe", "ServerManager.msc", False, "", True)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ServerManagerToolStripMenuItem1_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub StatsToolStripMenuItem_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub mnuShowMemoryUsage_Click(sender As Object, e As EventArgs) Handles mnuShowMemoryUsage.Click
        Try
            ' Flips mbShowMemoryUsage and relabels the item so the text always offers the opposite
            ' action. For example, while usage is shown the item reads "Hide Memory Usage".
            If mbShowMemoryUsage Then
                mnuShowMemoryUsage.Text = "Show Memory Usage"
                mbShowMemoryUsage = False
            Else
                mnuShowMemoryUsage.Text = "Hide Memory Usage"
                mbShowMemoryUsage = True
            End If
            ' Invalidate repaints the item with its new text before LoadList rebuilds ListView1.
            ' Any exception in the toggle or the reload is discarded without logging.
            mnuShowMemoryUsage.Invalidate()
            Call LoadList(ListView1)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripMenuItem30_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem30.Click
        RunMyProcess(gsSystemFolder & "\cmd.exe", "", False, "c:\", True)
    End Sub

    Private Sub SelectAllDisconnectedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllDisconnectedToolStripMenuItem.Click
        Try
            ' The Count check avoids the loop on an empty list. Every row is set explicitly, so
            ' rows selected before the click are deselected unless they are disconnected.
            If ListView1.Items.Count > 0 Then
                For Each oLI As ListViewItem In ListView1.Items
                    ' SubItems(col_enum.State_e) must be the session-state column that LoadList fills. The match
                    ' is exact and case-sensitive against "Disconnected", so the wording LoadList
                    ' writes has to stay identical. A row with fewer than three subitems throws,
                    ' and the empty Catch then stops the loop with earlier rows already changed.
                    If oLI.SubItems(col_enum.State_e).Text = "Disconnected" Then
                        oLI.Selected = True
                    Else
                        oLI.Selected = False
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SelectAllButDisconnectedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllButDisconnectedToolStripMenuItem.Click
        Try
            If ListView1.Items.Count > 0 Then
                For Each oLI As ListViewItem In ListView1.Items
                    ' The inverse of the handler above, with the same exact "Disconnected" match.
                    ' Every row whose state text differs, including empty text, ends up selected.
                    If oLI.SubItems(col_enum.State_e).Text = "Disconnected" Then
                        oLI.Selected = False
                    Else
                        oLI.Selected = True
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub InternetIformationManagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InternetIformationManagerToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\inetsrv\InetMgr.exe", "", False, "", True)
    End Sub

    Private Sub CanaMonToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Dim bContinue As Boolean = False
            Dim sWhere As String = "C:\Zaldatia\CanaMon\CanaMon.exe"
            ' The executable is looked for only at this fixed path. If it is missing and the user
            ' agrees, the installer is saved to %TEMP% and bContinue stays False, so the program
            ' is not started in the same click.
            If File.Exists(sWhere) Then
                bContinue = True
            Else
                If MsgBox("Could not find CanaMon." + vbCrLf + "Would you like to download and install it?", vbYesNo) = vbYes Then
                    ' DownloadMyFile receives the installer URL built from gsSugarCrmUrl, a target
                    ' file in the TEMP folder, and three flags. Their meaning is decided inside
                    ' DownloadMyFile.
                    Call DownloadMyFile("https://" & gsSugarCrmUrl & ".vendor.example/zips/CanaMon/CanaMon.Install.exe", Environment.GetEnvironmentVariable("TEMP") & "\CanaMon_install.exe", True, False, False)
                    bContinue = False
                End If
            End If
            If bContinue Then
                Process.Start(sWhere)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CanaMonToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub AdvancedSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdvancedSettingsToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\control.exe", "sysdm.cpl", False, "", True)
    End Sub

    Private Sub ToolStripMenuItem31_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem31.Click
        MoveUserFolders()
    End Sub

    Private Sub CreateDesktopIconToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateDesktopIconToolStripMenuItem.Click
        Try
            ' The literal tokens are passed to CreateDesktopShortcut as they stand, and it decides
            ' what they resolve to. The shortcut gets the Ctrl+Alt+F3 hotkey.
            CreateDesktopShortcut("ExtractFromRunningEXE", "Desktop", "ExtractFromAssemblyName", "ExtractFromAssemblyName", "", "Ctrl+Alt+F3", "")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CreateDesktopIconToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub ToolStripMenuItem34_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem34.Click
        Try
            ' The wait cursor is restored in Finally, so it resets even when RunMyProcess throws.
            Cursor = Cursors.WaitCursor
            RunMyProcess(gsSystemFolder & "\resmon.exe", "", False, "", True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ResourceMonitorToolStripMenuItem_Click", ex.Message, Erl)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub StatsToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles StatsToolStripMenuItem.Click
        Try
            Cursor = Cursors.WaitCursor
            ' frmOneMoment is shown before frmStats, so it is visible while frmStats loads on its
            ' first Show. Both are default form instances, so repeated clicks reuse the same
            ' forms.
            frmOneMoment.Show()
            frmStats.Show()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "StatsToolStripMenuItem_Click_1", ex.Message, Erl)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub WinIpConfigToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WinIpConfigToolStripMenuItem.Click
        ' The WhatToRun value is passed as an Integer, and bUserLevel False is the second
        ' argument. The same pattern repeats in the other RunMyEXE handlers below.
        Dim oClass As Integer = WhatToRun.WinIpConfig
        Dim bUserLevel As Boolean = False
        RunMyEXE(oClass, bUserLevel)
    End Sub

    Private Sub PrintersToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Shell("control printers", AppWinStyle.NormalFocus)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PrintersToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub CheckForUpdatesNowToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Cursor = Cursors.WaitCursor
            ' Shell is called with Wait True, so the UI thread blocks until wuauclt exits. The
            ' hidden window means the user only sees the wait cursor meanwhile.
            Shell("wuauclt.exe /detectnow", AppWinStyle.Hide, True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CheckForUpdatesNowToolStripMenuItem_Click", ex.Message, Erl)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub InstallUpdatesNowToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Cursor = Cursors.WaitCursor
            ' Same blocking, hidden Shell call as the detect handler, with /updatenow as the
            ' switch.
            Shell("wuauclt.exe /updatenow", AppWinStyle.Hide, True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "InstallUpdatesNowToolStripMenuItem_Click", ex.Message, Erl)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ComputerPropertiesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ComputerPropertiesToolStripMenuItem1.Click
        Process.Start("control", "system")
    End Sub

    Private Sub DesktopResolutionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesktopResolutionToolStripMenuItem.Click
        Try
            ' Shell throws when the command cannot be started, and the empty Catch drops that
            ' without logging.
            Shell("control /desk.cpl ", AppWinStyle.NormalFocus)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DesktopIconsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesktopIconsToolStripMenuItem.Click
        ' Opens desk.cpl through rundll32. The trailing 0 selects the applet's first page.
        Shell("rundll32.exe shell32.dll,Control_RunDLL desk.cpl,,0", AppWinStyle.NormalFocus)
    End Sub

    Private Sub AdvancedIPScannerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdvancedIPScannerToolStripMenuItem.Click
        Dim oClass As Integer = WhatToRun.IpScanner
        Dim bUserLevel As Boolean = False
        RunMyEXE(oClass, bUserLevel)
    End Sub

    Private Sub AdvancedPortScannerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdvancedPortScannerToolStripMenuItem.Click
        Dim oClass As Integer = WhatToRun.PortScanner
        Dim bUserLevel As Boolean = False
        RunMyEXE(oClass, bUserLevel)
    End Sub

    Private Sub PinGuyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PinGuyToolStripMenuItem1.Click
        Dim oClass As Integer = WhatToRun.PingGuy
        Dim bUserLevel As Boolean = False
        RunMyEXE(oClass, bUserLevel)
    End Sub

    Private Sub PerformanceOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PerformanceOptionsToolStripMenuItem.Click
        Shell("SystemPropertiesPerformance.exe", AppWinStyle.NormalFocus)
    End Sub

    Private Sub ClassicShellToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClassicShellToolStripMenuItem.Click
        Try
            Dim bWhichToRun As Boolean = False
            ' bWhichToRun starts False and goes to RunMyEXE as its second argument. The browser
            ' fallback only opens when RunMyEXE returns False and bWhichToRun has become True by
            ' then.
            If RunMyEXE(WhatToRun.ClassicShell, bWhichToRun) Then
            Else
                If bWhichToRun Then
                    System.Diagnostics.Process.Start("https://sugarcrm.vendor.example/zips/Tools/OpenShell/OpenShellSetup.exe")
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ClassicShellToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub SugarCRMZipsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SugarCRMZipsToolStripMenuItem.Click
        Process.Start("https://" & gsSugarCrmUrl & ".vendor.example/zips/")
    End Sub

    Private Sub IdentifyUsersInRegistryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IdentifyUsersInRegistryToolStripMenuItem.Click
        MsgBox("Found Users: " & vbCrLf & vbCrLf & GetUsersRegistryKey())

    End Sub

    Private Sub CCleanerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CCleanerToolStripMenuItem.Click
        Try
            Dim bContinue As Boolean = False
            ' The path comes from the default value of the App Paths registry key. File.Exists
            ' returns False for an empty or missing value, which leads to the download prompt.
            Dim sWhere As String = MyPathFromRegistry("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\ccleaner.exe", "")
            If File.Exists(sWhere) Then
                bContinue = True
            Else
                If MsgBox("Could not find CCleaner." + vbCrLf + "Would you like to download and install it?", vbYesNo) = vbYes Then
                    Dim sUrl As String = "https://" & gsSugarCrmUrl & ".vendor.example/zips/Tools/CCleaner/ccsetup.exe"
                    Dim sWhere2 As String = Environment.GetEnvironmentVariable("TEMP") & "\ccleaner_install.exe"
                    ' The downloader is only constructed, with no members used afterwards, so
                    ' whatever download and install happens must start from its constructor.
                    ' bContinue stays False, so the program is not launched on this click.
                    With New Downloader_class(sUrl, sWhere2, ProgressBar1, lblStatus, False, True, False)
                    End With
                    bContinue = False
                End If
            End If
            If bContinue Then
                Process.Start(sWhere)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CCleanerToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub DefragglerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefragglerToolStripMenuItem.Click
        Try
            ' RunMe receives a display name, the path from AppPathFromRegistry, a download page,
            ' and four flags. This call's flag pattern differs from the one used for the Putty
            ' handler.
            RunMe("Defraggler", AppPathFromRegistry("Defraggler.exe", ""), "https://www.ccleaner.com/defraggler/download", False, False, False, True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DefragglerToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub DeleteTempIntrnFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteTempIntrnFilesToolStripMenuItem.Click
        Try
            Dim bContinue As Boolean = False
            ' The tool is only looked for at this fixed folder, with no registry lookup.
            Dim sWhere As String = "C:\Zaldatia\DeleteTemporaryFiles\ICSweep.exe"
            If File.Exists(sWhere) Then
                bContinue = True
            Else
                If MsgBox("Could not find ICSweep.exe" + vbCrLf + "Would you like to download and install it?", vbYesNo) = vbYes Then
                    Dim sUrl As String = "https://" & gsSugarCrmUrl & ".vendor.example/zips/Tools/DeleteTemporaryInternetFiles/Delete_Temporary_Internet_Files_Install.exe"
                    Dim sWhere2 As String = Environment.GetEnvironmentVariable("TEMP") & "\dtif_install.exe"
                    ' Unlike the earlier download, the last flag here is True, and bContinue is
                    ' then set True. As a result, ICSweep at sWhere is run right after the
                    ' downloader is created.
                    With New Downloader_class(sUrl, sWhere2, ProgressBar1, lblStatus, False, True, True)
                    End With
                    bContinue = True
                End If
            End If
            If bContinue Then
                ' The yellow status shows while ICSweep runs with /ALL. RunMyProcess gets True as
                ' its third argument, unlike the other calls in this file. The status then
                ' switches to "Finished." with no color given.
                SetStatus("Running ICSweep...", Color.Yellow)
                RunMyProcess(sWhere, "/ALL", True, "", True)
                SetStatus("Finished.", Nothing)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteTempIntrnFilesToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub WinDirStatToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WinDirStatToolStripMenuItem.Click
        Dim oClass As Integer = WhatToRun.WinDirStat
        Dim bUserLevel As Boolean = False
        RunMyEXE(oClass, bUserLevel)
    End Sub

    Private Sub PuttyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PuttyToolStripMenuItem.Click
        Try
            Dim sWhere As String = "C:\Zaldatia\putty\putty.exe"
            ' RunMe gets a fixed install path and an installer URL built from gsSugarCrmUrl.
            ' Lookup, prompting and download are left to RunMe.
            RunMe("Putty", sWhere, "https://" & gsSugarCrmUrl & ".vendor.example/zips/Tools/Putty/putty.install.exe", False, True, False, False)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PuttyToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub UserSessionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserSessionsToolStripMenuItem.Click
        Dim oClass As Integer = WhatToRun.UserSessions
        Dim bUserLevel As Boolean = False
        RunMyEXE(oClass, bUserLevel)
    End Sub


    Private Sub EnableHibernateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnableHibernateToolStripMenuItem.Click
        Shell("powercfg.exe /hibernate on", AppWinStyle.NormalFocus)
    End Sub

    Private Sub DisableHibernateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisableHibernateToolStripMenuItem.Click
        Shell("powercfg.exe /hibernate off", AppWinStyle.NormalFocus)
    End Sub

    Private Sub ScreensaverToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScreensaverToolStripMenuItem.Click
        Try
            ' Only the StartInfo of this Process object is used. The object itself is never
            ' started, because UACHelper.StartLimited launches from the StartInfo.
            Dim oProcess As New Process   'No roundbrackets
            oProcess.StartInfo.FileName = "C:\WINDOWS\system32\rundll32.exe"
            oProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            oProcess.StartInfo.WorkingDirectory = "C:\"
            oProcess.StartInfo.Arguments = "shell32.dll,Control_RunDLL desk.cpl,ScreenSaver,@ScreenSaver"
            ' StartLimited is the UACHelper call for starting the dialog with limited rights
            ' rather than this process's own. WorkingDirectory C:\ and the ScreenSaver page
            ' arguments travel with the StartInfo.
            UACHelper.UACHelper.StartLimited(oProcess.StartInfo)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CommandPromptUserLevelToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub DiskCleanupToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DiskCleanupToolStripMenuItem1.Click
        RunMyProcess(gsSystemFolder & "\cleanmgr.exe", "", False, "", True)
    End Sub

    Private Sub DiskManagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DiskManagerToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\mmc.exe", "diskmgmt.msc", False, "", True)
    End Sub

    Private Sub DevicesAndPrintersToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PrintManagementToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PrinterPortsToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ClearSpoolerCacheToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PrintManagementToolStripMenuItem_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub PrinterPortsToolStripMenuItem_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub ClearSpoolerCacheToolStripMenuItem_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub DevicesAndPrintersToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles DevicesAndPrintersToolStripMenuItem.Click
        Try
            ' Two independent Try blocks, so the shell folder launch and the "control printers"
            ' launch are both attempted, and a failure in the first does not stop the second.
            System.Diagnostics.Process.Start("shell:::{A8A91A66-3A7D-4424-8D24-04E180695C7A}", "")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DevicesAndPrintersToolStripMenuItem_Click_1", ex.Message, Erl)
        End Try
        Try
            Shell("control printers", AppWinStyle.NormalFocus)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DevicesAndPrintersToolStripMenuItem_Click_1", ex.Message, Erl)
        End Try
    End Sub

    Private Sub PrintManagementToolStripMenuItem_Click_2(sender As Object, e As EventArgs) Handles PrintManagementToolStripMenuItem.Click
        Try
            ' This passes the full system-folder path of the .msc file to MMC, while the other
            ' snap-in handlers pass bare file names.
            RunMyProcess(gsSystemFolder & "\mmc.exe", gsSystemFolder & "\printmanagement.msc", False, "", True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PrintManagementToolStripMenuItem_Click_2", ex.Message, Erl)
        End Try
    End Sub

    Private Sub PrinterPortsToolStripMenuItem_Click_2(sender As Object, e As EventArgs) Handles PrinterPortsToolStripMenuItem.Click
        Dim oClass As Integer = WhatToRun.Printer_Ports
        Dim bUserLevel As Boolean = False
        RunMyEXE(oClass, bUserLevel)
    End Sub

    Private Sub ClearSpoolerCacheToolStripMenuItem_Click_2(sender As Object, e As EventArgs) Handles ClearSpoolerCacheToolStripMenuItem.Click
        frmClearPrintSpooler.ShowDialog(Me)
    End Sub

    Private Sub LocalGroupPoliciesToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles LocalGroupPoliciesToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\mmc.exe", "gpedit.msc", False, "", True)
    End Sub

    Private Sub LocalSecurityPolicyToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles LocalSecurityPolicyToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\mmc.exe", "secpol.msc", False, "", True)
    End Sub

    Private Sub ResultantSetOfPolicyToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ResultantSetOfPolicyToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\mmc.exe", "rsop.msc", False, "", True)
    End Sub

    Private Sub GroupPolicyManagementToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles GroupPolicyManagementToolStripMenuItem.Click
        Try
            Shell("mmc.exe gpmc.msc", AppWinStyle.NormalFocus)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GPUpdateForceToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles GPUpdateForceToolStripMenuItem.Click
        ' Delegates to GroupPolicyUpdateForce so other code can run the same forced update.
        GroupPolicyUpdateForce()
    End Sub

    Private Sub GroupPolicyUpdateForce()
        ' Shell is called without Wait, so this returns as soon as GPUpdate starts and the form
        ' stays responsive.
        Shell("GPUpdate.exe /force", AppWinStyle.NormalFocus)
    End Sub


    Private Sub CertificateManagerLocalMachine_Click_1(sender As Object, e As EventArgs) Handles CertificateManagerLocalMachine.Click
        Try
            ' The console file is expected next to this program's executable. DoubleQuoteMyPath
            ' wraps the path in quotes so a folder with spaces still reaches MMC as one argument.
            RunMyProcess(gsSystemFolder & "\mmc.exe", DoubleQuoteMyPath(My.Application.Info.DirectoryPath & "\CertLM.msc"), False, "", True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CertificateManagerLocalMachine_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub CertificateManagerToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles CertificateManagerToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\mmc.exe", "certmgr.msc", False, "", True)
    End Sub

    Private Sub ToolStripMenuItem14_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        RunMyProcess(gsSystemFolder & "\mmc.exe", "tsadmin.msc", False, "", True)
    End Sub

    Private Sub ToolStripMenuItem16_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        ' On major version 6 and above the tsconfig snap-in is used. On version 5 systems tscc.msc
        ' is opened with the /s switch in the same argument string.
        If Environment.OSVersion.Version.Major > 5 Then
            RunMyProcess(gsSystemFolder & "\mmc.exe", "tsconfig.msc", False, "", True)
        Else
            RunMyProcess(gsSystemFolder & "\mmc.exe", "tscc.msc /s", False, "", True)
        End If
    End Sub

    Private Sub ToolStripMenuItem29_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem29.Click
        ' This is the only call here that passes gsSystemFolder in the fourth argument, where the
        ' command-prompt handler passes "c:\".
        RunMyProcess(gsSystemFolder & "\licmgr.exe", "", False, gsSystemFolder, True)
    End Sub

    Private Sub ShowCommonCommandsToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub NoneAdministratorsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NoneAdministratorsToolStripMenuItem.Click
        Try
            ' Same pattern as the local-machine certificate console: a .msc shipped beside the
            ' executable, quoted before it goes to MMC.
            RunMyProcess(gsSystemFolder & "\mmc.exe", DoubleQuoteMyPath(My.Application.Info.DirectoryPath & "\NonAdministrators.msc"), False, "", True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "NoneAdministratorsToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

#End Region

End Class
