' TsManager: the forms its menus open and the menu items joined to handlers, with the slips
' mended; each test goes through the item of the program's own main window.
Imports Microsoft.Win32

<Collection("TsManager")>
Public Class TsFormsAndHandlersTests
    Private Const msUserListKey As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon\SpecialAccounts\UserList"
    Private Const msLayersKey As String = "Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers"

    ' ---- the new forms ----

    <Fact>
    Public Sub SendMessage_SendsTheTextOnOK_AndNothingOnCancel()
        Dim frm As TsManager.frmMain = MainForm()
        Dim sMessages As String = SessionsFile & ".messages"
        File.Delete(sMessages)
        For Each sButton As String In {"OK", "Cancel"}
            SelectSession(frm, "2")
            OnModal(Sub() frm.SendMessageToolStripMenuItem.PerformClick(),
                    Sub(f)
                        Dim oText = TryCast(f, TsManager.frmTextToSend)
                        If oText Is Nothing Then Return
                        oText.txtMessage.Text = "hello from tsd " & sButton
                        If sButton = "OK" Then oText.cmdOK.PerformClick() Else oText.cmdCancel.PerformClick()
                    End Sub)
        Next
        Assert.Equal({"2" & vbTab & "hello from tsd OK"}, File.ReadAllLines(sMessages))
        File.Delete(sMessages)
    End Sub

    <Fact>
    Public Sub Stats_ShowsOneMomentWhileLoading_ThenClosesIt()
        Dim oMoment As TsManager.frmOneMoment = TsManager.My.MyProject.Forms.frmOneMoment
        Dim bShown As Boolean = False
        AddHandler oMoment.VisibleChanged, Sub() bShown = bShown OrElse oMoment.Visible
        MainForm().StatsToolStripMenuItem.PerformClick()
        Assert.True(PumpUntil(Function() OpenForm(Of TsManager.frmStats)() IsNot Nothing, 5))
        Assert.True(bShown)
        Assert.Null(OpenForm(Of TsManager.frmOneMoment)())
        OpenForm(Of TsManager.frmStats)().Close()
    End Sub

    <Fact>
    Public Sub About_ShowsTheNameAndVersion()
        Dim asSeen As New List(Of String)
        ' frmMain_Load starts frmAbout's 5 s timer, which closes the box if it is open by then: let it tick first.
        MainForm()
        Assert.True(PumpUntil(Function() Not TsManager.My.MyProject.Forms.frmAbout.Timer1.Enabled, 10))
        OnModal(Sub() MainForm().AboutToolStripMenuItem.PerformClick(),
                Sub(f)
                    Dim oAbout = TryCast(f, TsManager.frmAbout)
                    If oAbout Is Nothing Then Return
                    asSeen.Add(oAbout.lblName.Text)
                    asSeen.Add(oAbout.lblVersion.Text)
                    oAbout.cmdOK.PerformClick()
                End Sub)
        Assert.Equal({TsManager.My.Application.Info.ProductName, "Version " & TsManager.My.Application.Info.Version.ToString}, asSeen)
    End Sub

    <Fact>
    Public Sub HideUsers_HidesAUser_ThenRemovesTheEntry()
        Dim sUser As String = Nothing
        Dim oHidden As Object = Nothing, oRemoved As Object = "not read"
        Dim sListed As String = Nothing
        Dim iStep As Integer = 0
        Try
            OnModal(Sub() MainForm().ShowOrHideUsersFromLoginScreenToolStripMenuItem.PerformClick(),
                    Sub(f)
                        Dim oList = TryCast(f, TsManager.frmHideUsers)
                        Dim oEdit = TryCast(f, TsManager.frmHideUsersEdit)
                        If oList IsNot Nothing AndAlso iStep = 0 Then
                            iStep = 1
                            oList.BeginInvoke(Sub() oList.cmdAdd.PerformClick())
                        ElseIf oEdit IsNot Nothing AndAlso iStep = 1 Then
                            iStep = 2
                            Dim asValues As String() = RegistryValueNames(Registry.LocalMachine, msUserListKey)
                            sUser = oEdit.cboUser.Items.Cast(Of String).FirstOrDefault(Function(s) Not asValues.Contains(s))
                            If sUser IsNot Nothing Then oEdit.cboUser.SelectedItem = sUser
                            oEdit.optHide.Checked = True
                            oEdit.cmdSave.PerformClick()
                            If oEdit.Visible Then oEdit.cmdCancel.PerformClick()
                        ElseIf oList IsNot Nothing AndAlso iStep = 2 Then
                            iStep = 3
                            oHidden = Registry.GetValue("HKEY_LOCAL_MACHINE\" & msUserListKey, If(sUser, ""), Nothing)
                            Dim oItem As ListViewItem = oList.ListView1.Items.Cast(Of ListViewItem).FirstOrDefault(Function(i) i.Text = sUser)
                            If oItem IsNot Nothing Then
                                sListed = oItem.SubItems(1).Text
                                oItem.Selected = True
                                oList.cmdRemove.PerformClick()
                                oRemoved = Registry.GetValue("HKEY_LOCAL_MACHINE\" & msUserListKey, sUser, Nothing)
                            End If
                            oList.cmdClose.PerformClick()
                        End If
                    End Sub)
            Assert.NotNull(sUser)
            Assert.Equal(0, oHidden)
            Assert.Equal("Hide", sListed)
            Assert.Null(oRemoved)
        Finally
            If sUser IsNot Nothing Then
                Using oKey As RegistryKey = Registry.LocalMachine.OpenSubKey(msUserListKey, True)
                    If oKey IsNot Nothing Then oKey.DeleteValue(sUser, False)
                End Using
            End If
        End Try
    End Sub

    ''' <summary> Edit of an entry whose account no longer exists, answered No: the entry stays, the
    ''' edit form is not shown, and the list is still usable. </summary>
    <Fact>
    Public Sub HideUsers_NoForAMissingAccountKeepsTheEntryAndTheList()
        Const sGone As String = "tsd-gone-user"
        Registry.SetValue("HKEY_LOCAL_MACHINE\" & msUserListKey, sGone, 0, RegistryValueKind.DWord)
        Dim iLog As Integer = ErrorLogText().Length
        Dim iStep As Integer = 0
        Dim bClosed As Boolean = False
        Try
            OnModal(Sub() MainForm().ShowOrHideUsersFromLoginScreenToolStripMenuItem.PerformClick(),
                    Sub(f)
                        Dim oList = TryCast(f, TsManager.frmHideUsers)
                        If oList IsNot Nothing AndAlso iStep = 0 Then
                            iStep = 1
                            oList.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = sGone).Selected = True
                            oList.BeginInvoke(Sub() oList.cmdEdit.PerformClick())
                        ElseIf oList Is Nothing AndAlso iStep = 1 Then
                            iStep = 2
                            oList = Application.OpenForms.OfType(Of TsManager.frmHideUsers).First
                            AllControls(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "No").PerformClick()
                            ' Once the edit has returned, the list's Close must close it (else it is ended here).
                            oList.BeginInvoke(Sub()
                                                  AddHandler oList.FormClosing, Sub() bClosed = True
                                                  oList.cmdClose.PerformClick()
                                                  If Not bClosed Then oList.Dispose()
                                              End Sub)
                        End If
                    End Sub)
            Assert.True(bClosed)
            Assert.Equal(0, Registry.GetValue("HKEY_LOCAL_MACHINE\" & msUserListKey, sGone, Nothing))
            Assert.DoesNotContain("frmHideUsersEdit", ErrorLogText(iLog))
        Finally
            Using oKey As RegistryKey = Registry.LocalMachine.OpenSubKey(msUserListKey, True)
                oKey.DeleteValue(sGone, False)
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub AppDPI_AddsAnEntry_ThenRemovesIt()
        Const sPath As String = "/tmp/tsd-dpi/app.exe"
        Dim sMissing As String = MissingKey(Registry.CurrentUser, msLayersKey)
        Try
            MainForm().ApplicationDPIToolStripMenuItem.PerformClick()
            Dim oList As TsManager.frmAppDPI = OpenForm(Of TsManager.frmAppDPI)()
            Assert.NotNull(oList)
            Dim sLayer As String = Nothing
            OnModal(Sub() oList.cmdAdd.PerformClick(),
                    Sub(f)
                        Dim oEdit = TryCast(f, TsManager.frmAppDPIEdit)
                        If oEdit Is Nothing Then Return
                        oEdit.txtPath.Text = sPath
                        sLayer = oEdit.cboValue.Text
                        oEdit.cmdSave.PerformClick()
                    End Sub)
            Assert.NotEqual("", sLayer)
            Assert.Equal(sLayer, Registry.GetValue("HKEY_CURRENT_USER\" & msLayersKey, sPath, Nothing))
            Dim oItem As ListViewItem = oList.ListView1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = sPath)
            Assert.Equal(sLayer, oItem.SubItems(1).Text)
            oItem.Selected = True
            oList.cmdRemove.PerformClick()
            Assert.Null(Registry.GetValue("HKEY_CURRENT_USER\" & msLayersKey, sPath, Nothing))
            Assert.DoesNotContain(sPath, oList.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            oList.cmdClose.PerformClick()
        Finally
            Using oKey As RegistryKey = Registry.CurrentUser.OpenSubKey(msLayersKey, True)
                If oKey IsNot Nothing Then oKey.DeleteValue(sPath, False)
            End Using
            If sMissing IsNot Nothing Then Registry.CurrentUser.DeleteSubKeyTree(sMissing, False)
        End Try
    End Sub

    <Fact>
    Public Sub ClearPrintSpooler_StopsAndStartsTheSpooler()
        Const sService As String = "SYSTEM\CurrentControlSet\Services\Spooler"
        Dim sMissing As String = MissingKey(Registry.LocalMachine, sService)
        If sMissing IsNot Nothing Then
            Using oKey As RegistryKey = Registry.LocalMachine.CreateSubKey(sService)
                oKey.SetValue("Start", 2, RegistryValueKind.DWord)
                oKey.SetValue("StandInStatus", 4, RegistryValueKind.DWord)
            End Using
        End If
        Try
            Dim asSteps As New List(Of String)
            OnModal(Sub() MainForm().ClearSpoolerCacheToolStripMenuItem.PerformClick(),
                    Sub(f)
                        Dim oSpooler = TryCast(f, TsManager.frmClearPrintSpooler)
                        If oSpooler Is Nothing Then Return
                        oSpooler.cmdClear.PerformClick()
                        asSteps.AddRange(oSpooler.lstSteps.Items.Cast(Of String))
                        oSpooler.cmdClose.PerformClick()
                    End Sub)
            Assert.Contains("Spooler service stopped.", asSteps)
            Assert.Contains("Spooler service started.", asSteps)
            Assert.True(asSteps.IndexOf("Spooler service stopped.") < asSteps.IndexOf("Spooler service started."))
            Assert.Equal(4, Registry.GetValue("HKEY_LOCAL_MACHINE\" & sService, "StandInStatus", Nothing))
        Finally
            If sMissing IsNot Nothing Then Registry.LocalMachine.DeleteSubKeyTree(sMissing, False)
        End Try
    End Sub

    <Fact>
    Public Sub UserPasswordSet_RunsNetUser()
        ClearLog()
        OnModal(Sub() MainForm().UserPasswordSetToolStripMenuItem.PerformClick(),
                Sub(f)
                    Dim oSet = TryCast(f, TsManager.frmUserPasswordSet)
                    If oSet Is Nothing Then Return
                    oSet.txtUser.Text = "bob"
                    oSet.txtPassword.Text = "Tsd-Secret1"
                    oSet.cmdSet.PerformClick()
                    oSet.cmdClose.PerformClick()
                End Sub)
        Assert.True(WaitForLog("net user bob Tsd-Secret1", 5))
    End Sub

    <Fact>
    Public Sub HacksAndJavaScriptCleanup_OpenAndClose()
        MainForm().HacksToolStripMenuItem.PerformClick()
        Dim oHacks As TsManager.frmHacks = OpenForm(Of TsManager.frmHacks)()
        Assert.NotNull(oHacks)
        oHacks.cmdClose.PerformClick()
        Assert.Null(OpenForm(Of TsManager.frmHacks)())
        Dim bSeen As Boolean = False
        OnModal(Sub() MainForm().JavaScriptCleanupToolStripMenuItem.PerformClick(),
                Sub(f)
                    Dim oClean = TryCast(f, TsManager.frmJavaScriptCleanup)
                    If oClean Is Nothing Then Return
                    bSeen = True
                    oClean.cmdClose.PerformClick()
                End Sub)
        Assert.True(bSeen)
    End Sub

    ''' <summary> Ts2 opens frmMain2; its timers show the time and the users that "query user" (the
    ''' stand-in in the Windows folder) lists from the sessions file, each at its own columns. </summary>
    <Fact>
    Public Sub Ts2_ShowsTheTimeAndTheUsersOfQueryUser()
        Dim sLogon As String = Now.AddMinutes(-5).ToString("M/d/yyyy h:mm tt", Globalization.CultureInfo.InvariantCulture)
        WriteSessions(Session(2, "alice", "Active"), Session(3, "bob", "Disconnected"))
        Dim oTs2 As TsManager.frmMain2 = Nothing
        Try
            MainForm().Ts2ToolStripMenuItem.PerformClick()
            oTs2 = OpenForm(Of TsManager.frmMain2)()
            Assert.NotNull(oTs2)
            oTs2.TimerGetUsers.Interval = 200
            oTs2.TimerRefreshList.Interval = 300
            Assert.True(PumpUntil(Function() oTs2.ListView1.Items.Count = 2 AndAlso oTs2.lblTime.Text <> "0000-00-00 00:00:00", 5))
            Dim asRows = oTs2.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList
            Assert.Contains("alice||2|Active|5|" & sLogon, asRows)
            Assert.Contains("bob||3|Disc|5|" & sLogon, asRows)
            Assert.Equal("Users: 2", oTs2.lblUsers.Text)
            Assert.Equal("List Count: 2", oTs2.lblList.Text)
            Assert.True(Date.TryParse(oTs2.lblTime.Text, Nothing))
        Finally
            If oTs2 IsNot Nothing Then oTs2.Close()
        End Try
    End Sub

    ' ---- the menu items joined to handlers ----

    <Fact>
    Public Sub AppsInStartupItems_OpenTheStartupAppsSettingsPage()
        Dim frm As TsManager.frmMain = MainForm()
        For Each oItem As ToolStripMenuItem In {frm.ApplicationInStartupToolStripMenuItem, frm.AppsInStartupToolStripMenuItem}
            Assert.True(Opened(Sub() oItem.PerformClick(), "OpenASettingPage", "ms-settings:startupapps"), oItem.Name)
        Next
    End Sub

    <Fact>
    Public Sub CreateLocalUser_OpensLocalUsersAndGroups()
        ClearLog()
        MainForm().CreateLocalUserToolStripMenuItem.PerformClick()
        Assert.True(WaitForLog("mmc.exe lusrmgr.msc", 5))
    End Sub

    <Fact>
    Public Sub RepairAndUpdateItems_OpenTheirForms()
        Dim frm As TsManager.frmMain = MainForm()
        ClearLog()
        ' frmDSIM starts the repair at once, reports it in a message box and closes itself.
        Assert.Single(Answering("OK", Sub()
                                          frm.DSIMRestoreHealthToolStripMenuItem.PerformClick()
                                          PumpUntil(Function() OpenForm(Of TsManager.frmDSIM)() Is Nothing, 10)
                                      End Sub))
        Assert.Contains("powershell.exe DISM /Online /Cleanup-Image /RestoreHealth", LogLines())
        frm.DisableWindowsUpdateToolStripMenuItem.PerformClick()
        Dim oDisable As Form = OpenForm(Of TsManager.frmWindowsUpdateDisable)()
        Assert.NotNull(oDisable)
        oDisable.Close()
        frm.WindowsUpdatesToolStripMenuItem.PerformClick()
        Dim oUpdates As Form = OpenForm(Of TsManager.frmWindowsUpdates)()
        Assert.NotNull(oUpdates)
        oUpdates.Close()
    End Sub

    <Fact>
    Public Sub OpenWindowsUpdates_OpensTheWindowsUpdateControlPanel()
        ' From Vista on (this kernel's major version is above 5) it is control.exe in the system folder.
        Assert.True(Opened(Sub() MainForm().OpenWindowsUpdatesToolStripMenuItem.PerformClick(), "RunMyProcess", "control.exe /name Microsoft.WindowsUpdate", "Wupdmgr"))
    End Sub

    <Fact>
    Public Sub FileZilla_StartsTheProgramWhereAppPathsFindsIt()
        Const sAppPath As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\filezilla.exe"
        Dim sExe As String = "/tmp/tsd-apps/filezilla.exe"
        Dim sMissing As String = MissingKey(Registry.LocalMachine, sAppPath)
        Assert.NotNull(sMissing)
        WriteScript(sExe, "printf '%s\n' ""filezilla.exe started"" >> ""$WINDOWS_COMMANDS_LOG""")
        Try
            ClearLog()
            ' Not installed: it offers the download page.
            Dim asAsked As List(Of String) = Reply(Sub() MainForm().FileZillaToolStripMenuItem.PerformClick(), {"No"})
            Assert.Single(asAsked)
            Assert.Contains("Could not find FileZilla Client.", asAsked(0))
            Registry.SetValue("HKEY_LOCAL_MACHINE\" & sAppPath, "", sExe)
            Assert.Empty(Reply(Sub() MainForm().FileZillaToolStripMenuItem.PerformClick(), {"No"}))
            Assert.True(WaitForLog("filezilla.exe started", 5))
        Finally
            Registry.LocalMachine.DeleteSubKeyTree(sMissing, False)
            Directory.Delete(Path.GetDirectoryName(sExe), True)
        End Try
    End Sub

    <Fact>
    Public Sub GRESXi_DownloadsItsInstallerFromTheServer()
        Dim iBefore As Integer = ErrorLogText().Length
        Dim asAsked As List(Of String) = Reply(Sub() MainForm().GRESXiToolStripMenuItem.PerformClick(), {"Yes"})
        Assert.Contains("Could not find GR-ESXi.", Assert.Single(asAsked))
        ' The server can't be reached here; the failed download names the installer.
        Assert.Contains(".zaldatia.com/zips/Tools/GR-ESXi/GR-ESXi_Install.exe", ErrorLogText().Substring(iBefore))
        Assert.StartsWith("Download failed", MainForm().lblStatus.Text)
    End Sub

    <Fact>
    Public Sub SaRAAndSpeedTest_OpenTheirWebPages()
        Dim frm As TsManager.frmMain = MainForm()
        ' The handlers log Mono's failure without the address.
        Assert.True(Opened(Sub() frm.MicrosoftSupportAndRecoveryAssistantToolStripMenuItem.PerformClick(), "MicrosoftSupportAndRecoveryAssistantToolStripMenuItem_Click", ""))
        Assert.True(Opened(Sub() frm.SpeedTestByOoklaToolStripMenuItem.PerformClick(), "SpeedTestByOoklaToolStripMenuItem_Click", ""))
    End Sub

    <Fact>
    Public Sub BHOItems_SetTheInternetExplorerRedirectMode()
        Const sKey As String = "Software\Policies\Microsoft\Edge\Recommended"
        Const sValue As String = "RedirectSitesFromInternetExplorerRedirectMode"
        Dim oOld As Object = Registry.GetValue("HKEY_CURRENT_USER\" & sKey, sValue, Nothing)
        Dim sMissing As String = MissingKey(Registry.CurrentUser, sKey)
        Try
            Dim frm As TsManager.frmMain = MainForm()
            Assert.Contains("Registry Set", Assert.Single(Reply(Sub() frm.DisableBHOEnableiExplorer.PerformClick(), {"OK"})))
            Assert.Equal(0, Registry.GetValue("HKEY_CURRENT_USER\" & sKey, sValue, Nothing))
            Assert.Contains("Registry Set", Assert.Single(Reply(Sub() frm.EnableBHODisableiExplorer.PerformClick(), {"OK"})))
            Assert.Equal(1, Registry.GetValue("HKEY_CURRENT_USER\" & sKey, sValue, Nothing))
        Finally
            RestoreValue(Registry.CurrentUser, sKey, sValue, oOld, sMissing)
        End Try
    End Sub

    <Fact>
    Public Sub OutlookKeepsAskingForPassword_SetsAlwaysUseMSOAuth()
        Const sKey As String = "Software\Microsoft\Exchange"
        Const sValue As String = "AlwaysUseMSOAuthForAutoDiscover"
        Dim oOld As Object = Registry.GetValue("HKEY_CURRENT_USER\" & sKey, sValue, Nothing)
        Dim sMissing As String = MissingKey(Registry.CurrentUser, sKey)
        Try
            Assert.Contains("Registry Set", Assert.Single(Reply(Sub() MainForm().OutlookKeepsAskingForPasswordToolStripMenuItem.PerformClick(), {"OK"})))
            Using oKey As RegistryKey = Registry.CurrentUser.OpenSubKey(sKey)
                Assert.Equal(1, oKey.GetValue(sValue))
                Assert.Equal(RegistryValueKind.DWord, oKey.GetValueKind(sValue))
            End Using
        Finally
            RestoreValue(Registry.CurrentUser, sKey, sValue, oOld, sMissing)
        End Try
    End Sub

    <Fact>
    Public Sub PerformanceMonitor_StartsPerfmon()
        ClearLog()
        MainForm().PerformanceMonitorToolStripMenuItem.PerformClick()
        Assert.True(WaitForLog("perfmon", 5))
    End Sub

    <Fact>
    Public Sub RenameAndRemoveFromDomain_OpenTheComputerNamePage()
        Dim frm As TsManager.frmMain = MainForm()
        For Each oItem As ToolStripMenuItem In {frm.RenameComputerToolStripMenuItem, frm.RemoveFromDomainToolStripMenuItem}
            ClearLog()
            oItem.PerformClick()
            Assert.True(WaitForLog("SystemPropertiesComputerName.exe", 5), oItem.Name)
        Next
    End Sub

    <Fact>
    Public Sub ScanPST_SaysItWasNotFound()
        Assert.Contains("Could not find SCANPST.EXE", Assert.Single(Reply(Sub() MainForm().ScanPSTFixOutlookFilesToolStripMenuItem.PerformClick(), {"OK"})))
    End Sub

    <Fact>
    Public Sub ShowBootLog_ShowsTheStartUpLog()
        Dim asSeen As List(Of String) = Reply(Sub() MainForm().ShowBootLogToolStripMenuItem.PerformClick(), {"OK"})
        Assert.Contains("  Starting", Assert.Single(asSeen))
        Assert.Contains("Schedule Task Check, ", asSeen(0))
    End Sub

    <Fact>
    Public Sub WindowsBorderWidth_WritesPaddedBorderWidth_AndOffersTheLogOff()
        Const sKey As String = "Control Panel\Desktop\WindowMetrics"
        Dim oOld As Object = Registry.GetValue("HKEY_CURRENT_USER\" & sKey, "PaddedBorderWidth", Nothing)
        Dim sMissing As String = MissingKey(Registry.CurrentUser, sKey)
        Try
            Dim frm As TsManager.frmMain = MainForm()
            For Each oItem As ToolStripMenuItem In {frm.WindowsBorderWidthToolStripMenuItem, frm.WindowsBorderWidthToolStripMenuItem1}
                ClearLog()
                Dim asSeen As List(Of String) = Reply(Sub() oItem.PerformClick(), {"OK", "Yes"}, "3")
                Assert.Equal(2, asSeen.Count)
                Assert.Equal("-45", Registry.GetValue("HKEY_CURRENT_USER\" & sKey, "PaddedBorderWidth", Nothing))
                Assert.True(WaitForLog("shutdown /l", 5), oItem.Name)
                Registry.CurrentUser.OpenSubKey(sKey, True).DeleteValue("PaddedBorderWidth")
            Next
        Finally
            RestoreValue(Registry.CurrentUser, sKey, "PaddedBorderWidth", oOld, sMissing)
        End Try
    End Sub

    ''' <summary> The users listed by PowerShell (a scratch powershell.exe first on PATH prints a
    ''' table) are copied one user a line. </summary>
    <Fact>
    Public Sub ActiveDirectoryUsers_CopyGivesOneUserALine()
        Dim sBin As String = "/tmp/tsd-ps"
        Dim sOldPath As String = Environment.GetEnvironmentVariable("PATH")
        File.WriteAllText(sBin & "-users.txt", String.Join(vbCrLf, "", "name                 SamAccountName", "----                 --------------",
                                                           "Alice Smith          asmith", "Bob Jones            bjones", "", ""))
        WriteScript(sBin & "/powershell.exe", "cat '" & sBin & "-users.txt'")
        Dim sCopied As String = Nothing
        Try
            Environment.SetEnvironmentVariable("PATH", sBin & ":" & sOldPath)
            Dim iStep As Integer = 0
            OnModal(Sub() MainForm().ListActiveUsersToolStripMenuItem.PerformClick(),
                    Sub(f)
                        Dim oAD = TryCast(f, TsManager.frmActiveDirectoryUsers)
                        If oAD IsNot Nothing AndAlso iStep = 0 Then
                            iStep = 1
                            oAD.BeginInvoke(Sub() oAD.CopyToolStripButton.PerformClick())
                        ElseIf oAD Is Nothing AndAlso iStep = 1 Then
                            iStep = 2
                            sCopied = Clipboard.GetText()
                            AllControls(f).OfType(Of Button).First.PerformClick()
                        ElseIf oAD IsNot Nothing AndAlso iStep = 2 Then
                            oAD.Close()
                        End If
                    End Sub)
        Finally
            Environment.SetEnvironmentVariable("PATH", sOldPath)
            Directory.Delete(sBin, True)
            File.Delete(sBin & "-users.txt")
        End Try
        Dim asLines As String() = sCopied.Split({vbCrLf}, StringSplitOptions.None)
        Assert.Contains("Alice Smith," & vbTab & "asmith", asLines)
        Assert.Contains("Bob Jones," & vbTab & "bjones", asLines)
    End Sub

    ' ---- the slips in messages ----

    <Fact>
    Public Sub GRResetEvalAndExternalIPCheck_NameTheirOwnPrograms()
        Dim frm As TsManager.frmMain = MainForm()
        Assert.Contains("Could not find GR-ResetEval.", Assert.Single(Reply(Sub() frm.GRResetEvalToolStripMenuItem.PerformClick(), {"No"})))
        Assert.Contains("Could not find ExtIpCheck.", Assert.Single(Reply(Sub() frm.ExternalIPCheckToolStripMenuItem.PerformClick(), {"No"})))
    End Sub

    ' ---- helpers ----

    ''' <summary> Runs the action, answering each message box or input box with the first of the
    ''' given buttons that it has, after typing sInput into an input box; returns each box's text. </summary>
    Private Function Reply(action As Action, asButtons As String(), Optional sInput As String = Nothing) As List(Of String)
        Dim lsSeen As New List(Of String)
        OnModal(action, Sub(frm)
                            Dim controls As List(Of Control) = AllControls(frm)
                            Dim btn As Button = asButtons.Select(Function(s) controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = s)).FirstOrDefault(Function(b) b IsNot Nothing)
                            If btn Is Nothing Then Return
                            Dim oText = frm.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                            lsSeen.Add(frm.Text & ": " & If(oText IsNot Nothing, CStr(oText.GetValue(frm)), String.Join(" ", controls.Select(Function(c) c.Text))))
                            Dim txt As TextBox = controls.OfType(Of TextBox).FirstOrDefault
                            If sInput IsNot Nothing AndAlso txt IsNot Nothing Then txt.Text = sInput
                            btn.PerformClick()
                        End Sub)
        Return lsSeen
    End Function

    ''' <summary> True when the action handed sTarget to the commands' stand-ins (a bare name or
    ''' xdg-open), or when Mono's failed start of it was logged by sRoutine. </summary>
    Private Function Opened(action As Action, sRoutine As String, sTarget As String, Optional sLogLine As String = Nothing) As Boolean
        ClearLog()
        Dim iBefore As Integer = ErrorLogText().Length
        action()
        Return PumpUntil(Function()
                             Dim sNew As String = ErrorLogText().Substring(iBefore)
                             Return (sNew.Contains(sRoutine) AndAlso sNew.Contains(sTarget)) OrElse
                                 LogLines().Any(Function(l) (sTarget <> "" AndAlso l.EndsWith(sTarget)) OrElse l = sLogLine)
                         End Function, 5)
    End Function

    Private Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible)
    End Function

    Private Sub SelectSession(frm As TsManager.frmMain, sId As String)
        For Each oItem As ListViewItem In frm.ListView1.Items
            oItem.Selected = (oItem.Text = sId)
        Next
    End Sub

    ''' <summary> The first key of the path that does not exist yet (deleted when cleaning up), or Nothing. </summary>
    Private Function MissingKey(oRoot As RegistryKey, sKey As String) As String
        Dim asParts As String() = sKey.Split("\"c)
        For i As Integer = 1 To asParts.Length
            Dim sPart As String = String.Join("\", asParts.Take(i))
            Using oKey As RegistryKey = oRoot.OpenSubKey(sPart)
                If oKey Is Nothing Then Return sPart
            End Using
        Next
        Return Nothing
    End Function

    Private Function RegistryValueNames(oRoot As RegistryKey, sKey As String) As String()
        Using oKey As RegistryKey = oRoot.OpenSubKey(sKey)
            Return If(oKey Is Nothing, New String() {}, oKey.GetValueNames)
        End Using
    End Function

    Private Sub RestoreValue(oRoot As RegistryKey, sKey As String, sValue As String, oOld As Object, sMissing As String)
        If sMissing IsNot Nothing Then
            oRoot.DeleteSubKeyTree(sMissing, False)
            Return
        End If
        Using oKey As RegistryKey = oRoot.OpenSubKey(sKey, True)
            If oOld Is Nothing Then oKey.DeleteValue(sValue, False) Else oKey.SetValue(sValue, oOld)
        End Using
    End Sub
End Class
