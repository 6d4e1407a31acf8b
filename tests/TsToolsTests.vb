Imports System.Text.RegularExpressions
Imports Microsoft.Win32

' TsManager's launchers, repair, information and third-party tools, activation and the program's
' own items, each run from the real frmMain.
<Collection("TsManager")>
Public Class TsToolsTests
    Private ReadOnly M As TsManager.frmMain = MainForm()

#Region "Helpers"
    ''' <summary>What TsManager's error log gained while the action ran.</summary>
    Private Function NewErrors(action As Action) As String
        Dim iBefore As Integer = ErrorLogText().Length
        action()
        Return ErrorLogText().Substring(iBefore)
    End Function

    ''' <summary>Runs the action, answering each message box with sButton; returns the error log's gain.</summary>
    Private Function NewErrorsAnswering(sButton As String, action As Action) As String
        Return NewErrors(Sub() Answering(sButton, action))
    End Function

    ''' <summary>For a handler with no Catch that hands a URL to Process.Start: Mono can't open it, so the
    ''' click fails with the Win32Exception of that Process.Start, called by the handler itself.</summary>
    Private Sub FailsOnlyAtProcessStart(item As ToolStripMenuItem)
        Dim ex As ComponentModel.Win32Exception = Assert.Throws(Of ComponentModel.Win32Exception)(Sub() item.PerformClick())
        Assert.Matches("Process\.Start \(System\.String fileName\)[^\n]*\n\s*at TsManager\.frmMain\." & item.Name & "_Click", ex.StackTrace)
    End Sub

    Private Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault
    End Function

    ''' <summary>Runs the action that opens a T with ShowDialog, checks the dialog and closes it;
    ''' message boxes met on the way are answered OK. Returns their texts.</summary>
    Private Function InDialog(Of T As Form)(action As Action, check As Action(Of T)) As List(Of String)
        Dim oError As Exception = Nothing
        Dim bSeen As Boolean = False
        Dim lsBoxes As New List(Of String)
        OnModal(action, Sub(frm)
                            If TypeOf frm Is T Then
                                If bSeen Then Return
                                bSeen = True
                                Try
                                    check(DirectCast(frm, T))
                                Catch ex As Exception
                                    oError = ex
                                End Try
                                frm.Close()
                            Else
                                Dim btn As Button = AllControls(frm).OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = "OK")
                                If btn Is Nothing Then Return
                                lsBoxes.Add(String.Join(" ", AllControls(frm).Select(Function(c) c.Text)))
                                btn.PerformClick()
                            End If
                        End Sub)
        If oError IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(oError).Throw()
        Assert.True(bSeen, GetType(T).Name & " was not shown")
        Return lsBoxes
    End Function

    ''' <summary>Points App Paths\sExe at a command stand-in for the action, then removes the key.</summary>
    Private Sub WithAppPath(sExe As String, sStandIn As String, action As Action, Optional bQuoted As Boolean = False)
        Dim sKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\" & sExe
        Dim sQuote As String = If(bQuoted, Chr(34), "")
        Using oKey As RegistryKey = Registry.LocalMachine.CreateSubKey(sKey)
            oKey.SetValue("", sQuote & Path.Combine(StandInFolder(), sStandIn) & sQuote)
        End Using
        Try
            action()
        Finally
            Registry.LocalMachine.DeleteSubKeyTree(sKey, False)
        End Try
    End Sub

    Private Function StandInFolder() As String
        Return Environment.GetEnvironmentVariable("PATH").Split(":"c)(0)
    End Function

    ''' <summary>This machine's processors in /proc/cpuinfo, which test.sh lays in the registry as Windows keeps them.</summary>
    Private Function CpuInfo(sField As String) As String()
        Return File.ReadAllLines("/proc/cpuinfo").Where(Function(l) l.Split(":"c)(0).Trim = sField).Select(Function(l) l.Substring(l.IndexOf(":"c) + 1).Trim).ToArray
    End Function
