' Shared helpers of the tests: the Windows command stand-ins and their log, message pumping
' and starting a program of this build under Mono.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestEnv
    ''' <summary>The Windows command stand-ins go first on PATH, so no real command is reached; the
    ''' stand-ins' files default to the temp folder.</summary>
    Public ReadOnly Property BinFolder As String = Path.GetDirectoryName(GetType(TestEnv).Assembly.Location)

    Sub New()
        Dim sCommands As String = Path.GetFullPath(Path.Combine(BinFolder, "..", "..", "..", "..", "stubs", "commands"))
        Environment.SetEnvironmentVariable("PATH", sCommands & ":" & Environment.GetEnvironmentVariable("PATH"))
        For Each sName As String In {"WINDOWS_COMMANDS_LOG", "TSMANAGER_SESSIONS", "TSMANAGER_TASKS"}
            If String.IsNullOrEmpty(Environment.GetEnvironmentVariable(sName)) Then
                Environment.SetEnvironmentVariable(sName, Path.Combine(Path.GetTempPath(), "tests-" & sName.ToLower))
            End If
        Next
    End Sub

    Public ReadOnly Property CommandsLog As String
        Get
            Return Environment.GetEnvironmentVariable("WINDOWS_COMMANDS_LOG")
        End Get
    End Property

    Public Sub ClearLog()
        File.WriteAllText(CommandsLog, "")
    End Sub

    Public Function LogLines() As String()
        If Not File.Exists(CommandsLog) Then Return New String() {}
        Return File.ReadAllLines(CommandsLog)
    End Function

    ''' <summary>Pumps the message loop until the condition holds or the time is out.</summary>
    Public Function PumpUntil(bDone As Func(Of Boolean), dSeconds As Double) As Boolean
        Dim dEnd As Date = Now.AddSeconds(dSeconds)
        Do
            Application.DoEvents()
            If bDone() Then Return True
            Threading.Thread.Sleep(20)
        Loop While Now < dEnd
        Return bDone()
    End Function

    Public Function WaitForLog(sLine As String, dSeconds As Double) As Boolean
        Return PumpUntil(Function() LogLines().Contains(sLine), dSeconds)
    End Function

    ''' <summary>Starts one of the programs of this build with Mono, as a user starts it.</summary>
    Public Function StartProgram(sExe As String, sArguments As String) As Process
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(BinFolder, sExe) & """ " & sArguments)
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Return Process.Start(psi)
    End Function

    Public Sub StopProgram(p As Process)
        Try
            If Not p.HasExited Then p.Kill()
        Catch ex As ComponentModel.Win32Exception
            ' It ended between the check and the kill.
        End Try
        p.WaitForExit()
    End Sub
End Module
