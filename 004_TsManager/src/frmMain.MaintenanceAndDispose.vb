' Menu handlers on the main form for system maintenance. Each one writes a registry value, starts
' a Windows management tool from gsSystemFolder, opens a web address, or passes a tool's install
' path and download address to RunMe. Download addresses are built at click time from
' gsSugarCrmUrl, so after GoToSugarCRM2ToolStripMenuItem_Click changes that value, every later
' download that uses it points at the new host. Each handler catches its own errors: most pass
' them to WriteToErrorLog with msModuleName and Erl, and the backup launchers show them in a
' message box instead, so errors do not reach the caller. Dispose releases the designer components
' container before the base form is disposed.
Imports System.IO
Imports Microsoft.Win32
Imports TsManager.modProgram
Imports TsManager.modErrorHandling
Imports TsManager.modTsManager
Imports TsManager.modWindows
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes 0 under a machine-wide policy key, which needs write access to HKEY_LOCAL_MACHINE.
    ''' Without that access SetValue throws, the error is only logged, and no reboot is offered.
    ''' </summary>
    Private Sub EnablePrefetchingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EnablePrefetchingToolStripMenuItem.Click
        Try
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Google\Chrome", "NetworkPredictionOptions", 0)
            If MsgBox("You must reboot for the changes to take effect.Do you want to reboot now?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' shutdown /r /f /t 10 restarts after a ten-second delay and forces open
                ' applications to close, so unsaved work in other programs can be lost.
                Shell("shutdown /r /f /t 10")
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DisablePrefetchToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Writes DWORD 1 for the current user only. A Yes answer reuses the forced-restart handler by
    ''' calling it with Nothing for both sender and event args.
    ''' </summary>
    Private Sub EnableToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EnableToolStripMenuItem.Click
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "ShowSecondsInSystemClock", 1, RegistryValueKind.DWord)
            If MsgBox("Need to reboot for changes to take effect." & vbCrLf &
                      "Do you want to reboot now?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                RestartWindowsForceToolStripMenuItem_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "EnableToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Second menu entry that shares the same behaviour by calling the enable handler with Nothing
    ''' arguments.
    ''' </summary>
    Private Sub EnableToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EnableToolStripMenuItem1.Click
        EnableToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Delegates to DisableToolStripMenuItem_Click with Nothing arguments, mirroring the enable
    ''' entry above.
    ''' </summary>
    Private Sub DisableToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DisableToolStripMenuItem1.Click
        DisableToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub ChromeEnterpriseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChromeEnterpriseToolStripMenuItem.Click
        Process.Start("https://chromeenterprise.google/browser/download/#windows-tab")
    End Sub

    ''' <summary>
    ''' AppPathFromRegistry looks up the executable's location. If that file exists, the browser
    ''' starts with a start-page argument. Otherwise the user may open the download page. A download
    ''' never launches the browser in the same click, so the user clicks again after installing.
    ''' </summary>
    Private Sub BraveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BraveToolStripMenuItem.Click
        Try
            Dim bFileOK As Boolean = False
            Dim sFile As String = AppPathFromRegistry("brave.exe", "")
            If File.Exists(sFile) Then
                bFileOK = True
            Else
                If MsgBox("Could not find Brave." & vbCrLf &
                          "Would you like to download and install it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Process.Start("https://laptop-updates.brave.com/download/BRV002?bitness=64")
                    bFileOK = False
                End If
            End If
            If bFileOK Then
                Process.Start(sFile, "http://www.google.ca")
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OperaToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Each RunMe call passes a display name, the expected local path and an installer address
    ''' built from gsSugarCrmUrl. The four trailing flags are passed unchanged, and their effect is
    ''' decided inside RunMe.
    ''' </summary>
    Private Sub GRResetEvalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GRResetEvalToolStripMenuItem.Click
        Try
            Dim AppPath As String = "C:\Zaldatia\GR-ResetEval\GR-ResetEval.exe"
            RunMe("GR-ResetEval", AppPath, "https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/GR-ResetEval/GR-ResetEval_Install.exe", False, True, False, False)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GRESXiToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' The path comes from AppPathFromRegistry rather than a fixed folder, so an install in any
    ''' location is found. Whatever the lookup returns goes to RunMe unchecked.
    ''' </summary>
    Private Sub ToolStripMenuItem71_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem71.Click
        Try
            Dim AppPath As String = AppPathFromRegistry("FoxitReader.exe", "")
            RunMe("Foxit Reader", AppPath, "https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/FoxIt%20Reader/FoxitPDFReader2023.exe", False, True, False, False)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FoxitReaderToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the language-pack address without a Try block, so a failure to start the default
    ''' handler propagates out of the click event.
    ''' </summary>
    Private Sub DownloadLangugaesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DownloadLangugaesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/FoxIt%20Reader/Foxit_2023_Languages.exe")
    End Sub

    ''' <summary>
    ''' This handler and the three after it report failures with a plain message box rather than the
    ''' error log. All of them start executables from gsSystemFolder.
    ''' </summary>
    Private Sub BackupServerBackupToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles BackupServerBackupToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start(gsSystemFolder & "\mmc.exe", "wbadmin.msc")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' sdclt.exe with /configure opens the backup setup wizard directly. The next handler passes an
    ''' empty argument string to open the main Backup and Restore window instead.
    ''' </summary>
    Private Sub SetupBackupToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SetupBackupToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start(gsSystemFolder & "\sdclt.exe", "/configure")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BackupAndRestoreToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackupAndRestoreToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start(gsSystemFolder & "\sdclt.exe", "")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CreateASystemRepairDiscToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CreateASystemRepairDiscToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start(gsSystemFolder & "\recdisc.exe", "")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other RunMe calls, the first flag here is True, and the download address is a
    ''' fixed public one that is not built from gsSugarCrmUrl.
    ''' </summary>
    Private Sub ToolStripMenuItem73_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem73.Click
        Try
            Dim AppPath As String = "C:\Zaldatia\Snapshot\Snapshot.exe"
            RunMe("Snapshot", AppPath, "https://www.drivesnapshot.de/download/snapshot.exe", True, True, False, False)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SnapshotLoaderToolStripMenuItem_Click_1", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' RecoveryDrive.exe is started without arguments, so it opens its own wizard. Unlike the
    ''' backup launchers above, failures here go to the error log.
    ''' </summary>
    Private Sub ToolStripMenuItem72_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem72.Click
        Try
            System.Diagnostics.Process.Start(gsSystemFolder & "\RecoveryDrive.exe")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ToolStripMenuItem72_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' ShowDialog(Me) makes the maintenance window modal and owned by this form, so the main form
    ''' waits until it closes.
    ''' </summary>
    Private Sub ServerMaintenanceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ServerMaintenanceToolStripMenuItem.Click
        frmServerMaintenance.ShowDialog(Me)
    End Sub

    Private Sub ViewHistoryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewHistoryToolStripMenuItem.Click
        Try
            ' Handing the windowsdefender: URI to explorer lets the shell open the registered
            ' Windows Security page. The next handler uses the same pattern for the Home page.
            Shell("explorer windowsdefender://History", AppWinStyle.NormalFocus)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ViewHistoryToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub MainFormsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MainFormsToolStripMenuItem.Click
        Try
            Shell("explorer windowsdefender://Home", AppWinStyle.NormalFocus)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ViewHistoryToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Changes the host prefix for every later download built from gsSugarCrmUrl for the rest of
    ''' the session. lblBackDoor is shown as the cue that the alternate host is in use, and nothing
    ''' here switches it back.
    ''' </summary>
    Private Sub GoToSugarCRM2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GoToSugarCRM2ToolStripMenuItem.Click
        gsSugarCrmUrl = "sugarcrm2"
        lblBackDoor.Visible = True
    End Sub

    ''' <summary>
    ''' Each tick swaps the label between two colours so it blinks, but only while it is visible.
    ''' The blink rate follows the timer's Interval.
    ''' </summary>
    Private Sub TimerBackDoor_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerBackDoor.Tick
        If lblBackDoor.Visible = True Then
            If lblBackDoor.BackColor = Color.LightYellow Then
                lblBackDoor.BackColor = Color.LightCyan
            Else
                lblBackDoor.BackColor = Color.LightYellow
            End If
        End If
    End Sub

    Private Sub SmartwizardDiscoveryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SmartwizardDiscoveryToolStripMenuItem.Click
        Try
            Dim AppPath As String = "C:\Program Files (x86)\Smartwizard Discovery\Smartwizard Discovery.exe"
            RunMe("Smartwizard Discovery", AppPath, "https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/Netgear%20SmartWizard%20Discovery/Smartwizard_Discovery_20505.exe", False, True, False, False)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SmartwizardDiscoveryToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub GRNetToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GRNetToolStripMenuItem.Click
        Try
            Dim AppPath As String = "C:\Zaldatia\GR-Net\GR-Net.exe"
            RunMe("GR-Net", AppPath, "https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/GR-Net/Gr-Net_Install.exe", False, True, False, False)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GRNetToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub GRESXiToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GRESXiToolStripMenuItem.Click
        Try
            Dim AppPath As String = "C:\Zaldatia\GR-ESXi\GR-ESXi.exe"
            RunMe("GR-ESXi", AppPath, "https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/GR-ESXi/GR-ESXi_Install.exe", False, True, False, False)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GRESXiToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub GRProcControlToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GRProcControlToolStripMenuItem.Click
        Try
            Dim AppPath As String = "C:\Zaldatia\GR-ProcControl\GR-ProcControl.exe"
            RunMe("GR-ProcControl", AppPath, "https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/GR-ProcControl/GR-ProcControl_Install.exe", False, True, False, False)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GRProcControlToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub TicSupportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TicSupportToolStripMenuItem.Click
        Try
            Dim AppPath As String = "C:\Zaldatia\Tic_Support\Tic_Support.exe"
            RunMe("Tic_Support", AppPath, "https://" + gsSugarCrmUrl + ".zaldatia.com/zips/Tools/Tic_Support/Tic_Support_Install.exe", False, True, False, False)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TicSupportToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing runs unless the user confirms. cmd /k keeps the console open after DISM finishes so
    ''' its output stays readable. The process is not awaited, so the handler returns immediately.
    ''' /ResetBase removes superseded component versions, after which installed updates can no
    ''' longer be uninstalled.
    ''' </summary>
    Private Sub DISM_ResetBase_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DISM_ResetBase.Click
        Try
            If ConfirmYesOrNo("This will take some time. Are you sure?") = True Then
                Dim StartInfo As New ProcessStartInfo()
                ' The trailing space in the argument string is passed through to cmd unchanged.
                StartInfo.Arguments = "/k Dism.exe /online /Cleanup-Image /StartComponentCleanup /ResetBase "
                StartInfo.FileName = gsSystemFolder & "\cmd.exe"
                StartInfo.WindowStyle = ProcessWindowStyle.Normal
                StartInfo.CreateNoWindow = False
                Process.Start(StartInfo)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DISM_ResetBase_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub DSIMRestoreHealthToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DSIMRestoreHealthToolStripMenuItem.Click
        ' Show is modeless, unlike the server maintenance dialog, so the main form stays usable
        ' while this window is open. The next handler opens its form the same way.
        frmDSIM.Show()
    End Sub

    Private Sub HacksToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HacksToolStripMenuItem.Click
        frmHacks.Show()
    End Sub

    Private Sub Windows11RDPDisconnectAfter1MinuteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Windows11RDPDisconnectAfter1MinuteToolStripMenuItem.Click
        Try
            ' Writes DWORD 1 to the machine-wide Remote Desktop client policy, which stops the
            ' client from using UDP transport. Like the other HKEY_LOCAL_MACHINE writes, it needs
            ' elevated rights.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows NT\Terminal Services\Client", "fClientDisableUDP", 1, RegistryValueKind.DWord)
            MsgBox("Registry Key: fClientDisableUDP now set to 1.")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Windows11RDPDisconnectAfter1MinuteToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' The .reg text is generated in memory and written to the temp folder. The file is opened
    ''' through its association only if WriteTextToFile reports success. For .reg files the
    ''' association normally passes it to the registry editor, which asks for its own confirmation
    ''' before importing.
    ''' </summary>
    Private Sub EnableWindowsPhotoViewerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EnableWindowsPhotoViewerToolStripMenuItem.Click
        Try
            If ConfirmYesOrNo("Click YES to continue") = True Then
                Dim smData As String = MakePhotoViewerRegFile.WindowsPhotoViewerRegFile()
                Dim smFile As String = gsTempFolder & "\MakeWinPhotoViewer.reg"
                If WriteTextToFile(smData, smFile, True) Then
                    Process.Start(smFile)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "EnableWindowsPhotoViewerToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