#End Region

#Region "Launchers"
    <Fact>
    Public Sub MmcSnapIn_SystemFolderAndBareMmcReachTheStandIn()
        ' mmc by its gsSystemFolder path (most items), from the stand-in Windows folder.
        ClearLog()
        M.DeviceManagerToolStripMenuItem.PerformClick()
        Assert.True(WaitForLog("mmc.exe devmgmt.msc", 5))
        ' gpmc goes through Shell by bare name.
        M.GroupPolicyManagementToolStripMenuItem.PerformClick()
        Assert.True(WaitForLog("mmc.exe gpmc.msc", 5))
    End Sub

    <Fact>
    Public Sub ControlPanelApplets()
        ClearLog()
        M.ComputerPropertiesToolStripMenuItem.PerformClick()
        M.DesktopIconsToolStripMenuItem.PerformClick()
        Assert.True(WaitForLog("control system", 5))
        Assert.True(WaitForLog("rundll32.exe shell32.dll,Control_RunDLL desk.cpl,,0", 5))
        M.ProgramsAndFeaturesToolStripMenuItem.PerformClick()
        Assert.True(WaitForLog("control.exe appwiz.cpl", 5))
        ' Devices and Printers: the shell folder fails and is logged, "control printers" still runs.
        Dim sErr As String = NewErrors(Sub() M.DevicesAndPrintersToolStripMenuItem.PerformClick())
        Assert.Contains("DevicesAndPrintersToolStripMenuItem_Click_1", sErr)
        Assert.True(WaitForLog("control printers", 5))
    End Sub

    <Fact>
    Public Sub SettingsPages()
        Dim sErr As String = NewErrors(Sub() M.DisplayScreensToolStripMenuItem.PerformClick())
        Assert.Contains("Routine: OpenASettingPage", sErr)
        Assert.Contains("ms-settings:display", sErr)
        ClearLog()
        M.ViewHistoryToolStripMenuItem.PerformClick()
        Assert.True(WaitForLog("explorer windowsdefender://History", 5))
    End Sub

    <Fact>
    Public Sub BuiltInPrograms()
        ClearLog()
        M.OpenWindowsExplorerToolStripMenuItem.PerformClick()
        M.StepsRecorderToolStripMenuItem.PerformClick()
        M.FileSignatureVerificationToolStripMenuItem.PerformClick()
        Assert.True(WaitForLog("explorer /root,", 5))
        Assert.True(WaitForLog("psr.exe", 5))
        Assert.True(WaitForLog("sigverif.exe", 5))
    End Sub
#End Region

