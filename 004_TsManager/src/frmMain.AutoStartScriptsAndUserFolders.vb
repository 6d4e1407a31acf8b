' Holds the main form's maintenance menu handlers. They manage the app's own auto-start scheduled
' task, install and remove a weekly update script with a companion reboot task, write per-user and
' machine policy registry values, open user profile folders, remove store packages through
' PowerShell, and launch external tools, settings pages and downloads. Most handlers hand off to
' shared frmMain helpers such as RunMe, RunMyProcess and WriteToErrorLog, and catch their own
' exceptions so a failing action is logged. The file named by msUpdateScriptFile is shared state:
' it is written, reused by the task installer and opened for editing. TimerAutoStart_Tick reads
' the scheduler on every tick, so the menu colouring follows task changes made here or elsewhere.
Imports System.IO
Imports System.ServiceProcess
Imports System.Security.Principal
Imports System.Security.AccessControl    'NEEDED FOR MANAGING ACL'S
Imports System.Threading
Imports System.Threading.Thread
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Imports Microsoft.Win32.TaskScheduler
Imports System.Media
Imports System.Data.OleDb
Imports System.Environment
Imports System.Security.Cryptography.X509Certificates      'needed for certs
Imports Tulpep.NotificationWindow        'for popup desktop notifications
Imports System.ComponentModel.ListSortDirection
Imports Cassia
Imports System.Management.Automation        'needed for powershell
Imports System.Text.Encoding

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes a scheduled task by running SCHTASKS with /Delete /F, so no confirmation prompt
    ''' blocks the hidden process. It returns True only when the helper reports success and also
    ''' captured some output text in sReturn; a success with empty output still returns False. Any
    ''' exception is logged and yields False. sReturn is ByRef so the caller can show what SCHTASKS
    ''' printed.
    ''' </summary>
    Public Function DeleteAutoStartTask(ByRef sReturn As String, Optional sTaskName As String = "") As Boolean
        Dim result As Boolean = False
        Try
            ' An empty name falls back to msAutoStartName, the same task TimerAutoStart_Tick looks
            ' for.
            If sTaskName = "" Then sTaskName = msAutoStartName
            Dim sFile As String = Environment.GetFolderPath(SpecialFolder.System) & "\SCHTASKS.exe"
            ' The name is appended without quotes, so it must be a single token; a task name
            ' containing spaces would be split into separate arguments.
            Dim sArguments As String = " /Delete /F /TN " & sTaskName
            If RunMyProcessAndReturnText(sFile, sArguments, sReturn, 5, False, "") Then
                If sReturn = "" Then Return result
                result = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteAutoScheduledTask", ex.Message, Erl())
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Polls the scheduler on each tick. ts.GetTask returns Nothing when the auto-start task is
    ''' absent, which turns both menu entries back to the default button colour; a found task paints
    ''' them light green. The Using block disposes the TaskService every tick.
    ''' </summary>
    Private Sub TimerAutoStart_Tick(sender As Object, e As EventArgs) Handles TimerAutoStart.Tick
        Try
            Using ts As TaskService = New TaskService()
                ' The leading backslash looks the task up in the root folder of the scheduler
                ' library, matching the unqualified /TN name passed by DeleteAutoStartTask.
                Dim task As Task = ts.GetTask("\" & msAutoStartName)
                If task Is Nothing Then
                    ToolStripMenuComputer.BackColor = SystemColors.ButtonFace
                    StartTsManagerAutomaticallyToolStripMenuItem.BackColor = SystemColors.ButtonFace
                Else
                    ToolStripMenuComputer.BackColor = Color.LightGreen
                    StartTsManagerAutomaticallyToolStripMenuItem.BackColor = Color.LightGreen
                End If
            End Using
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TimerAutoStart_Tick", ex.Message, Erl())
        End Try
    End Sub

    Private Sub RemoveAutoStartTaskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveAutoStartTaskToolStripMenuItem.Click
        Dim sReturn As String = ""
        ' The result is not used here; the green marking clears on the next timer tick once the
        ' task is gone.
        DeleteAutoStartTask(sReturn)
    End Sub

    ''' <summary>
    ''' Places a desktop shortcut with a Ctrl+Alt+F5 hotkey for an executable kept in the Windows
    ''' folder.
    ''' </summary>
    Private Sub CreateADesktopIconForProcExpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateADesktopIconForProcExpToolStripMenuItem.Click
        CreateDesktopShortcut("C:\Windows\procexp.exe", Environment.GetFolderPath(SpecialFolder.DesktopDirectory), "Process Explorer", "SysInternal Process Explorer", "", "Ctrl+Alt+F5", "%SystemRoot%\ProcExp.exe")
    End Sub

    ''' <summary>
    ''' Writes the per-user keyboard preference flag as the string "1" (the OFF handler writes "0"),
    ''' then offers to log off because the value takes effect at sign-in.
    ''' </summary>
    Private Sub TurnONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TurnONToolStripMenuItem.Click
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Accessibility\Keyboard Preference", "On", "1", RegistryValueKind.String)
            LogOff()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TurnONToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub TurnOFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TurnOFFToolStripMenuItem.Click
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Accessibility\Keyboard Preference", "On", "0", RegistryValueKind.String)
            LogOff()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TurnOFFToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub WindowsBorderWidthToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WindowsBorderWidthToolStripMenuItem.Click, WindowsBorderWidthToolStripMenuItem1.Click
        Try
            Dim sWidth As String = InputBox("Window border width in pixels:", "Windows Border Width")
            ' Non-numeric or cancelled input skips the write, since InputBox returns an empty
            ' string on Cancel. For example, entering 4 stores the string "-60". CInt rounds a
            ' fractional entry first, using banker's rounding: 2.5 becomes 2 and is stored as
            ' "-30".
            If IsNumeric(sWidth) Then
                ' Windows keeps the width as a string, in -15 units per pixel.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop\WindowMetrics", "PaddedBorderWidth", CStr(CInt(sWidth) * -15), RegistryValueKind.String)
                LogOff()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "WindowsBorderWidthToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Shared confirmation step for the registry tweaks above. If the user declines, the values
    ''' stay written but inactive until the next sign-in.
    ''' </summary>
    Private Sub LogOff()
        If MsgBox("You need to Log Off for the chnages to take effect." & vbCrLf &
                  "Do you want to Log Off Now?",
                  MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' shutdown /l signs out the current session; Shell returns right away without waiting
            ' for it.
            Shell("shutdown /l", vbMinimizedFocus)
        End If
    End Sub

    Private Sub ProcessManagerBySyvoLinToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProcessManagerBySyvoLinToolStripMenuItem.Click
        ' RunMe receives a display name, the expected local executable path and an installer
        ' address built from gsSugarCrmUrl. The other tool handlers in this file repeat the same
        ' pattern.
        RunMe("Process Manager",
              "C:\Zaldatia\ProcMan\ProcMan.exe",
              "https://" & gsSugarCrmUrl & ".zaldatia.example/zips/Tools/ProcMan/ProcMan_Install.exe",
               False, True, False, False)
    End Sub

    Private Sub PowerShellToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PowerShellToolStripMenuItem1.Click
        ' Starts PowerShell through the RunThisElevated helper rather than through a plain Shell
        ' call.
        RunThisElevated("powershell", "", False, False)
    End Sub

    Private Sub X86ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Shell("powershell ", vbNormalFocus)
    End Sub

    Private Sub X64ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Process.Start(gsSystemFolder & "\WindowsPowerShell\v1.0\powershell.exe")
    End Sub

    Private Sub ApplyCertToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ApplyCertToolStripMenuItem.Click
        RunMe("ApplyCert",
              "c:\zaldatia\ApplyCert\ApplyCert.exe",
              "https://" & gsSugarCrmUrl & ".zaldatia.example/zips/Tools/ApplyCert/ApplyCert.Install.exe",
               False, True, False, False)
    End Sub

    Private Sub SmartControlCenterManagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SmartControlCenterManagerToolStripMenuItem.Click
        Try
            RunMe("SmartControlCenterManager",
                  "C:\Program Files (x86)\SmartControlCenter\SmartControlCenterManager.exe",
                  "https://" & gsSugarCrmUrl & ".zaldatia.example/zips/Tools/Netgear%20SmartWizard%20Discovery/SCC-Release-V1.1.3.3.exe",
                   False, True, False, False)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SmartControlCenterManagerToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub QueueViewerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QueueViewerToolStripMenuItem.Click
        ' The .msc path is wrapped in doubled quotes because it contains spaces and must reach
        ' mmc.exe as one argument.
        RunMyProcess(gsSystemFolder & "\mmc.exe", """C:\Program Files\Microsoft\Exchange Server\V15\Bin\en\Exchange Queue Viewer.msc""", False, "", True)
    End Sub

    Private Sub PowerShellToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles PowerShellToolStripMenuItem.Click
        ' -noexit keeps the console open after the command runs. The script is dot-sourced so the
        ' functions it defines stay in the session for the Connect call that follows it.
        RunMyProcess("C:\Windows\System32\WindowsPowerShell\v1.0\powershell.exe",
                     " -noexit -command "". 'C:\Program Files\Microsoft\Exchange Server\V15\bin\RemoteExchange.ps1'; Connect-ExchangeServer -auto -ClientApplication:ManagementShell """,
                     False,
                     "C:\Windows\System32\",
                     False)
    End Sub

    ''' <summary>
    ''' Opens the Store app by writing a one-line batch file that starts the ms-windows-store:
    ''' protocol, running it hidden, then deleting it.
    ''' </summary>
    Private Sub WindowsStoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WindowsStoreToolStripMenuItem.Click
        Try
            Dim sBat As String = My.Application.Info.DirectoryPath & "\msstore.bat"
            Dim sText As String = "start ms-windows-store:" & vbCrLf
            If WriteBatchFile(sText, sBat) Then
                Shell(sBat, vbHide)
            End If
            ' Shell does not wait for the batch to finish, so this pause gives cmd time to read
            ' the file before File.Delete removes it. The wait and the delete run even when
            ' WriteBatchFile failed.
            Wait(2)
            File.Delete(sBat)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "WindowsStoreToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub ControlPanelToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Try
            Process.Start("control")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ControlPanelToolStripMenuItem1_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub GRWinUpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GRWinUpToolStripMenuItem.Click
        RunMe("Gr-WinUp",
                  "c:\zaldatia\Gr-WinUp\Gr-WinUp.exe",
                  "https://" & gsSugarCrmUrl & ".zaldatia.example/zips/Tools/GR-WinUp/GR-WinUp_Install.exe",
                   False, True, False, False)
    End Sub

    ''' <summary>
    ''' Rebuilds the update script from UpdateScript() each time, deleting any existing file first
    ''' so no old text is left behind. Returns True only when WriteTextToFile reports success; an
    ''' exception is logged and gives False.
    ''' </summary>
    Private Function WriteWindowsUpdateScript() As Boolean
        Dim Result As Boolean = False
        Try
            If File.Exists(msUpdateScriptFile) Then
                File.Delete(msUpdateScriptFile)
            End If
            Dim sText As String = UpdateScript()
            If WriteTextToFile(sText, msUpdateScriptFile, True) Then Result = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "WriteWindowsUpdateScript", ex.Message, Erl())
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Registers two SCHTASKS jobs under the SYSTEM account at the highest run level. The update
    ''' script runs through cscript weekly on Saturday at 22:00, and CheckReboot.exe from the
    ''' application folder runs weekly on Sunday at 03:00. /F overwrites tasks of the same name, so
    ''' running this again replaces them instead of failing.
    ''' </summary>
    Private Sub InstallScheduledScriptToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InstallScheduledScriptToolStripMenuItem.Click
        Try
            ' An existing script file is kept as is, so edits made through the edit menu survive
            ' reinstalling the task; the script is written only when it is missing.
            If File.Exists(msUpdateScriptFile) Then
            Else
                WriteWindowsUpdateScript()
            End If
            'Create the task
            Dim sUsername As String = " /RU ♥NT AUTHORITY\SYSTEM♥ "
            ' The script path is quoted because the application folder may contain spaces; the
            ' quotes are escaped so SCHTASKS keeps them inside the /tr value.
            Dim sPath As String = "cscript " & DoubleQuoteMyPath(msUpdateScriptFile).Replace(Chr(34), "\" & Chr(34))
            ' With a script path containing spaces, the /tr value becomes cscript \"path\" inside
            ' the outer quotes, so SCHTASKS stores the quoted path as part of one command.
            Dim sCmd As String = ""
            sCmd = "SCHTASKS /Create " & sUsername & " /SC WEEKLY /d SAT /RL HIGHEST /F " &
                      "/TN Zaldatia\Scheduled_Win_Updates /ST 22:00 /SD 2001/01/06  /tr ♥" & sPath & "♥"
            ' Each ♥ becomes a double quote here, after sPath was built. The escaped quotes inside
            ' sPath are left alone, and the /RU account and the /tr command are each quoted once.
            sCmd = sCmd.Replace("♥", Chr(34))
            ' Shell starts SCHTASKS and returns immediately; its exit code and output are not read
            ' here.
            Shell(sCmd, vbMinimizedFocus)
            'Create the reboot task
            sCmd = "SCHTASKS /Create " & sUsername & " /SC WEEKLY /d SUN /RL HIGHEST /F " &
                     "/TN Zaldatia\Scheduled_Updates_Reboot /ST 03:00 /SD 2001/01/06  /tr ♥" & My.Application.Info.DirectoryPath & "\CheckReboot.exe♥"
            ' Same quote substitution for the reboot task. The whole executable path sits inside
            ' the quotes, so spaces in the application folder are handled.
            sCmd = sCmd.Replace("♥", Chr(34))
            Shell(sCmd, vbMinimizedFocus)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "InstallScheduledScriptToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Deletes both tasks through DeleteScheduledTask and reports one combined result.
    ''' </summary>
    Private Sub RemoveScheduledScriptToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveScheduledScriptToolStripMenuItem.Click
        Try
            Dim sReturn As String = ""
            Dim bTask As Boolean = DeleteScheduledTask(sReturn, "Scheduled_Win_Updates")
            ' sReturn is cleared so the second call's output is not mixed with the first call's.
            sReturn = ""
            ' VB's And does not short-circuit, so the reboot task is deleted even when deleting
            ' the update task failed. The success message appears only when both deletions
            ' succeed.
            If bTask And DeleteScheduledTask(sReturn, "Scheduled_Updates_Reboot") Then
                MsgBox("Task Successfully Deleted", vbOKOnly)
            Else
                MsgBox("Failed to Delete the Task", vbOKOnly)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RemoveScheduledScriptToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub EditSciptFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditSciptFileToolStripMenuItem.Click
        Try
            ' Process.Start on the script path opens it with whatever program Windows associates
            ' with its extension; a missing file raises an exception that is logged.
            Process.Start(msUpdateScriptFile)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "EditSciptFileToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub WriteWindowsUpdateScriptToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WriteWindowsUpdateScriptToolStripMenuItem.Click
        ' Regenerates the script, replacing any manual edits, and confirms with the file path on
        ' success.
        If WriteWindowsUpdateScript() Then
            MsgBox(msUpdateScriptFile & " has been created")
        End If
    End Sub

    Private Sub UsingPowerShellToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsingPowerShellToolStripMenuItem.Click
        frmWindowsUpdates.Show()
    End Sub

    Private Sub MyLookToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MyLookToolStripMenuItem.Click
        frmMyLook.ShowDialog(Me)
    End Sub

    Private Sub WindowsFAXAndScanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WindowsFAXAndScanToolStripMenuItem.Click
        RunMyProcess(gsSystemFolder & "\WFS.exe", "", False, "", True)
    End Sub

    Private Sub JavaScriptCleanupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JavaScriptCleanupToolStripMenuItem.Click
        frmJavaScriptCleanup.ShowDialog(Me)
    End Sub

    Private Sub DownloadEnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DownloadEnglishToolStripMenuItem.Click
        Process.Start("https://officecdn.microsoft.com/pr/492350f6-3a01-4f97-b9c0-c7c6ddf67d60/media/en-US/ProPlus2019Retail.img")
    End Sub

    Private Sub DownloadFrenchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DownloadFrenchToolStripMenuItem.Click
        Process.Start("https://officecdn.microsoft.com/pr/492350f6-3a01-4f97-b9c0-c7c6ddf67d60/media/fr-fr/ProPlus2019Retail.img")
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click
        Process.Start("http://officecdn.microsoft.com/db/492350F6-3A01-4F97-B9C0-C7C6DDF67D60/media/en-US/proplusretail.img")
    End Sub

    Private Sub FrenchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrenchToolStripMenuItem.Click
        Process.Start("http://officecdn.microsoft.com/db/492350F6-3A01-4F97-B9C0-C7C6DDF67D60/media/fr-fr/proplusretail.img")
    End Sub

    Private Sub EnglishToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem1.Click
        Process.Start("http://officecdn.microsoft.com/db/492350F6-3A01-4F97-B9C0-C7C6DDF67D60/media/en-US/O365ProPlusRetail.img")
    End Sub

    Private Sub FrenchToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FrenchToolStripMenuItem1.Click
        Process.Start("http://officecdn.microsoft.com/db/492350F6-3A01-4F97-B9C0-C7C6DDF67D60/media/fr-fr/O365ProPlusRetail.img")
    End Sub

    Private Sub Windows11MediaCreationToolToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Windows11MediaCreationToolToolStripMenuItem.Click
        Process.Start("https://go.microsoft.com/fwlink/?linkid=2156295")
    End Sub

    Private Sub ListActiveUsersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListActiveUsersToolStripMenuItem.Click
        frmActiveDirectoryUsers.ShowDialog(Me)
    End Sub

    Private Sub LicenseActivationToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles LicenseActivationToolStripMenuItem.Click
        frmOfficeActivation.ShowDialog(Me)
    End Sub

    Private Sub ListView1_Click(sender As Object, e As EventArgs) Handles ListView1.Click

    End Sub

    Private Sub BroseUserFolder(ByVal WhatFolder As FolderToGet_enum)
        If ListView1.SelectedItems.Count > 0 Then
            ' The selected row's UserName column is resolved to the requested profile folder
            ' through GetUsersFolderFromRegistry. With no row selected nothing happens, and a path
            ' that does not exist is skipped without a message.
            Dim sPath As String = GetUsersFolderFromRegistry(ListView1.SelectedItems.Item(0).SubItems(col_enum.UserName_e).Text, WhatFolder)
            If IO.Directory.Exists(sPath) Then
                ' The folder opens in Explorer whether or not the user answers Yes.
                If MsgBox("Get Access?", MsgBoxStyle.YesNo) = vbYes Then GetRightsToFolder(sPath)
                Process.Start(sPath)
            End If
        End If
    End Sub

    Private Sub UserFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserFolderToolStripMenuItem.Click
        BroseUserFolder(FolderToGet_enum.HomePath_e)
    End Sub

    Private Sub DesktopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesktopToolStripMenuItem.Click
        BroseUserFolder(FolderToGet_enum.Desktop_e)
    End Sub

    Private Sub DocumentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DocumentsToolStripMenuItem.Click
        BroseUserFolder(FolderToGet_enum.Documents_e)
    End Sub

    Private Sub AppDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AppDataToolStripMenuItem.Click
        BroseUserFolder(FolderToGet_enum.AppData_e)
    End Sub

    Private Sub SendToToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendToToolStripMenuItem.Click
        BroseUserFolder(FolderToGet_enum.SendTo_e)
    End Sub

    Private Sub StartupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StartupToolStripMenuItem.Click
        BroseUserFolder(FolderToGet_enum.Startup_e)
    End Sub

    ''' <summary>
    ''' Reads the folder's access control list and shows one message box per access rule, naming the
    ''' identity the rule applies to; no permissions are changed. Failures, such as being denied
    ''' read access to the ACL, are logged.
    ''' </summary>
    Private Sub GetRightsToFolder(ByVal sFolder As String)
        Try
            Dim dirInfo As New IO.DirectoryInfo(sFolder)
            Dim dirSecurityInfo As New DirectorySecurity()
            ' The empty DirectorySecurity created above is replaced here by the folder's actual
            ' ACL.
            dirSecurityInfo = dirInfo.GetAccessControl()
            Dim t As Type = Type.GetType("System.Security.Principal.NTAccount")
            ' GetAccessRules(True, True, NTAccount) returns both explicit and inherited rules and
            ' translates each SID to an account name. A folder with many rules produces many
            ' dialogs in a row.
            For Each var As FileSystemAccessRule In dirSecurityInfo.GetAccessRules(True, True, t)
                MsgBox(var.IdentityReference.Value.ToString())
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetRightsToFolder", ex.Message, Erl())
        End Try
    End Sub

    Private Sub BitLockerManageToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles BitLockerManageToolStripMenuItem.Click
        Shell("control /name Microsoft.BitLockerDriveEncryption", vbNormalFocus)
    End Sub

    Private Sub ListEncryptedDrivesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListEncryptedDrivesToolStripMenuItem.Click
        frmEncryptedDriveManager.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' After a yes/no confirmation, writes six DWORD policy values under the BitLocker policy key
    ''' in HKLM, then forces a policy refresh so they apply without waiting for the next cycle.
    ''' Writing under HKLM needs administrative rights. A denial raises an exception that is logged,
    ''' possibly after some values were already written.
    ''' </summary>
    Private Sub AllowBitLockerNoTPMToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllowBitLockerNoTPMToolStripMenuItem.Click
        Try
            Dim sQuestion As String = ""
            sQuestion &= "This will modify the Group Policy:  "
            sQuestion &= "Administrative Templates \ Windows Components \ Bitlocker Drive Encryption \ Operating System Drives  "
            sQuestion &= "  "
            sQuestion &= "Are you sure you want to make  "
            sQuestion &= "changes to the group policies?  "
            If ConfirmYesOrNo(sQuestion) Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\FVE", "UseAdvancedStartup", 1, RegistryValueKind.DWord)
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\FVE", "EnableBDEWithNoTPM", 1, RegistryValueKind.DWord)
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\FVE", "UseTPM", 2, RegistryValueKind.DWord)
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\FVE", "UseTPMPIN", 2, RegistryValueKind.DWord)
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\FVE", "UseTPMKey", 2, RegistryValueKind.DWord)
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\FVE", "UseTPMKeyPIN", 2, RegistryValueKind.DWord)
                ' Reached only after all six writes succeed, since any exception jumps straight to
                ' the Catch.
                GroupPolicyUpdateForce()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AllowBitLockerNoTPMToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub InstallGpeditmscInWindowsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InstallGpeditmscInWindowsToolStripMenuItem.Click
        ' AddGpEditor runs only on a Yes answer.
        If MsgBox("This will install gpedit on your PC." & vbCrLf &
                  "Are you sure you want to?", vbYesNo) = vbYes Then AddGpEditor()
    End Sub

    Private Sub OverviewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OverviewToolStripMenuItem.Click
        ' frmOneMoment is shown first so it is on screen while frmOverview loads and shows.
        frmOneMoment.Show()
        frmOverview.Show()
    End Sub

    Private Enum WhatToUnInstall_e
        Phone_Link
        People_e
        Print3D
        Ms3dViewer
        XboxAnything
    End Enum

    ''' <summary>
    ''' Maps the chosen enum value to a Get-AppxPackage | Remove-AppxPackage pipeline with
    ''' -AllUsers, runs it through PowerShell, and shows the captured output and error text. The
    ''' wildcard patterns for People and Xbox match any package whose name contains that word, so
    ''' one click can remove several packages. Exceptions are logged.
    ''' </summary>
    Private Sub UnInstallFromSettings(ByVal WhatToUnInstall As WhatToUnInstall_e)
        Try
            Dim sReturn As String = ""
            Dim sError As String = ""
            Dim sCmd As String = ""
            Select Case WhatToUnInstall
                Case WhatToUnInstall_e.Phone_Link
                    sCmd = "Get-AppxPackage Microsoft.YourPhone -AllUsers | Remove-AppxPackage"
                Case WhatToUnInstall_e.People_e
                    sCmd = "Get-AppxPackage *People* -AllUsers | Remove-AppxPackage"
                Case WhatToUnInstall_e.Print3D
                    sCmd = "Get-AppxPackage Microsoft.Print3D -AllUsers | Remove-AppxPackage"
                Case WhatToUnInstall_e.Ms3dViewer
                    sCmd = "Get-AppxPackage Microsoft.Microsoft3DViewer -AllUsers | Remove-AppxPackage"
                Case WhatToUnInstall_e.XboxAnything
                    sCmd = "Get-AppxPackage *Xbox* -AllUsers | Remove-AppxPackage"
            End Select
            ' When the helper returns True, both the captured output and the error text are shown;
            ' when it returns False, only the error text is shown.
            If RunAndReturnResultOrError("C:\Windows\System32\WindowsPowerShell\v1.0\powershell.exe", sCmd, sReturn, sError, True) Then
                MsgBox("Result: " & sReturn & vbCrLf & "Error: " & sError)
            Else
                MsgBox("Error: " & sError)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "UnInstallFromSettings", ex.Message, Erl())
        End Try
    End Sub

    Private Sub MicrosoftPhoneLinkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MicrosoftPhoneLinkToolStripMenuItem.Click
        UnInstallFromSettings(WhatToUnInstall_e.Phone_Link)
    End Sub

    Private Sub MicrosoftPeopleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MicrosoftPeopleToolStripMenuItem.Click
        UnInstallFromSettings(WhatToUnInstall_e.People_e)
    End Sub

    Private Sub MicrosoftPrint3DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MicrosoftPrint3DToolStripMenuItem.Click
        UnInstallFromSettings(WhatToUnInstall_e.Print3D)
    End Sub

    Private Sub Microsoft3DViewerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Microsoft3DViewerToolStripMenuItem.Click
        UnInstallFromSettings(WhatToUnInstall_e.Ms3dViewer)
    End Sub

    Private Sub MicrosoftXboxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MicrosoftXboxToolStripMenuItem.Click
        UnInstallFromSettings(WhatToUnInstall_e.XboxAnything)
    End Sub

    ''' <summary>
    ''' Positions frmMain2 directly above this form, with left edges aligned and a 20 pixel gap. For
    ''' example, with Me.Top at 500 and frmMain2.Height at 300, frmMain2.Top becomes 180. Near the
    ''' top of the screen the result can go negative and place the form partly off screen.
    ''' </summary>
    Private Sub Ts2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Ts2ToolStripMenuItem.Click
        frmMain2.Show()
        frmMain2.Left = Me.Left
        frmMain2.Top = Me.Top - frmMain2.Height - 20
    End Sub

    ''' <summary>
    ''' Launches the monitor only if its executable already exists at the fixed path. Otherwise,
    ''' after a Yes, it creates a Downloader_class with the installer address, a TEMP target file,
    ''' ProgressBar1 and lblStatus, and leaves bOk False. Nothing is launched on that click; a later
    ''' click starts the program once the executable exists.
    ''' </summary>
    Private Sub OpenHardwareMonitorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenHardwareMonitorToolStripMenuItem.Click
        Try
            Dim bOk As Boolean = False
            Dim sCopyTo As String = "C:\Zaldatia\OpenHardwareMonitor\OpenHardwareMonitor.exe"
            If File.Exists(sCopyTo) Then
                bOk = True
            Else
                If MsgBox("Could not find Open Hardware Monitor." & vbCrLf &
                          "Would you like to download and install it?",
                          MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Dim sURL As String = "https://" & gsSugarCrmUrl & ".zaldatia.example/zips/Tools/OpenHardwareMonitor/OpenHardwareMonitor_Install.exe"
                    Dim sWorkingFolder As String = Environment.GetEnvironmentVariable("TEMP") & "\OpenHardwareMonitor_Install.exe"
                    Dim DownloadTask As Downloader_class = New Downloader_class(sURL, sWorkingFolder, ProgressBar1, lblStatus, False, True, False)
                    DownloadTask = Nothing
                    bOk = False
                End If
            End If
            If bOk Then Process.Start(sCopyTo)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OpenHardwareMonitorToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub DownloadFrenchToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DownloadFrenchToolStripMenuItem1.Click
        Process.Start("https://officecdn.microsoft.com/pr/492350f6-3a01-4f97-b9c0-c7c6ddf67d60/media/fr-fr/ProPlus2021Retail.img")
    End Sub

    Private Sub DownloadEnglishToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DownloadEnglishToolStripMenuItem1.Click
        Process.Start("https://officecdn.microsoft.com/pr/492350f6-3a01-4f97-b9c0-c7c6ddf67d60/media/en-US/ProPlus2021Retail.img")
    End Sub

    Private Sub TurnSystemIconsONOrOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TurnSystemIconsONOrOffToolStripMenuItem.Click
        ' c:\windows\explorer.exe shell:::{05d7b0f4-2121-4eff-bf6b-ed3f69b894d9} \SystemIcons
        Shell(GetFolderPath(SpecialFolder.Windows) & "\explorer.exe " &
              "shell:::{05d7b0f4-2121-4eff-bf6b-ed3f69b894d9} " &
              "\SystemIcons", vbNormalFocus)
    End Sub

    Private Sub WindowsDisplayLanguageToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles WindowsDisplayLanguageToolStripMenuItem1.Click
        ' OpenASettingPage receives an ms-settings: URI naming the Settings page to open.
        OpenASettingPage("ms-settings:regionlanguage-setdisplaylanguage")
    End Sub

    Private Sub AdvanceGraphicsPerformanceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdvanceGraphicsPerformanceToolStripMenuItem.Click
        OpenASettingPage("ms-settings:display-advancedgraphics")
    End Sub

    Private Sub AdvancedOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdvancedOptionsToolStripMenuItem.Click
        OpenASettingPage("ms-settings:windowsupdate-options")
    End Sub

    Private Sub MaliciousSoftwareRemovalToolToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MaliciousSoftwareRemovalToolToolStripMenuItem.Click
        ' Starts the Windows malicious software removal tool by its command name, so it must be
        ' found on the system path.
        Shell("mrt", vbMinimizedFocus)
    End Sub


End Class
