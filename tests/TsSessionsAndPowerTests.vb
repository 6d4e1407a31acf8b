' TsManager's Remote Desktop sessions and this PC's session, power, auto-start and shortcuts,
' each run from the real main form's menu items, and the rules they rest on.
Imports Microsoft.Win32

<Collection("TsManager")>
Public Class TsSessionsTests
    ''' <summary>Writes the stand-in server's sessions and reloads the list through List > Refresh.</summary>
    Private Shared Function Listed(ParamArray asLines() As String) As TsManager.frmMain
        Dim frm As TsManager.frmMain = MainForm()
        WriteSessions(asLines)
        frm.RefreshListToolStripMenuItem.PerformClick()
        Return frm
    End Function

    Private Shared Sub RestoreSessions()
        Listed(Session(2, "alice", "Active"), Session(3, "bob", "Disconnected"))
    End Sub

    Private Shared Function Row(frm As TsManager.frmMain, sUser As String) As ListViewItem
        Return frm.ListView1.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = sUser)
    End Function

    ' The list, its count, a selection by state and the memory column.
    <Fact>
    Public Sub SessionListShowsUserSessions()
        Try
            Dim frm = Listed(Session(2, "alice", "Active", Process.GetCurrentProcess.Id.ToString), Session(3, "bob", "Disconnected"),
                             Session(4, "", "Listening"))
            Assert.Equal({"ALICE", "BOB"}, frm.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
            Dim oAlice As ListViewItem = Row(frm, "ALICE")
            Assert.Equal({"2", "ALICE", "Active"}, {oAlice.Text, oAlice.SubItems(1).Text, oAlice.SubItems(2).Text})
            Assert.Equal({"10.0.0.2", "PC2"}, {oAlice.SubItems(6).Text, oAlice.SubItems(7).Text})
            Assert.Equal("List Count: 2", frm.lblListCount.Text)

            frm.SelectAllDisconnectedToolStripMenuItem.PerformClick()
            Assert.Equal({"BOB"}, frm.ListView1.SelectedItems.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))

            frm.mnuShowMemoryUsage.PerformClick()
            Try
                ' The test process belongs to alice's session: its memory is summed; bob has none.
                Assert.NotEqual(".0 / .0", Row(frm, "ALICE").SubItems(17).Text)
                Assert.Equal(".0 / .0", Row(frm, "BOB").SubItems(17).Text)
            Finally
                frm.mnuShowMemoryUsage.PerformClick()
            End Try
            Assert.Equal(17, Row(frm, "ALICE").SubItems.Count)
        Finally
            RestoreSessions()
        End Try
    End Sub

    ' The refresh timer patches rows in place while the sessions stay (the selection
    ' stays), and rebuilds the list when the count or a session changes.
    <Fact>
    Public Sub AutoRefreshPatchesSameSessionsAndRebuildsOnNewOnes()
        Dim frm = MainForm()
        Try
            frm.cboRefreshRate.SelectedIndex = 0
            Listed(Session(2, "alice", "Active"), Session(3, "bob", "Disconnected"))
            Row(frm, "ALICE").Selected = True
            WriteSessions(Session(2, "alice", "Disconnected"), Session(3, "bob", "Disconnected"))
            Assert.True(PumpUntil(Function() Row(frm, "ALICE").SubItems(2).Text = "Disconnected", 4))
            Assert.True(Row(frm, "ALICE").Selected)

            WriteSessions(Session(2, "alice", "Disconnected"), Session(3, "bob", "Disconnected"), Session(5, "carol", "Active"))
            Assert.True(PumpUntil(Function() frm.ListView1.Items.Count = 3, 4))
            Assert.Equal("List Count: 3", frm.lblListCount.Text)
            Assert.Empty(frm.ListView1.SelectedItems)

            ' carol's session ends as dave's begins: the same count, yet the list is rebuilt.
            WriteSessions(Session(2, "alice", "Disconnected"), Session(3, "bob", "Disconnected"), Session(6, "dave", "Active"))
            Assert.True(PumpUntil(Function() frm.ListView1.Items.Cast(Of ListViewItem).Any(Function(i) i.SubItems(1).Text = "DAVE"), 4))
            Assert.DoesNotContain("CAROL", frm.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
        Finally
            frm.cboRefreshRate.SelectedIndex = 1
            RestoreSessions()
        End Try
    End Sub

    ' No sessions file is a server without sessions, not an error.
    <Fact>
    Public Sub MissingSessionsFileGivesAnEmptyList()
        Dim frm = MainForm()
        Dim iLog As Integer = ErrorLogText().Length
        Try
            File.Delete(SessionsFile)
            frm.RefreshListToolStripMenuItem.PerformClick()
            Assert.Empty(frm.ListView1.Items)
            Assert.Equal("List Count: 0", frm.lblListCount.Text)
            Assert.True(frm.TimerRefresh.Enabled)
            Assert.DoesNotContain("LoadList", ErrorLogText(iLog))
        Finally
            RestoreSessions()
        End Try
    End Sub

    ' Disconnect, Send Message and Log OFF on the selected sessions.
    <Fact>
    Public Sub DisconnectMessageAndLogOffSelectedSessions()
        Dim sMessages As String = SessionsFile & ".messages"
        File.Delete(sMessages)
        Try
            Dim frm = Listed(Session(2, "alice", "Active"), Session(3, "bob", "Active"))
            Row(frm, "ALICE").Selected = True
            Assert.Single(Answering("Yes", Sub() frm.DisconnectUsersToolStripMenuItem.PerformClick()))
            Assert.Equal({"Disconnected", "Active"}, File.ReadAllLines(SessionsFile).Select(Function(s) s.Split(vbTab)(3)))

            Row(frm, "BOB").Selected = True
            OnModal(Sub() frm.SendMessageToolStripMenuItem.PerformClick(),
                    Sub(f)
                        Dim frmText = TryCast(f, TsManager.frmTextToSend)
                        If frmText Is Nothing Then Return
                        frmText.txtMessage.Text = "Server restarts at noon"
                        frmText.cmdOK.PerformClick()
                    End Sub)
            Assert.Equal({"2" & vbTab & "Server restarts at noon", "3" & vbTab & "Server restarts at noon"}, File.ReadAllLines(sMessages))

            Row(frm, "ALICE").Selected = False
            Assert.Single(Answering("Yes", Sub() frm.LogUserOFFToolStripMenuItem.PerformClick()))
            Assert.Equal({"alice"}, File.ReadAllLines(SessionsFile).Select(Function(s) s.Split(vbTab)(1)))
        Finally
            File.Delete(sMessages)
            RestoreSessions()
        End Try
    End Sub

    ' Show Running Tasks lists the session's processes; Kill ends the selected one.
    <Fact>
    Public Sub ShowRunningTasksAndKillOne()
        Dim pSleep As Process = Process.Start("sleep", "300")
        Try
            Dim frm = Listed(Session(2, "alice", "Active", pSleep.Id.ToString), Session(3, "bob", "Disconnected"))
            Row(frm, "ALICE").Selected = True
            Dim lsListed As New List(Of String)
            Dim bKillClicked As Boolean = False
            OnModal(Sub() frm.ShowRunningTasksToolStripMenuItem.PerformClick(),
                    Sub(f)
                        Dim frmTasks = TryCast(f, TsManager.frmTasks)
                        If frmTasks Is Nothing Then
                            ' The kill's "Are you sure?"
                            AllControls(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick()
                        ElseIf Not bKillClicked Then
                            lsListed.AddRange(frmTasks.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(1).Text))
                            frmTasks.ListView1.Items(0).Selected = True
                            bKillClicked = True
                            ' Clicked later, so the confirmation it opens is answered on a later tick.
                            frmTasks.BeginInvoke(Sub() frmTasks.cmdKill.PerformClick())
                        ElseIf frmTasks.ListView1.Items.Count = 0 Then
                            frmTasks.Close()
                        End If
                    End Sub)
            Assert.Equal({pSleep.Id & " sleep"}, lsListed)
            Assert.True(pSleep.WaitForExit(2000))
        Finally
            If Not pSleep.HasExited Then pSleep.Kill()
            RestoreSessions()
        End Try
    End Sub

    ' Browse User Folder > Desktop finds the user's folder in the registry and asks for access;
    ' Mono cannot hand a folder to the desktop (Process.Start fails at that last call).
    <Fact>
    Public Sub BrowseUserDesktopFolder()
        Const sSid As String = "S-1-5-21-777-1001"
        Const sProfiles As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\ProfileList"
        Dim sDesktop As String = Path.Combine(Path.GetTempPath, "tsa-alice-desktop")
        Directory.CreateDirectory(sDesktop)
        Try
            Using oKey As RegistryKey = Registry.LocalMachine.CreateSubKey(sProfiles & "\" & sSid)
                oKey.SetValue("ProfileImagePath", "C:\Users\alice")
            End Using
            Using oKey As RegistryKey = Registry.Users.CreateSubKey(sSid & "\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders")
                oKey.SetValue("Desktop", sDesktop)
            End Using
            Dim frm = Listed(Session(2, "alice", "Active"), Session(3, "bob", "Disconnected"))
            Row(frm, "ALICE").Selected = True
            Dim ex As Exception = Nothing
            ' "Get Access?" (Mono draws a message box's text itself, so only the box is seen).
            Assert.Single(Answering("No", Sub() ex = Record.Exception(Sub() frm.DesktopToolStripMenuItem.PerformClick())))
            Assert.IsType(Of ComponentModel.Win32Exception)(ex)
        Finally
            Registry.LocalMachine.DeleteSubKeyTree(sProfiles & "\" & sSid, False)
            Registry.Users.DeleteSubKeyTree(sSid, False)
            Directory.Delete(sDesktop)
            RestoreSessions()
        End Try
    End Sub

    ' Task Killer by Name offers the listed users and kills the named task for one of them
    ' (taskkill.exe is a Windows path here: the call fails and is logged with its arguments).
    <Fact>
    Public Sub KillTaskByNameForOneUser()
        Dim frm = MainForm()
        Dim iLog As Integer = ErrorLogText().Length
        frm.TaskKillerByNameToolStripMenuItem.PerformClick()
        Dim frmKill = TsManager.My.MyProject.Forms.frmKillTaskByName
        Try
            Assert.Equal({"_Select_One_", "ALICE", "BOB"}, frmKill.cboUserName.Items.Cast(Of Object).Select(Function(o) o.ToString))
            Assert.False(frmKill.cmdKill.Enabled)
            frmKill.cboUserName.SelectedIndex = 2
            frmKill.txtTask.Text = "notepad.exe"
            Assert.True(frmKill.cmdKill.Enabled)
            frmKill.cmdKill.PerformClick()
            Assert.Contains("taskkill.exe" & vbCrLf & "Arguments: /F /T /IM ""notepad.exe"" /FI ""USERNAME eq BOB""", ErrorLogText(iLog))
            ' A session that joins the list above BOB's leaves BOB chosen after a refresh.
            frm.ListView1.Items.Insert(0, New ListViewItem({"7", "ANNA"}))
            frmKill.cmdRefreshListNow.PerformClick()
            Assert.Equal("BOB", frmKill.cboUserName.Text)
        Finally
            frm.ListView1.Items.Cast(Of ListViewItem).Where(Function(i) i.SubItems(1).Text = "ANNA").ToList.ForEach(Sub(i) i.Remove())
            frmKill.Close()
        End Try
    End Sub

    ' The Terminal Server items reach mmc/licmgr (Windows paths, logged) and open the user-mode
    ' and RDP-logon forms, which poll change.exe.
    <Fact>
    Public Sub TerminalServerAdministration()
        Dim frm = MainForm()
        ClearLog()
        frm.ToolStripMenuItem14.PerformClick()
        frm.ToolStripMenuItem16.PerformClick()
        frm.ToolStripMenuItem29.PerformClick()
        Assert.True(WaitForLog("mmc.exe tsadmin.msc", 5))
        Assert.True(WaitForLog(If(Environment.OSVersion.Version.Major > 5, "mmc.exe tsconfig.msc", "mmc.exe tscc.msc /s"), 5))
        Assert.True(WaitForLog("licmgr.exe", 5))
        Dim iLog As Integer = ErrorLogText().Length

        frm.SetUserModeToINSTALLToolStripMenuItem.PerformClick()
        frm.RemoteDesktopLogonToolStripMenuItem.PerformClick()
        Dim frmMode = TsManager.My.MyProject.Forms.frmChangeUserMode
        Try
            Assert.True(PumpUntil(Function() frmMode.lblExecute.Text = "Not Supported" AndAlso LogLines().Contains("CHANGE.EXE LOGON /Query"), 4))
            Assert.False(frmMode.cmdInstall.Enabled)
            Assert.Contains("\change.exe" & vbCrLf & "Arguments:  user /query", ErrorLogText(iLog))
        Finally
            frmMode.Close()
            TsManager.My.MyProject.Forms.frmRemoteDesktopLogon.Close()
        End Try
    End Sub

    <Theory>
    <InlineData(694861, "Weeks", "1 w, 1 d, 1 h, 1 m, 1 s")>
    <InlineData(90061, "Days", "1 d, 1 h, 1 m, 1 s")>
    <InlineData(90061, "Hours", "25 h, 1 m, 1 s")>
    <InlineData(3661, "Minutes", "61 m, 1 s")>
    <InlineData(59, "Days", "0 d, 0 h, 0 m, 59 s")>
    Public Sub SecondsToTextShowsEachUnitUpToTheChosenOne(lSeconds As Long, sUpTo As String, sExpected As String)
        Assert.Equal(sExpected, TsManager.SecondsToText(lSeconds, [Enum].Parse(GetType(TsManager.UpToUnit), sUpTo)))
    End Sub
End Class

<Collection("TsManager")>
Public Class TsPowerTests
    ''' <summary>Clicks a PictureBox "button" as a mouse click does (it has no PerformClick).</summary>
    Private Shared Sub ClickPicture(pic As PictureBox)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pic, {EventArgs.Empty})
    End Sub

    ''' <summary>A process this test process started whose command line holds the text.</summary>
    Private Shared Function ChildProcess(sCommandLine As String) As Process
        For Each sDir As String In Directory.GetDirectories("/proc")
            Try
                Dim sStat As String = File.ReadAllText(sDir & "/stat")
                Dim iParent As Integer = CInt(sStat.Substring(sStat.LastIndexOf(")"c) + 2).Split(" "c)(1))
                If iParent = Process.GetCurrentProcess.Id AndAlso File.ReadAllText(sDir & "/cmdline").Contains(sCommandLine) Then
                    Return Process.GetProcessById(CInt(Path.GetFileName(sDir)))
                End If
            Catch ex As Exception
                ' Not a process, or it has ended.
            End Try
        Next
        Return Nothing
    End Function

    ' Lock, Log Off, Exit, Lock and Close, and the Delayed Log Off program (001, beside TsManager).
    <Fact>
    Public Sub LockLogOffAndExit()
        Dim frm = MainForm()
        Dim iClosing As Integer = 0
        Dim cancel As FormClosingEventHandler = Sub(s, e)
                                                    iClosing += 1
                                                    e.Cancel = True
                                                End Sub
        AddHandler frm.FormClosing, cancel
        Try
            ClearLog()
            frm.LockSessionToolStripMenuItem.PerformClick()
            Assert.True(WaitForLog("rundll32.exe user32.dll,LockWorkStation", 5))
            frm.ToolStripMenuItem57.PerformClick()
            Assert.True(WaitForLog("shutdown /l", 5))
            frm.ExitProgramToolStripMenuItem.PerformClick()
            Assert.Equal(1, iClosing)

            ClearLog()
            frm.LockAndCloseToolStripMenuItem.PerformClick()
            Assert.True(WaitForLog("rundll32.exe user32.dll,LockWorkStation", 5))
            Assert.Equal(2, iClosing)

            ' Mono's Shell finds the sibling program beside TsManager and starts it.
            frm.DelayedLogOffToolStripMenuItem.PerformClick()
            Dim pDelayed As Process = Nothing
            Assert.True(PumpUntil(Function()
                                      pDelayed = ChildProcess("DelayedLogOff.exe")
                                      Return pDelayed IsNot Nothing
                                  End Function, 5))
            pDelayed.Kill()
        Finally
            RemoveHandler frm.FormClosing, cancel
        End Try
    End Sub

    Private Shared Sub LogOffIn(frm As TsManager.frmMain, iDelayIndex As Integer)
        OnModal(Sub() frm.LogOffInToolStripMenuItem.PerformClick(),
                Sub(f)
                    Dim frmDelay = TryCast(f, TsManager.frmLogOffIn)
                    If frmDelay Is Nothing Then Return
                    If iDelayIndex < 0 Then
                        frmDelay.cmdRemove.PerformClick()
                    Else
                        frmDelay.cboDelay.SelectedIndex = iDelayIndex
                        frmDelay.cmdOK.PerformClick()
                    End If
                End Sub)
    End Sub

    ' Log Off In (Delayed) counts down in the status bar, Remove stops it, and at zero the
    ' main form's Timer1 logs off once. Timer1 is sped up so a minute passes in about a second.
    <Fact>
    Public Sub DelayedLogOffCountsDownThenLogsOffOnce()
        Dim frm = MainForm()
        ClearLog()
        Try
            LogOffIn(frm, 0)
            Assert.True(PumpUntil(Function() frm.lblLogOffIn_Text.Visible AndAlso frm.lblLogOffIn_Text.Text.StartsWith("0 h, 0 m, 5"), 3))
            LogOffIn(frm, -1)
            Assert.True(PumpUntil(Function() Not frm.lblLogOffIn_Text.Visible, 3))

            LogOffIn(frm, 0)
            frm.Timer1.Interval = 10
            Assert.True(WaitForLog("shutdown /l", 10))
            PumpUntil(Function() False, 0.5)
            Assert.Single(LogLines(), "shutdown /l")
            Assert.False(frm.lblLogOffIn_Text.Visible)
        Finally
            frm.Timer1.Interval = 1000
            LogOffIn(frm, -1)
        End Try
    End Sub

    ' Restart Windows Force after two confirmations; the Shutdown GUI's shut down and abort.
    <Fact>
    Public Sub RestartAndShutdownGui()
        Dim frm = MainForm()
        ClearLog()
        Assert.Equal(2, Answering("Yes", Sub() frm.RestartWindowsForceToolStripMenuItem.PerformClick()).Count)
        Assert.True(WaitForLog("shutdown /r /f /t 5", 5))

        Dim sName As String = Nothing
        OnModal(Sub() frm.DisplayShutdownGUIToolStripMenuItem.PerformClick(),
                Sub(f)
                    Dim frmShut = TryCast(f, TsManager.frmShutDown)
                    If frmShut Is Nothing Then Return
                    sName = frmShut.txtName.Text
                    frmShut.txtDelay.Text = "30"
                    ClickPicture(frmShut.cmdShutDown)
                    ClickPicture(frmShut.cmdAbort)
                    frmShut.Close()
                End Sub)
        Assert.Equal(frm.txtServer.Text, sName)
        Assert.True(WaitForLog("shutdown /s /f /m " & sName & " /t 30 /c Because Alex said so. /d p:0:0", 5))
        Assert.True(WaitForLog("shutdown /a", 5))
    End Sub

    ' A "No" at either confirmation, a delay that is no number or a name with a space
    ' shuts nothing down.
    <Fact>
    Public Sub NoShutdownWithoutConfirmationOrWithBadInput()
        Dim frm = MainForm()
        ClearLog()
        Assert.Single(Answering("No", Sub() frm.RestartWindowsForceToolStripMenuItem.PerformClick()))
        Dim iAsked As Integer = 0
        OnModal(Sub() frm.RestartWindowsForceToolStripMenuItem.PerformClick(),
                Sub(f)
                    iAsked += 1
                    AllControls(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = If(iAsked = 1, "Yes", "No")).PerformClick()
                End Sub)
        Assert.Equal(2, iAsked)
        OnModal(Sub() frm.DisplayShutdownGUIToolStripMenuItem.PerformClick(),
                Sub(f)
                    Dim frmShut = TryCast(f, TsManager.frmShutDown)
                    If frmShut Is Nothing Then Return
                    For Each asCase As String() In {({"PC1", "soon"}), ({"PC1", "-5"}), ({"PC 1", "30"})}
                        frmShut.txtName.Text = asCase(0)
                        frmShut.txtDelay.Text = asCase(1)
                        ClickPicture(frmShut.cmdShutDown)
                    Next
                    frmShut.Close()
                End Sub)
        PumpUntil(Function() False, 1)
        Assert.Empty(LogLines())
    End Sub

    ' Schedule Restart builds the schtasks /Create command, Delete Scheduled Task the /Delete
    ' one (schtasks is reached by a Windows path here: each call fails and is logged with its
    ' arguments, and the delete reports its failure).
    <Fact>
    Public Sub ScheduleAndDeleteARestart()
        Dim frm = MainForm()
        Dim iLog As Integer = ErrorLogText().Length
        Dim dWhen As Date
        OnModal(Sub() frm.ScheduleRestartOrShutDownToolStripMenuItem1.PerformClick(),
                Sub(f)
                    Dim frmSchedule = TryCast(f, TsManager.frmScheduleShutDown)
                    If frmSchedule Is Nothing Then Return
                    dWhen = frmSchedule.dpDate.Value
                    frmSchedule.cmdCreateScheduledTask.PerformClick()
                    frmSchedule.Close()
                End Sub)
        Dim sErrors As String = ErrorLogText(iLog)
        Assert.Equal(Now.Date.AddDays(1).AddHours(2), dWhen)
        Assert.Contains("/Create  /RU ""NT AUTHORITY\SYSTEM""  /SC Once /RL HIGHEST /F /TN Zaldatia\Scheduled_Restart_Or_ShutDown /ST 02:00", sErrors)
        Assert.Contains("/tr ""\shutdown.exe /r /f /m " & Environment.MachineName & " /t 30 /c \""Scheduled from TsManager\"" /d p:0:0 """, sErrors)

        iLog = ErrorLogText().Length
        ' "Failed to Delete the Task" (Mono draws a message box's text itself).
        Assert.Single(Answering("OK", Sub() frm.DeleteScheduledTaskToolStripMenuItem.PerformClick()))
        Assert.Contains("/Delete /F /TN Zaldatia\Scheduled_Restart_Or_ShutDown", ErrorLogText(iLog))
    End Sub

    ' Start TsManager Automatically registers the logon task and the Computer menu turns
    ' green; Remove runs schtasks /Delete (a Windows path here, logged); the menu follows the task.
    <Fact>
    Public Sub AutoStartTaskAndItsIndicator()
        Dim frm = MainForm()
        Dim sTaskFile As String = Path.Combine(TasksFolder, "tsmanager_autostart.task")
        Try
            Assert.Empty(Answering("OK", Sub() frm.StartTsManagerAutomaticallyToolStripMenuItem.PerformClick()))
            Dim asTask As String() = File.ReadAllLines(sTaskFile)
            Assert.Contains("Name=TsManager_AutoStart", asTask)
            Assert.Contains("RunLevel=Highest", asTask)
            Assert.Contains("LogonType=InteractiveToken", asTask)
            Assert.Contains("Action=" & BinFolder.TrimEnd("/"c) & "\TsManager.exe", asTask)
            Assert.Equal({"SessionStateChange RemoteConnect", "SessionStateChange ConsoleConnect", "SessionStateChange SessionUnlock", "Logon"},
                         asTask.Where(Function(s) s.StartsWith("Trigger=")).Select(Function(s) String.Join(" ", s.Substring(8).Split(" "c).Take(If(s.StartsWith("Trigger=Logon"), 1, 2)))))
            Assert.True(PumpUntil(Function() frm.ToolStripMenuComputer.BackColor = Drawing.Color.LightGreen, 3))

            Dim iLog As Integer = ErrorLogText().Length
            frm.RemoveAutoStartTaskToolStripMenuItem.PerformClick()
            Assert.Contains("/Delete /F /TN TsManager_AutoStart", ErrorLogText(iLog))
        Finally
            File.Delete(sTaskFile)
        End Try
        Assert.True(PumpUntil(Function() frm.ToolStripMenuComputer.BackColor = Drawing.SystemColors.ButtonFace, 3))
    End Sub

    ' Help > Create Desktop Icon writes the shortcut script for TsManager with Ctrl+Alt+F3
    ' and runs cscript (a Windows path here: that last call fails and is logged).
    <Fact>
    Public Sub CreateDesktopIcon()
        Dim frm = MainForm()
        Dim sScript As String = Path.Combine(Path.GetTempPath, "CreateMyIcon.vbs")
        File.Delete(sScript)
        ClearLog()
        frm.CreateDesktopIconToolStripMenuItem.PerformClick()
        Dim sText As String = File.ReadAllText(sScript)
        Assert.Contains("oWS.CreateShortcut(""" & Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "\TsManager.lnk"")", sText)
        Assert.Contains("oLink.TargetPath = """ & BinFolder.TrimEnd("/"c) & "\TsManager.exe""", sText)
        Assert.Contains("oLink.HotKey = ""Ctrl+Alt+F3""", sText)
        Assert.True(WaitForLog("cscript.exe " & sScript, 5))
        File.Delete(sScript)
    End Sub
End Class