#Region "Maintenance and repair"
    <Fact>
    Public Sub SfcAndDismResetBase_RunOnlyAfterYes()
        ClearLog()
        M.SystemFileChecksfcToolStripMenuItem.PerformClick()
        Assert.True(WaitForLog("cmd.exe /k sfc /scannow", 5))
        ClearLog()
        Answering("No", Sub() M.DISM_ResetBase.PerformClick())
        PumpUntil(Function() False, 0.5)
        Assert.Empty(LogLines())
        Answering("Yes", Sub() M.DISM_ResetBase.PerformClick())
        Assert.True(WaitForLog("cmd.exe /k Dism.exe /online /Cleanup-Image /StartComponentCleanup /ResetBase", 5))
    End Sub

    <Fact>
    Public Sub ServerMaintenance_ScanShowsTheResultFile()
        Dim sResult As String = TsManager.gsAppPath & "\SfcResult.txt"
        File.WriteAllText(sResult, "Windows Resource Protection did not find any integrity violations.")
        Try
            Dim sText As String = ""
            ClearLog()
            InDialog(Of TsManager.frmServerMaintenance)(
                Sub() M.ServerMaintenanceToolStripMenuItem.PerformClick(),
                Sub(frm)
                    frm.cmdSfcScanNow.PerformClick()
                    sText = frm.txtSfcResult.Text
                End Sub)
            Assert.Contains("cmd.exe /c sfc /scannow > " & sResult, LogLines())
            Assert.StartsWith("Windows Resource Protection did not find", sText)
            Assert.Contains("Scan Finished @", sText)
        Finally
            File.Delete(sResult)
        End Try
    End Sub

    <Fact>
    Public Sub DeleteIconCache_DeletesTheFileAndRestarts()
        Dim sFile As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\IconCache.db"
        File.WriteAllText(sFile, "cache")
        Try
            ClearLog()
            Answering("Yes", Sub() M.DToolStripMenuItem1.PerformClick())
            Assert.False(File.Exists(sFile))
            Assert.True(WaitForLog("shutdown /r /f /t 15", 5))
            ' No file: the user is told, nothing restarts.
            ClearLog()
            Assert.Single(Answering("OK", Sub() Answering("Yes", Sub() M.DToolStripMenuItem1.PerformClick())))
            PumpUntil(Function() False, 0.5)
            Assert.Empty(LogLines())
        Finally
            File.Delete(sFile)
        End Try
    End Sub

    <Fact>
    Public Sub FixWindowsIcons_ClearsTheIconCache()
        ClearLog()
        M.FixWindowsIconxToolStripMenuItem.PerformClick()
        Assert.Contains("ie4uinit.exe -ClearIconCache", LogLines())
    End Sub

    <Fact>
    Public Sub FlushDnsAndMtuForm()
        ClearLog()
        Assert.Single(Answering("OK", Sub() M.FlushDNSToolStripMenuItem.PerformClick()))
        Assert.Contains("ipconfig /flushdns", LogLines())
        M.MTUFixToolStripMenuItem.PerformClick()
        Dim frm As TsManager.frmMTU = Opened(Of TsManager.frmMTU)()
        Try
            Assert.NotNull(frm)
            ' A card without IPv4 has no IPv4 MTU and is left out.
            Assert.Equal(Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces.Where(Function(n) n.Supports(Net.NetworkInformation.NetworkInterfaceComponent.IPv4)).Select(Function(n) n.Name).OrderBy(Function(s) s),
                         frm.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).OrderBy(Function(s) s))
            ' No name resolves here, so each ping fails with an error: each says so, and no MTU is offered.
            frm.txtInitial.Text = "1472"
            frm.txtTo.Text = "1462"
            frm.cmdScan.PerformClick()
            Assert.Equal(14, frm.txtStatus.Lines.Count(Function(s) s.StartsWith("14")))
            Assert.Equal("", frm.txtOptomized.Text)
        Finally
            frm?.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Printers_ListFromWmiAndPrinterPortsOffersDownload()
        Dim iPrinters As Integer = New System.Management.ManagementObjectSearcher("Select * from Win32_Printer").Get.Count
        Using frm As New TsManager.frmPrinterPorts
            frm.Show()
            Assert.Equal(iPrinters, frm.ListView1.Items.Count)
            frm.Close()
        End Using
        Assert.Equal("", NewErrors(Sub() Assert.Single(Answering("No", Sub() M.PrinterPortsToolStripMenuItem.PerformClick()))))
    End Sub

    <Fact>
    Public Sub OutlookTempFolders_ListsEachUsersFolderAndSize()
        Const sSid As String = "S-1-5-21-1111111111-2222222222-3333333333-1001"
        Dim sProfiles As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\ProfileList\" & sSid
        Dim sOffice As String = sSid & "\SOFTWARE\Microsoft\Office\16.0\Outlook\Security"
        Dim sFolder As String = Path.Combine(Path.GetTempPath, "tsc-olk-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(sFolder)
        File.WriteAllBytes(Path.Combine(sFolder, "a.tmp"), New Byte(2599999) {})
        Registry.LocalMachine.CreateSubKey(sProfiles).SetValue("ProfileImagePath", "C:\Users\olkuser")
        Registry.Users.CreateSubKey(sOffice).SetValue("OutlookSecureTempFolder", sFolder)
        Dim frm As TsManager.frmOutlookTempFolders = Nothing
        Try
            M.ToolStripMenuItem51.PerformClick()
            frm = Opened(Of TsManager.frmOutlookTempFolders)()
            Dim oRow As ListViewItem = frm.ListView1.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = "olkuser")
            Assert.Equal(sFolder, oRow.SubItems(2).Text)
            Assert.Equal(FormatNumber(2.6, 1), oRow.SubItems(3).Text)
            Assert.True(CDbl(frm.lblTotalSpace.Text) >= 2.6)
        Finally
            frm?.Close()
            Registry.LocalMachine.DeleteSubKeyTree(sProfiles, False)
            Registry.Users.DeleteSubKeyTree(sSid, False)
            Directory.Delete(sFolder, True)
        End Try
    End Sub

    <Fact>
    Public Sub CleanupTools_DeclinedOrFailedDownloadRunsNothing()
        ' CCleaner not installed, declined: nothing is fetched or run.
        Assert.Equal("", NewErrorsAnswering("No", Sub() M.CCleanerToolStripMenuItem.PerformClick()))
        ' ICSweep accepted: the download fails and the handler logs it; the sweep is not started.
        Dim sErr As String = NewErrorsAnswering("Yes", Sub() M.DeleteTempIntrnFilesToolStripMenuItem.PerformClick())
        Assert.Contains("Routine: DeleteTempIntrnFilesToolStripMenuItem_Click", sErr)
        Assert.Contains("Delete_Temporary_Internet_Files_Install.exe", sErr)
        Assert.DoesNotContain("ICSweep.exe /ALL", sErr)
        Assert.StartsWith("Download failed", M.lblStatus.Text)
    End Sub
