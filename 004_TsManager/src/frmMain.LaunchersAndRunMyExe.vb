' Runs the main form's menu commands: it starts Windows consoles, control panel applets and system
' utilities, and it launches or fetches helper tools. Most handlers pass an executable under
' gsSystemFolder and a console or applet name to RunMyProcess. A few call Shell or Process.Start
' directly. Helper tools go through RunMyEXE, RunMe or their own handlers. These look for an
' executable at a fixed, registry-derived or computed path and run it if it is there. Otherwise
' they ask the user and hand a download URL built from gsSugarCrmUrl to Downloader_class, which
' reports through ProgressBar1 and lblStatus. Several handlers branch on OSVersion.Version.Major
' greater than 5 to choose a tool location on older Windows, and errors are logged through
' WriteToErrorLog with msModuleName.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub ActiveDirectoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RunMyProcess(gsSystemFolder & "\mmc.exe", "dsa.msc", False, "", True)
    End Sub

    Private Sub RefreshListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshListToolStripMenuItem.Click
        LoadList(ListView1)
    End Sub

    ''' <summary>
    ''' Hides or shows eight columns together. The ClientBuildNumber column's current width acts as
    ''' the state: if it is 150 (or any value above 0), all eight are set to 0; if it is 0, all
    ''' eight are set to 150. Columns not listed here keep their width, and a column hidden by other
    ''' code is shown again at 150, not at its old width.
    ''' </summary>
    Private Sub ShowColumnsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowColumnsToolStripMenuItem.Click
        Try
            Dim iWidth As Integer = Nothing
            If ListView1.Columns(col_enum.ClientBuildNumber_e).Width > 0 Then
                iWidth = 0
            Else
                iWidth = 150
            End If
            ListView1.Columns(col_enum.ClientBuildNumber_e).Width = iWidth
            ListView1.Columns(col_enum.ClientDisplay_e).Width = iWidth
            ListView1.Columns(col_enum.CurrentTime_e).Width = iWidth
            ListView1.Columns(col_enum.DisconnectTime_e).Width = iWidth
            ListView1.Columns(col_enum.DomainName_e).Width = iWidth
            ListView1.Columns(col_enum.LastInputTime_e).Width = iWidth
            ListView1.Columns(col_enum.Server_e).Width = iWidth
            ListView1.Columns(col_enum.UserAccount_e).Width = iWidth

        Catch ex As Exception
            ' Erl reports the last numeric line label reached before the error; this method has no
            ' labels, so the value logged is 0.
            WriteToErrorLog(msModuleName, "ShowColumnsToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        SelectUnselectListviewItems(ListView1, True)
    End Sub

    Private Sub SelectNoneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectNoneToolStripMenuItem.Click
        SelectUnselectListviewItems(ListView1, False)
    End Sub

    Private Sub DeviceManagerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeviceManagerToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\mmc.exe", "devmgmt.msc", False, "", True)
    End Sub

    Private Sub SharedFoldersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub UsersAccountToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub ServicesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ServicesToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\mmc.exe", "services.msc", False, "", True)
    End Sub

    ''' <summary>
    ''' Version 6 and later (Vista onward) open the Task Scheduler console; version 5 systems open
    ''' the scheduled tasks folder through control.exe.
    ''' </summary>
    Private Sub TaskSchedulerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TaskSchedulerToolStripMenuItem.Click
        ' TASKSCHD.MSC
        If System.Environment.OSVersion.Version.Major > 5 Then
            ' win7 and above
            RunMyProcess(gsSystemFolder & "\mmc.exe", "taskschd.msc", False, "", True)
        Else
            RunMyProcess(gsSystemFolder & "\control.exe", "schedtasks", False, "", True)
        End If
    End Sub

    Private Sub TerminalServerAdminToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub


    Private Sub TerminalServerConfigToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub


    Private Sub WindowsFirewallToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WindowsFirewallToolStripMenuItem.Click

    End Sub

    Private Sub ProgramsAndFeaturesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProgramsAndFeaturesToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\control.exe", "appwiz.cpl", False, "", True)
    End Sub

    Private Sub WindowsFirewallToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WindowsFirewallToolStripMenuItem1.Click
        'With Windows Firewall
        RunMyProcess(gsSystemFolder & "\mmc.exe", "WF.msc", False, "", True)
    End Sub

    Private Sub InternetPropertiesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InternetPropertiesToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\control.exe", "inetcpl.cpl", False, "", True)
    End Sub


    Private Sub RegionAndLanguageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RegionAndLanguageToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\control.exe", "intl.cpl", False, "", True)
    End Sub

    Private Sub MouseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MouseToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\control.exe", "main.cpl", False, "", True)
    End Sub

    Private Sub NetworkCardsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub PowerManagementToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PowerManagementToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\control.exe", "powercfg.cpl", False, "", True)
    End Sub

    Private Sub ComputerPropertiesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ComputerPropertiesToolStripMenuItem.Click
        ' Uses plain control, found on the search path rather than under gsSystemFolder.
        ' Process.Start is called outside any Try, so a failure to start surfaces as an unhandled
        ' exception.
        System.Diagnostics.Process.Start("control", "system")
    End Sub

    Private Sub ServerManagerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ServerManagerToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\mmc.exe", "compmgmt.msc", False, "", True)
    End Sub
    Private Sub ExitProgramToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitProgramToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub DisplayShutdownGUIToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DisplayShutdownGUIToolStripMenuItem.Click
        frmShutDown.LoadTheForm(txtServer.Text, Me)
    End Sub

    Private Sub LockSessionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LockSessionToolStripMenuItem.Click
        ' rundll32 calls LockWorkStation in user32 to lock the local session. Shell starts it and
        ' returns without waiting.
        Shell("rundll32.exe user32.dll,LockWorkStation")
    End Sub
    ''' <summary>
    ''' The forced restart needs two separate Yes answers; a No at either prompt ends the handler
    ''' with nothing run.
    ''' </summary>
    Private Sub RestartWindowsForceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RestartWindowsForceToolStripMenuItem.Click
        If MsgBox("Are you sure?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If MsgBox("Are you REALLY Sure?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The shutdown switches restart the machine (/r), close applications without
                ' prompting (/f) and wait 5 seconds first (/t 5).
                Shell("shutdown /r /f /t 5")
            End If
        End If
    End Sub

    Private Sub CommandPromptToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        RunMyProcess(gsSystemFolder & "\cmd.exe", "", False, "c:\", True)
    End Sub


    Private Sub ControlPanelToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ControlPanelToolStripMenuItem.Click

    End Sub
    Private Sub FirewallToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FirewallToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\control.exe", "firewall.cpl", False, "", True)
    End Sub

    Private Sub FirewalRulesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub AboutToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.LoadTheForm(0, Me)
    End Sub

    ''' <summary>
    ''' Downloads the installer to msTargetForDownloadUpdateFile and then closes the form. Close
    ''' sits after the download inside the Try, so an exception during the download is logged and
    ''' the form stays open. The Finally block restores the cursor in both cases.
    ''' </summary>
    Private Sub UpdateProgramToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateProgramToolStripMenuItem.Click

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim sSource As String = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/TsManager/TsManager_Install.exe"
            Dim sTarget As String = msTargetForDownloadUpdateFile
            ' The constructor is the only call made on Downloader_class; it gets the source, the
            ' target, the progress bar and the status label to report through, and the reference
            ' is dropped right after.
            Dim oD As New Downloader_class(sSource, sTarget, ProgressBar1, lblStatus, True, True, False)
            oD = Nothing
            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "UpdateProgramToolStripMenuItem_Click_1", ex.Message, Erl)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub TaskManagerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' Selects the helper tool RunMyEXE handles. The Select Case there gives each handled member
    ''' its folder, executable name, display name and download source.
    ''' </summary>
    Private Enum WhatToRun
        ProcessExplorer
        Pingguy
        WinDirStat
        WinIpConfig
        IpScanner
        HDTune
        PortScanner
        Printer_Ports
        ClassicShell
        Putty
        UserSessions
        MTUFix
        TortoiseGit
    End Enum

    ''' <summary>
    ''' Runs a helper tool when folder\file name exists and returns True only in that case.
    ''' Otherwise it asks the user. On Yes it does one of three things: for ClassicShell it sets the
    ''' ByRef DownloadAfter so the caller can act; for Putty it opens the source page; for the rest
    ''' it downloads the installer to TempFile.exe in the temp folder. The return stays False on
    ''' every download path, so a caller cannot mistake a download for a launch.
    ''' </summary>
    Private Function RunMyEXE(ByVal What As WhatToRun, Optional ByRef DownloadAfter As Boolean = False) As Boolean

        Dim bReturn As Boolean = False
        Try


            ' These defaults apply when a case does not override them. ProcessExplorer and
            ' WinIpConfig keep the WINDIR folder, so their executables are looked up directly in
            ' the Windows directory.
            Dim sFileName As String = "procexp.exe"
            Dim sFolder As String = System.Environment.GetEnvironmentVariable("WINDIR")
            Dim sWhat As String = ""
            Dim sSource As String = ""
            ' Every installer downloaded by this method gets the same temp file name.
            Dim sTarget As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\TempFile.exe"

            Select Case What
                Case WhatToRun.ProcessExplorer
                    sFileName = "procexp.exe"
                    sWhat = "Process Explorer"
                    sSource = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/ProcessExplorer/Install%20ProcExp.exe"
                Case WhatToRun.Pingguy
                    sFileName = "pinguy.exe"
                    sFolder = "c:\zaldatia\pinguy"
                    sWhat = "Pinguy"
                    sSource = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/Pinguy/PinGuy.Install.exe"
                Case WhatToRun.WinDirStat
                    sFileName = "WinDirStat.exe"
                    sFolder = "c:\zaldatia\WinDirStat"
                    sWhat = "WinDirStat"
                    sSource = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/WinDirStat/WinDirStat.install.exe"
                Case WhatToRun.WinIpConfig
                    sFileName = "winipconfig.exe"
                    sWhat = "WinIpConfig"
                    sSource = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/WinIpConfig/WinIpConfig_Install.exe"
                Case WhatToRun.IpScanner
                    ' The path helpers return an empty string when the folder or file is missing.
                    ' The existence check below then tests \ plus the file name, which is rooted
                    ' at the current drive.
                    sFolder = AdvancedIPScannerPath()
                    sFileName = "Advanced_IP_Scanner.exe"
                    sWhat = "Advanced IP Scanner"
                    sSource = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/IPScanner/ipscan25.exe"
                Case WhatToRun.HDTune
                    sFolder = HdTunePath()
                    sFileName = "HDTune.exe"
                    sWhat = "HD Tune"
                    sSource = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/HDTune/hdtune_255.exe"
                Case WhatToRun.PortScanner
                    sFolder = AdvancedPortScannerPath()
                    sFileName = "Advanced_Port_Scanner.exe"
                    sWhat = "Advanced Port Scanner"
                    sSource = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/IPScanner/portscanner.exe"
                Case WhatToRun.Printer_Ports
                    sFolder = "c:\zaldatia\Printer_Ports"
                    sFileName = "Printer_Ports.exe"
                    sWhat = "Printer_Ports"
                    sSource = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/Printer_Ports/PrinterPorts.Install.exe"
                Case WhatToRun.ClassicShell
                    sFolder = "C:\Program Files\Open-Shell"
                    sFileName = "StartMenu.exe"
                    sWhat = "StartMenu"
                    sSource = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/OpenShell/OpenShellSetup.exe"
                Case WhatToRun.Putty
                    sFolder = "C:\Program Files\PuTTY"
                    sFileName = "putty.exe"
                    sWhat = "Putty"
                    sSource = "https://www.chiark.greenend.org.uk/~sgtatham/putty/latest.html/"
                Case WhatToRun.UserSessions
                    sFolder = "C:\Zaldatia\UserSessions"
                    sFileName = "UserSessions.exe"
                    sWhat = "UserSessions"
                    sSource = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/UserSessions/UserSessions.Install.exe"
                Case WhatToRun.MTUFix
                    sFolder = "C:\Zaldatia\MTU-Fix"
                    sFileName = "MTU-Fix.exe"
                    sWhat = "MTU-Fix"
                    sSource = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/MTU-Fix/MTU-Fix.Install.exe"
            End Select
            Dim oInfo As New System.IO.FileInfo(sFolder & "\" & sFileName)
            If oInfo.Exists Then

                bReturn = True
                ' Shell starts the program with focus and returns at once; this method does not
                ' wait for the tool to exit.
                Shell(sFolder & "\" & sFileName, AppWinStyle.NormalFocus)

            Else
                Dim oAnswer As MsgBoxResult = MsgBox("Cannot find " & sWhat & ", do you want to download and install it?", MsgBoxStyle.YesNo)
                If oAnswer = MsgBoxResult.Yes Then
                    If What = WhatToRun.ClassicShell Then
                        DownloadAfter = True
                    ElseIf What = WhatToRun.Putty Then
                        ' The source is a web page, so it is opened in the browser to get the installer.
                        System.Diagnostics.Process.Start(sSource)
                    Else
                        ' The wait cursor set here is reset by the Finally block, whether or not
                        ' the download throws.
                        Me.Cursor = Cursors.WaitCursor
                        Dim oD As New Downloader_class(sSource, sTarget, ProgressBar1, lblStatus, False, True, False)
                        oD = Nothing
                    End If


                End If
            End If
            oInfo = Nothing

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunMyEXE", ex.Message, Erl)
        Finally
            ' Runs on every exit path, including a plain launch. lblStatus therefore always ends
            ' as Done, replacing whatever text Downloader_class last left there.
            lblStatus.Text = "Done"

            Me.Cursor = Cursors.Default

        End Try
        Return bReturn
    End Function

#Region "AdvancedIPScanner"

    ''' <summary>
    ''' Chooses Program Files (x86) on 64-bit systems and Program Files otherwise. It returns that
    ''' folder only if the directory exists, otherwise an empty string, and a logged exception also
    ''' yields an empty string.
    ''' </summary>
    Private Function AdvancedIPScannerPath() As String
        Dim sReturn As String = ""
        Try

            Dim sFolder As String = ""
            If IsMySystem64Bit() Then
                sFolder = "C:\Program Files (x86)\Advanced IP Scanner"
            Else
                sFolder = "C:\Program Files\Advanced IP Scanner"
            End If
            If Directory.Exists(sFolder) Then
                sReturn = sFolder
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AdvancedIPScannerPath", ex.Message, Erl)
        End Try

        Return sReturn
    End Function

#End Region

#Region "AdvancedPortScanner"
    ''' <summary>
    ''' Tests for the executable file itself rather than the folder, and checks both Program Files
    ''' locations whatever the bitness, the x86 one first. It returns the folder of the first match,
    ''' or an empty string.
    ''' </summary>
    Private Function AdvancedPortScannerPath() As String
        Dim sReturn As String = ""
        Try
            If System.IO.File.Exists("C:\Program Files (x86)\Advanced Port Scanner\advanced_port_scanner.exe") Then
                sReturn = "C:\Program Files (x86)\Advanced Port Scanner"
            ElseIf System.IO.File.Exists("C:\Program Files\Advanced Port Scanner\advanced_port_scanner.exe") Then
                sReturn = "C:\Program Files\Advanced Port Scanner"
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AdvancedPortScannerPath", ex.Message, Erl)
        End Try
        Return sReturn
    End Function

#End Region
#Region "HdTune"
    ''' <summary>
    ''' Follows the same rule as AdvancedIPScannerPath: the x86 folder on 64-bit systems, plain
    ''' Program Files otherwise, and an empty string when the directory is missing or an error is
    ''' logged.
    ''' </summary>
    Private Function HdTunePath() As String
        Dim sReturn As String = ""
        Try

            Dim sFolder As String = ""
            If IsMySystem64Bit() Then
                sFolder = "C:\Program Files (x86)\HD Tune"
            Else
                sFolder = "C:\Program Files\HD Tune"
            End If
            If Directory.Exists(sFolder) Then
                sReturn = sFolder
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "HdTunePath", ex.Message, Erl)
        End Try

        Return sReturn
    End Function

#End Region

    Private Sub LockAndCloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LockAndCloseToolStripMenuItem.Click
        Shell("rundll32.exe user32.dll,LockWorkStation")
        ' Shell does not wait, so the lock command has been started but may not have finished when
        ' the form closes.
        Me.Close()
    End Sub

    Private Sub DisableAutoRefreshToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        EnableDisableTimer(False)
    End Sub

    Private Sub EnableAutoRefreshToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        EnableDisableTimer(True)
    End Sub

    ''' <summary>
    ''' On version 6 and later, control.exe opens the Windows Update page by its canonical name; the
    ''' system folder comes from GetFolderPath rather than gsSystemFolder. Older systems run Wupdmgr
    ''' found on the search path.
    ''' </summary>
    Private Sub OpenWindowsUpdates()
        If System.Environment.OSVersion.Version.Major > 5 Then
            RunMyProcess(System.Environment.GetFolderPath(Environment.SpecialFolder.System) & "\control.exe", "/name Microsoft.WindowsUpdate", False, "", True)
        Else
            Shell("Wupdmgr", AppWinStyle.NormalFocus)
        End If
    End Sub

    Private Sub OpenWindowsUpdatesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenWindowsUpdatesToolStripMenuItem.Click
        OpenWindowsUpdates()
    End Sub

    Private Sub PowerShellToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The path is relative to gsSystemFolder. If the executable is missing, Shell throws
            ' and the message is logged instead of shown.
            Shell(gsSystemFolder & "\WindowsPowerShell\v1.0\powershell.exe", AppWinStyle.NormalFocus) 'start powershell
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PowerShellToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub


#Region "RefreshList"

    ''' <summary>
    ''' Switches TimerRefresh on or off and writes the matching text to lblStatus. The enable and
    ''' disable menu items all route here, so the timer state and the label change together.
    ''' </summary>
    Private Sub EnableDisableTimer(ByVal bEnable As Boolean)
        Try
            If bEnable Then
                TimerRefresh.Enabled = True
                lblStatus.Text = "Refresh Enabled"
            Else
                TimerRefresh.Enabled = False
                lblStatus.Text = "Refresh Disabled"
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "EnableDisableTimer", ex.Message, Erl)
        End Try

    End Sub

    Private Sub DisableAutoRefreshToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DisableAutoRefreshToolStripMenuItem1.Click
        EnableDisableTimer(False)
    End Sub

    Private Sub EnableAutoRefreshToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EnableAutoRefreshToolStripMenuItem1.Click
        EnableDisableTimer(True)
    End Sub
#End Region


    Private Sub ToolStripMenuItem7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem7.Click
        RunMyProcess(gsSystemFolder & "\control.exe", "ncpa.cpl", False, "", True) '(Network Connections) 
    End Sub

    Private Sub ToolStripMenuItem17_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem17.Click
        RunMyProcess(gsSystemFolder & "\mmc.exe", "fsmgmt.msc", False, "", True)
    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem6.Click
        Shell("control")
    End Sub

    Private Sub ToolStripMenuItem21_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem21.Click
        RunMyProcess(gsSystemFolder & "\mmc.exe", "dsa.msc", False, "", True)
    End Sub

    ''' <summary>
    ''' A single handler serves two menu items, and both open Local Users and Groups.
    ''' </summary>
    Private Sub ToolStripMenuItem22_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem22.Click, CreateLocalUserToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\mmc.exe", "lusrmgr.msc", False, "", True)
    End Sub

    Private Sub ToolStripMenuItem23_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem23.Click
        RunMyProcess(gsSystemFolder & "\control.exe", "nusrmgr.cpl", False, "", True)
    End Sub

    Private Sub ActionCenterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ActionCenterToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\control.exe", "wscui.cpl", False, "", True)
    End Sub

    Private Sub AdvancedUserAccountsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AdvancedUserAccountsToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\Netplwiz.exe", "", False, "", True)
    End Sub

    Private Sub UserAccountControlToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UserAccountControlToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\UserAccountControlSettings.exe", "", False, "", True)
    End Sub

    Private Sub ToolStripMenuItem15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        ' Derives the Windows folder from SystemDirectory by cutting after its last backslash. For
        ' C:\Windows\System32, InStrRev returns 11 (1-based), Substring(0, 11) gives C:\Windows\,
        ' and regedit.exe is appended.
        RunMyProcess(System.Environment.SystemDirectory.Substring(0, InStrRev(System.Environment.SystemDirectory, "\")) & "regedit.exe", "", False, "", True)
    End Sub

    Private Sub ViewErrorLogToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewErrorLogToolStripMenuItem.Click
        ' Process.Start on a .txt path opens the file with whatever program is associated with
        ' that extension. The file is looked for in the application's own directory.
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\ErrorLog.txt")
    End Sub

    Private Sub ShowBootLogToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowBootLogToolStripMenuItem.Click
        ' Shows msTime and sMessage in one message box, separated by a line break.
        MsgBox(msTime & vbCrLf & sMessage)
    End Sub

    ''' <summary>
    ''' Looks for the executable first at a fixed local path, then at the DisplayIcon value of its
    ''' 32-bit uninstall registry entry, and starts it if either file exists. If neither exists and
    ''' the user agrees, the installer is downloaded to TEMP. bFound stays False on that path, so
    ''' nothing starts in the same call and the menu item has to be chosen again after installing.
    ''' </summary>
    Private Sub RunOrDownloadAnyDesk()
        Try
100:        Dim bFound As Boolean = False
            Dim sAnyDesk As String = "c:\Zaldatia\AnyDesk\AnyDeskSupport.exe"

            If System.IO.File.Exists(sAnyDesk) Then
                bFound = True
            Else
                ' MyPathFromRegistry removes any double quotes around the stored path so
                ' File.Exists can test it. A missing entry returns an empty string, which
                ' File.Exists reports as not found.
                sAnyDesk = MyPathFromRegistry("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Microsoft\Windows\CurrentVersion\Uninstall\AnyDesk", "DisplayIcon")
                If System.IO.File.Exists(sAnyDesk) Then
                    bFound = True
                Else
                    Dim oAnswer As MsgBoxResult = MsgBox("Could not find AnyDesk." & vbNewLine & "Would you like to download and install it?", MsgBoxStyle.YesNo)
                    If oAnswer = MsgBoxResult.Yes Then

                        Dim sSource As String = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/AnyDesk/AnyDesk_Install.exe"
                        Dim sTarget As String = System.Environment.GetEnvironmentVariable("TEMP") & "\Anydesk_install.exe"
                        Dim oD As New Downloader_class(sSource, sTarget, ProgressBar1, lblStatus, True, True, False)
                        oD = Nothing

                    End If

                End If
            End If
            If bFound Then
                System.Diagnostics.Process.Start(sAnyDesk)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AnyDeskToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub
    ''' <summary>
    ''' Reads a registry value as a string with all double quotes removed. A missing value returns
    ''' the empty default. A missing key makes GetValue return Nothing; ToString then throws, and
    ''' the empty Catch turns that into an empty string as well.
    ''' </summary>
    Private Function MyPathFromRegistry(ByVal sRegistryPath As String, ByVal sKeyName As String) As String
        Dim sReturn As String = ""
        Try
            sReturn = My.Computer.Registry.GetValue(sRegistryPath, sKeyName, "").ToString.Replace("""", "")
        Catch ex As Exception

        End Try
        Return sReturn
    End Function

    ''' <summary>
    ''' Uses the same find-or-download pattern with a single fixed path. After a download bFound is
    ''' False, so the new file is not started by this click.
    ''' </summary>
    Private Sub AutorunsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AutorunsToolStripMenuItem.Click
        Try
            Dim bFound As Boolean = False
            Dim sAutoruns As String = "C:\Zaldatia\Autoruns\Autoruns.exe"

            If System.IO.File.Exists(sAutoruns) Then
                bFound = True
            Else
                Dim oAnswer As MsgBoxResult = MsgBox("Could not find Autoruns." & vbNewLine & "Would you like to download and install it?", MsgBoxStyle.YesNo)
                If oAnswer = MsgBoxResult.Yes Then
                    Dim sSource As String = "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/Autoruns/Autoruns.exe"
                    Dim sTarget As String = System.Environment.GetEnvironmentVariable("TEMP") & "\Autoruns_install.exe"
                    Dim oD As New Downloader_class(sSource, sTarget, ProgressBar1, lblStatus, False, True, False)
                    oD = Nothing
                    bFound = False
                End If
            End If
            If bFound Then
                System.Diagnostics.Process.Start(sAutoruns)

            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AutorunsToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub MoveUserFoldersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MoveUserFoldersToolStripMenuItem.Click
        MoveUserFolders()
    End Sub
    Private Sub MoveUserFolders()
        Try
            Dim sInstallPath As String = "c:\Zaldatia\MoveUserFolders\MoveUser.exe"
            ' RunMe receives the tool name, the expected install path, an installer URL built from
            ' gsSugarCrmUrl, and four flags.
            RunMe("MoveUser", sInstallPath, "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/MoveUserFolders/MoveUser.install.exe", True, True, False, False)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MoveUserFolders", ex.Message, Erl)
        End Try

    End Sub

    Private Sub NetTimeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NetTimeToolStripMenuItem.Click
        Try
            Dim bFound As Boolean = False
            ' InstallLocation is joined directly to the executable name, so the value must end
            ' with a backslash for the path to be correct. When the key or value is missing, the
            ' result is only the bare file name, relative to the current directory.
            Dim sNetTime As String = MyPathFromRegistry("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Microsoft\Windows\CurrentVersion\Uninstall\NetTime_is1", "InstallLocation") & "NetTime.exe"
            RunMe("NetTime", sNetTime, "https://" & gsSugarCrmUrl & ".zaldatia.com/zips/Tools/NetTimeSetup/NetTimeSetup.exe", True, True, False, False)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "BelarcAdvisorToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub SystemConfigurationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SystemConfigurationToolStripMenuItem.Click
        ' Version 6 and later run msconfig from the system folder; older systems use the copy
        ' under WINDIR\pchealth\helpctr\binaries.
        If System.Environment.OSVersion.Version.Major > 5 Then
            RunMyProcess(gsSystemFolder & "\msconfig.exe", "", False, "", True)
        Else
            RunMyProcess(System.Environment.GetEnvironmentVariable("WINDIR") & "\pchealth\helpctr\binaries\msconfig.exe", "", False, "", True)
        End If
    End Sub


    Private Sub SystemRestoreToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SystemRestoreToolStripMenuItem.Click
        If System.Environment.OSVersion.Version.Major > 5 Then
            'vista and above
            RunMyProcess(gsSystemFolder & "\rstrui.exe", "", False, "", True)

        Else
            'windows xp and other
            RunMyProcess(gsSystemFolder & "\restore\rstrui.exe", "", False, "", True)
        End If

    End Sub
    ''' <summary>
    ''' On version 5 systems this runs the same restore wizard as the System Restore item, not a
    ''' separate protection page.
    ''' </summary>
    Private Sub CreateRestorePointToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CreateRestorePointToolStripMenuItem.Click
        If System.Environment.OSVersion.Version.Major > 5 Then
            'vista and above
            RunMyProcess(gsSystemFolder & "\SystemPropertiesProtection.exe", "", False, "", True)
        Else
            'windows xp and other
            RunMyProcess(gsSystemFolder & "\restore\rstrui.exe", "", False, "", True)
        End If
    End Sub

    ''' <summary>
    ''' Older systems get system information through HelpCtr.exe with an hcp page argument instead
    ''' of msinfo32.
    ''' </summary>
    Private Sub SystemInformationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SystemInformationToolStripMenuItem.Click
        If System.Environment.OSVersion.Version.Major > 5 Then
            'vista and above
            RunMyProcess(gsSystemFolder & "\msinfo32.exe", "", False, "", True)
        Else
            'windows xp and other
            RunMyProcess(System.Environment.GetEnvironmentVariable("WINDIR") & "\pchealth\helpctr\binaries\HelpCtr.exe", "-mode hcp://system/sysinfo/msinfo.xml", False, "", True)

        End If
    End Sub

    Private Sub ToolStripMenuItem27_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' A shortcut to RunMyEXE for ProcessExplorer. The Boolean result and DownloadAfter are
        ' ignored here.
        RunMyEXE(WhatToRun.ProcessExplorer)
    End Sub
End Class
