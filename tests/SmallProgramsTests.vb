' Tests of DelayedLogOff, Run64 and CheckReboot, through their own forms and command lines.
Imports Microsoft.Win32

Public Class DelayedLogOffTests
    <Theory>
    <InlineData(0, "shutdown /l")>
    <InlineData(1, "rundll32.exe user32.dll,LockWorkStation")>
    <InlineData(2, "shutdown /s /f /t 10 /c Shutdown In 10 Seconds")>
    <InlineData(3, "shutdown /r /f /t 10 /c Restart In 10 Seconds")>
    Public Sub CommandLineCountsDownAndRunsTheChosenAction(iCommand As Integer, sExpected As String)
        ClearLog()
        Dim p As Process = StartProgram("DelayedLogOff.exe", "seconds=2 command=" & iCommand)
        Try
            Assert.True(WaitForLog(sExpected, 20), String.Join("|", LogLines()))
        Finally
            StopProgram(p)
        End Try
    End Sub

    <Theory>
    <InlineData("seconds=abc command=0")>
    <InlineData("seconds command=0")>
    Public Sub NonNumericOrMissingSecondsLeavesItWaiting(sArguments As String)
        ClearLog()
        Dim p As Process = StartProgram("DelayedLogOff.exe", sArguments)
        Try
            Threading.Thread.Sleep(5000)
            Assert.Empty(LogLines())
        Finally
            StopProgram(p)
        End Try
    End Sub

    <Fact>
    Public Sub StartStopTogglesAndCancelsASentRestart()
        ClearLog()
        Dim frm As New DelayedLogOff.frmMain
        frm.Show()
        Assert.Equal("Waiting...", frm.lblStatus.Text)
        frm.cmdStartCountDown.PerformClick()
        Assert.True(frm.Timer2.Enabled)
        frm.cmdStartCountDown.PerformClick()
        Assert.False(frm.Timer2.Enabled)
        Assert.Equal("Start Count Down", frm.cmdStartCountDown.Text)

        frm.optRestart.Checked = True
        frm.txtSeconds.Text = "1"
        frm.cmdStartCountDown.PerformClick()
        Assert.True(WaitForLog("shutdown /r /f /t 10 /c Restart In 10 Seconds", 10))
        Assert.Equal("Cancel Restart", frm.cmdStartCountDown.Text)
        frm.cmdStartCountDown.PerformClick()
        Assert.True(WaitForLog("shutdown /a", 10))
        Assert.Equal("Start Count Down", frm.cmdStartCountDown.Text)
        frm.Hide()
    End Sub
End Class

Public Class Run64Tests
    <Fact>
    Public Sub CommandLineRunsTheProgramAndWritesItsOutput()
        Dim p As Process = StartProgram("Run64.exe", "/bin/echo ""hello from run64""")
        Dim sOut As String = p.StandardOutput.ReadToEnd()
        StopProgram(p)
        Assert.Contains("hello from run64", sOut)
    End Sub

    <Fact>
    Public Sub AProgramThatFillsItsErrorPipeStillEnds()
        ' More error output than a pipe holds, written before the program closes its output.
        Dim p As Process = StartProgram("Run64.exe", "/bin/sh ""-c 'head -c 200000 /dev/zero >&2; echo done'""")
        Dim bEnded As Boolean = p.WaitForExit(20000)
        StopProgram(p)
        Assert.True(bEnded)
    End Sub

    <Fact>
    Public Sub FormRunsTheProgramAndShowsTheBitness()
        Dim frm As New Run64.frmMain
        frm.Show()
        Assert.Equal(If(IntPtr.Size = 8, "64 bit", "32 bit"), frm.lblArchitecture.Text)
        Dim oldOut As TextWriter = Console.Out
        Dim sw As New StringWriter
        Console.SetOut(sw)
        Try
            frm.txtRun.Text = "/bin/echo"
            frm.txtArguments.Text = "from the form"
            frm.btnRun.PerformClick()
        Finally
            Console.SetOut(oldOut)
        End Try
        Assert.Contains("from the form", sw.ToString())
        frm.Close()
    End Sub
End Class

Public Class CheckRebootTests
    Private Const msKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsUpdate\Auto Update"

    ''' <summary>Mono's registry keeps key names in lower case: the key is laid in the case Windows keeps.</summary>
    Private Shared Sub SetRestartRequired(bPresent As Boolean)
        Registry.LocalMachine.CreateSubKey(msKey).Close()
        For Each sStore As String In {"/etc/mono/registry/LocalMachine", Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/.mono/registry/LocalMachine"}
            Dim sDir As String = Path.Combine(sStore, msKey.ToLower.Replace("\", "/"), "RebootRequired")
            If Directory.Exists(sDir) Then Directory.Delete(sDir, True)
            If bPresent AndAlso Directory.Exists(Path.GetDirectoryName(sDir)) Then Directory.CreateDirectory(sDir)
        Next
    End Sub

    Private Shared Function ShortCountDown() As CheckReboot.frmMain
        Dim frm As New CheckReboot.frmMain
        GetType(CheckReboot.frmMain).GetField("miSeconds", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(frm, 2)
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub PendingRestartIsShownAndTheCountDownRestarts()
        ClearLog()
        SetRestartRequired(True)
        Try
            Dim frm As CheckReboot.frmMain = ShortCountDown()
            Assert.True(PumpUntil(Function() frm.lblRestartRequired.Text = "A Restart is Required", 5))
            Assert.True(WaitForLog("shutdown /r /f /t 5", 10))
            Assert.True(PumpUntil(Function() frm.IsDisposed OrElse Not frm.Visible, 5))
        Finally
            SetRestartRequired(False)
        End Try
    End Sub

    <Fact>
    Public Sub WithoutAPendingRestartTheCountDownClosesAndRunsNothing()
        ClearLog()
        SetRestartRequired(False)
        Dim frm As CheckReboot.frmMain = ShortCountDown()
        Assert.True(PumpUntil(Function() frm.IsDisposed OrElse Not frm.Visible, 10))
        Assert.Equal("No Restart Required At This Time", frm.lblRestartRequired.Text)
        Assert.Empty(LogLines())
    End Sub
End Class