#End Region

#Region "Information"
    <Fact>
    Public Sub PcInfo_FillsFromThisMachine()
        Dim iCores As Integer = CpuInfo("processor").Length
        Dim sErr As String = NewErrors(Sub() InDialog(Of TsManager.frmPcInfo)(
            Sub() M.PCInfoToolStripMenuItem.PerformClick(),
            Sub(frm)
                Assert.Equal(TsManager.My.User.Name, frm.txtUserName.Text)
                Assert.Equal(Environment.MachineName, frm.txtComputerName.Text)
                Assert.Equal(If(CpuInfo("model name").FirstOrDefault, frm.txtCpuName.Text), frm.txtCpuName.Text)
                Assert.NotEqual("", frm.txtCpuName.Text)
                Assert.EndsWith(" GHz, on " & iCores & " cores.", frm.txtCpuSpeed.Text)
                Assert.Equal(TsManager.GetIPv4Addresses(), frm.txtInternalIP.Text)
                Assert.StartsWith("Last Read:", frm.lblStatus.Text)
            End Sub))
        ' Only the product key query fails: WMIC under the system folder, which Mono leaves empty.
        Assert.Contains("\wbem\WMIC.exe", sErr)
        Assert.DoesNotContain("lblRefresh_Click", sErr)
    End Sub

    <Fact>
    Public Sub OverviewAndSimpleStats_FillAfterOneMoment()
        M.OverviewToolStripMenuItem.PerformClick()
        Dim frm As TsManager.frmOverview = Opened(Of TsManager.frmOverview)()
        Try
            Assert.Null(Opened(Of TsManager.frmOneMoment)())
            Assert.NotEqual("", frm.lblCPUName.Text)
            Assert.NotEqual(0, frm.lstLocalDrives.Items.Count)
            ' Processes come from the WMI stand-in with their command line from Win32_Process.
            Dim oMe As ListViewItem = frm.lstProcesses.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = CStr(Process.GetCurrentProcess.Id))
            Assert.Contains("xunit.console", oMe.SubItems(4).Text)
        Finally
            frm?.Close()
        End Try
        M.StatsToolStripMenuItem.PerformClick()
        Dim frmStats As TsManager.frmStats = Opened(Of TsManager.frmStats)()
        Try
            Assert.Null(Opened(Of TsManager.frmOneMoment)())
            Dim iFixed As Integer = IO.DriveInfo.GetDrives.Count(Function(d) d.DriveType = IO.DriveType.Fixed AndAlso d.IsReady)
            Assert.Equal(iFixed, frmStats.StatusStrip.Items.OfType(Of ToolStripProgressBar).Count(Function(p) p.Name.StartsWith("ProgressBar-")))
        Finally
            frmStats?.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NetworkInfo_ListsTheCardsAndAsksPowerShell()
        ClearLog()
        M.NetworkCardInformationToolStripMenuItem.PerformClick()
        Dim frm As TsManager.frmNetworkInfo = Opened(Of TsManager.frmNetworkInfo)()
        Try
            Assert.Equal(Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces.Length, frm.ListView1.Items.Count)
            Assert.Contains(LogLines(), Function(s) s.StartsWith("powershell Get-NetConnectionProfile"))
        Finally
            frm?.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ActiveDirectoryUsers_ParsedIntoTheList()
        ' A powershell.exe ahead of the stand-ins answers as Get-ADUser does.
        Dim sDir As String = Path.Combine(Path.GetTempPath, "tsc-ad-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(sDir)
        File.WriteAllText(Path.Combine(sDir, "powershell.exe"),
            "#!/bin/bash" & vbLf & "printf '%s\n' ""powershell.exe $*"" >> ""$WINDOWS_COMMANDS_LOG""" & vbLf &
            "printf '\r\nname           SamAccountName\r\n----           --------------\r\nAlice Smith    asmith\r\nCarol Ann Long clong\r\nBob Jones      bjones\r\n\r\n'" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(sDir, "powershell.exe") & """").WaitForExit()
        Dim sPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", sDir & ":" & sPath)
        Try
            ClearLog()
            InDialog(Of TsManager.frmActiveDirectoryUsers)(
                Sub() M.ListActiveUsersToolStripMenuItem.PerformClick(),
                Sub(frm)
                    Dim lsRows = frm.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "|" & i.SubItems(1).Text.Trim).ToList
                    ' A full name that fills its column is followed by a single space.
                    Assert.Equal({"Alice Smith|asmith", "Bob Jones|bjones", "Carol Ann Long|clong"}, lsRows)
                    Assert.Equal("3", frm.lblListCount.Text)
                End Sub)
            Assert.Contains("powershell.exe Get-ADUser -Filter * -Properties * | Select-Object name, SamAccountName", LogLines())
        Finally
            Environment.SetEnvironmentVariable("PATH", sPath)
            Directory.Delete(sDir, True)
        End Try
        ' The stand-in powershell.exe prints no user: Copy of the empty list copies nothing and fails in nothing.
        Assert.Empty(InDialog(Of TsManager.frmActiveDirectoryUsers)(Sub() M.ListActiveUsersToolStripMenuItem.PerformClick(),
                                                                   Sub(frm) frm.CopyToolStripButton.PerformClick()))
    End Sub

    <Fact>
    Public Sub CommandList_SearchSelectsEachMatchInTurn()
        InDialog(Of TsManager.frmCommandList)(
            Sub() M.CommandListToolStripMenuItem.PerformClick(),
            Sub(frm)
                Dim sText As String = frm.txtCommands.Text.ToUpper
                frm.txtSearch.Text = "shutdown "
                frm.cmdSearch.PerformClick()
                Assert.Equal(sText.IndexOf("SHUTDOWN"), frm.txtCommands.SelectionStart)
                Assert.Equal("shutdown".Length, frm.txtCommands.SelectionLength)
                frm.cmdSearch.PerformClick()
                Assert.Equal(sText.IndexOf("SHUTDOWN", sText.IndexOf("SHUTDOWN") + 1), frm.txtCommands.SelectionStart)
            End Sub)
    End Sub

    <Fact>
    Public Sub EncryptedDriveManager_ListsManageBdeStatusOfEachFixedDrive()
        ' A scratch system folder whose Manage-bde prints Windows' status of the drive it is given.
        Dim sOldSystem As String = TsManager.gsSystemFolder
        Dim sSystem As String = "/tmp/tsd-bde"
        WriteScript(sSystem & "/Manage-bde", "printf 'BitLocker Drive Encryption: Configuration Tool version 10.0.19041\r\n\r\nVolume %s [OS]\r\n[OS Volume]\r\n\r\n" &
                    "    Size:                 475.83 GB\r\n    BitLocker Version:    2.0\r\n    Conversion Status:    Fully Encrypted\r\n" &
                    "    Percentage Encrypted: 100.0%%\r\n    Encryption Method:    XTS-AES 128\r\n    Protection Status:    Protection On\r\n" &
                    "    Lock Status:          Unlocked\r\n' $2")
        Dim iFixed As Integer = IO.DriveInfo.GetDrives.Count(Function(d) d.DriveType = IO.DriveType.Fixed)
        Try
            TsManager.gsSystemFolder = sSystem
            InDialog(Of TsManager.frmEncryptedDriveManager)(
                Sub() M.ListEncryptedDrivesToolStripMenuItem.PerformClick(),
                Sub(frm)
                    Assert.Equal(iFixed, frm.ListView1.Items.Count)
                    Assert.Equal({"OS", "475.83 GB", "Unlocked", "Protection On", "2.0", "100.0%"},
                                 frm.ListView1.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) s.Text).ToArray)
                End Sub)
        Finally
            TsManager.gsSystemFolder = sOldSystem
            Directory.Delete(sSystem, True)
        End Try
    End Sub

#End Region

#Region "Third-party tools"
    <Fact>
    Public Sub RemoteSupport_AnyDeskDownloadAndRemoteDesktop()
        Dim sErr As String = NewErrorsAnswering("Yes", Sub() M.AnyDeskToolStripMenuItem.PerformClick())
        Assert.Contains("https://sugarcrm.zaldatia.com/zips/Tools/AnyDesk/AnyDesk_Install.exe", sErr)
        ClearLog()
        M.RemoteDesktopConnectionToolStripMenuItem.PerformClick()
        Assert.True(WaitForLog("mstsc", 5))
    End Sub

    ' Each installer that the program fetches from its server and runs comes over https.
    <Fact>
    Public Sub Downloads_FetchEachInstallerOverHttps()
        For Each oCase In {(M.DownloadLatestProcessExplorerToolStripMenuItem, "ProcessExplorer/Install%20ProcExp.exe"), (M.PcToSugarToolStripMenuItem, "PCToSugar/PCToSugar.Install.exe"),
                           (M.PathCopyToolStripMenuItem2, "Tools/Path_Copy/PathCopyCopy.exe"), (M.PartitionWizardToolStripMenuItem, "PartitionWizard/PartitionWizard.sfx.exe"),
                           (M.ClearAllTempFilesToolStripMenuItem, "ClearAllTempFiles.Install.exe"),
                           (M.DriveMapperToolStripMenuItem, "DriveMapper/DriveMapper.sfx.exe"), (M.WinBoxMikrotikToolStripMenuItem, "WinBox/WinBox.Install.exe"),
                           (M.MyRoboCopyToolStripMenuItem, "MyRobocopy/MyRobocopy_Install.exe"), (M.ServiceCheckToolStripMenuItem, "ServiceCheck/ServiceCheck.install.exe")}
            Dim sErr As String = NewErrorsAnswering("Yes", Sub() oCase.Item1.PerformClick())
            Assert.Matches("https://sugarcrm\.zaldatia\.com/zips/[^ ]*" & Regex.Escape(oCase.Item2), sErr)
        Next
    End Sub

    <Fact>
    Public Sub NetworkTools_RunMeDownloadsOrOpensThePage()
        Dim sErr As String = NewErrorsAnswering("Yes", Sub() M.PuttyToolStripMenuItem.PerformClick())
        Assert.Contains("https://sugarcrm.vendor.example/zips/Tools/Putty/putty.install.exe", sErr)
        ' Declined: nothing happens.
        Assert.Equal("", NewErrorsAnswering("No", Sub() M.PuttyToolStripMenuItem.PerformClick()))
    End Sub

    <Fact>
    Public Sub DiskTools_RunMyExeDownloadsToTemp()
        Dim lsSeen As New List(Of String)
        Dim sErr As String = NewErrors(Sub() lsSeen = Answering("Yes", Sub() M.WinDirStatToolStripMenuItem.PerformClick()))
        Assert.Single(lsSeen)
        Assert.Contains("https://sugarcrm.zaldatia.com/zips/Tools/WinDirStat/WinDirStat.install.exe", sErr)
        Assert.Equal("Done", M.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub WindowsActivation_FormReadsTheKeys()
        ClearLog()
        Dim sErr As String = NewErrors(Sub() M.WindowsActivationToolStripMenuItem.PerformClick())
        Dim frm As TsManager.frmActivation = Opened(Of TsManager.frmActivation)()
        Try
            Assert.NotNull(frm)
            Assert.Contains(LogLines(), Function(s) s.StartsWith("powershell") AndAlso s.Contains("OA3xOriginalProductKey"))
            Assert.Contains("wi.exe", sErr)
            ClearLog()
            frm.cmdPhoneActivation.PerformClick()
            Assert.True(WaitForLog("slui 4", 5))
        Finally
            frm?.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OfficeActivation_RunsOsppAndDownloadPagesAreLogged()
        ClearLog()
        InDialog(Of TsManager.frmOfficeActivation)(Sub() M.LicenseActivationToolStripMenuItem.PerformClick(), Sub(frm) Assert.Equal(0, frm.ListView1.Items.Count))
        Assert.Contains(LogLines(), Function(s) s = "cscript ospp.vbs /dstatus")
        FailsOnlyAtProcessStart(M.Office365OnlineToolStripMenuItem)
    End Sub

    <Fact>
    Public Sub DesktopApps_AppPathStartsTheProgramElseTheWebPage()
        ClearLog()
        WithAppPath("7zFM.exe", "notepad", Sub() M.ZipToolStripMenuItem.PerformClick())
        Assert.True(WaitForLog("notepad", 5))
        ' Not installed, Yes: the download page goes to the browser.
        Assert.Single(Answering("Yes", Sub() FailsOnlyAtProcessStart(M.ZipToolStripMenuItem)))
        ' Aomei's App Paths value ends in ".exe": the program starts at once.
        ClearLog()
        WithAppPath("backupper.exe", "psr.exe", Sub() Assert.Empty(Answering("No", Sub() M.mnuAomeiBackupper.PerformClick())))
        Assert.True(WaitForLog("psr.exe", 5))
    End Sub

    <Fact>
    Public Sub Browsers_ChromeOpensGoogleAndEdgeUriIsLogged()
        ClearLog()
        WithAppPath("chrome.exe", "notepad", Sub() M.GoogleChromeToolStripMenuItem.PerformClick())
        Assert.True(WaitForLog("notepad http://www.google.ca", 5))
        ' Opera's App Paths value is quoted, as the registry holds it; the handler reads between the quotes.
        ClearLog()
        WithAppPath("opera.exe", "sigverif.exe", Sub() Assert.Empty(Answering("No", Sub() M.OperaToolStripMenuItem.PerformClick())), True)
        Assert.True(WaitForLog("sigverif.exe http://www.google.ca", 5))
        Dim sErr As String = NewErrors(Sub() M.MicrosoftEdgeToolStripMenuItem.PerformClick())
        Assert.Contains("Routine: MicrosoftEdgeToolStripMenuItem_Click", sErr)
    End Sub

    <Fact>
    Public Sub DownloadPages_FailOnlyAtTheBrowser()
        FailsOnlyAtProcessStart(M.MalwarebytesToolStripMenuItem)
    End Sub
#End Region

#Region "The program itself"
    <Fact>
    Public Sub UpdateProgram_AFailedDownloadIsLoggedAndTheMainFormStays()
        Dim bClosing As Boolean = False
        Dim oCancel As FormClosingEventHandler = Sub(s, e)
                                                     bClosing = True
                                                     e.Cancel = True
                                                 End Sub
        AddHandler M.FormClosing, oCancel
        Try
            Dim sErr As String = NewErrors(Sub() M.UpdateProgramToolStripMenuItem.PerformClick())
            Assert.Contains("Routine: UpdateProgramToolStripMenuItem_Click_1", sErr)
            Assert.Contains("https://sugarcrm.zaldatia.com/zips/Tools/TsManager/TsManager_Install.exe", sErr)
            Assert.StartsWith("Download failed", M.lblStatus.Text)
            Assert.False(bClosing)
        Finally
            RemoveHandler M.FormClosing, oCancel
        End Try
    End Sub

    <Fact>
    Public Sub GoToSugarCrm2_SwitchesTheDownloadHostAndBlinks()
        Try
            M.GoToSugarCRM2ToolStripMenuItem.PerformClick()
            Assert.Equal("sugarcrm2", TsManager.gsSugarCrmUrl)
            Assert.True(M.lblBackDoor.Visible)
            Dim oFirst As Drawing.Color = M.lblBackDoor.BackColor
            Assert.True(PumpUntil(Function() M.lblBackDoor.BackColor <> oFirst, 2))
            Dim sErr As String = NewErrorsAnswering("Yes", Sub() M.GRResetEvalToolStripMenuItem.PerformClick())
            Assert.Contains("https://sugarcrm2.zaldatia.com/zips/Tools/GR-ResetEval/", sErr)
        Finally
            TsManager.gsSugarCrmUrl = "sugarcrm"
            M.lblBackDoor.Visible = False
        End Try
    End Sub

    <Fact>
    Public Sub KeepOnTopAndTs2()
        M.KeepOnTopToolStripMenuItem.PerformClick()
        Assert.True(M.TopMost)
        Assert.Equal(Drawing.Color.LightGreen, M.KeepOnTopToolStripMenuItem.BackColor)
        M.KeepOnTopToolStripMenuItem.PerformClick()
        Assert.False(M.TopMost)
        M.Ts2ToolStripMenuItem.PerformClick()
        Dim frm As TsManager.frmMain2 = Opened(Of TsManager.frmMain2)()
        Try
            Assert.True(frm.Visible)
            Assert.Equal(M.Top - frm.Height - 20, frm.Top)
            Assert.True(PumpUntil(Function() frm.lblTime.Text Like "####-##-## ##:##:##", 3))
        Finally
            frm?.Close()
        End Try
    End Sub
#End Region

#Region "Rules the launchers rest on"
    <Fact>
    Public Sub RunMe_InstalledProgramStartsWithoutAskingElseTheWebPageOnly()
        ' Notepad++ found through App Paths: started at once, no question.
        ClearLog()
        Dim lsSeen As New List(Of String)
        WithAppPath("notepad++.exe", "notepad", Sub() lsSeen = Answering("No", Sub() M.NotepadToolStripMenuItem.PerformClick()))
        Assert.Empty(lsSeen)
        Assert.True(WaitForLog("notepad", 5))
        ' Audacity not found, web page only: the page goes to the browser and nothing is downloaded.
        Dim sErr As String = NewErrorsAnswering("Yes", Sub() M.AudacityToolStripMenuItem.PerformClick())
        Assert.Contains("Cannot find the specified file", sErr)
        Assert.DoesNotContain("Downloader_class", sErr)
    End Sub
#End Region
End Class
