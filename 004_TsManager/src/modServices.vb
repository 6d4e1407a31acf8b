' Controls Windows services and runs helper processes. ServiceControl installs, starts, stops or
' removes a service: install and delete go through sc.exe via RunMyProcessAndReturnText and Shell,
' while start and stop use a ServiceController. Uninstall calls ServiceControl itself to stop the
' service before deleting it. Other routines read a service's status and start type from a
' ServiceController or the registry, and turn the numeric codes into names. Most routines catch
' their own exceptions, log them under this module's name and return their default value instead
' of throwing.
Imports System.DirectoryServices
Imports System.IO
Imports System.Security.Principal
Imports System.ServiceProcess

Module modServices
    ''' <summary>
    ''' Module name passed to WriteToErrorLog so log entries can be traced to these routines.
    ''' </summary>
    Private msModuleName As String = "modServices"
    ''' <summary>
    ''' Selects which action ServiceControl performs.
    ''' </summary>
    Public Enum ServiceFunction_enum
        Start_e
        Stop_e
        Install_e
        UnInstall_e
    End Enum
    ''' <summary> Run a given file with arguments and return the standardoutput and errors from that process </summary>
    Private Function RunProcessWithArgumentsAndReturnResults(ByVal FilePathToRun As String, ByVal sArguments As String, ByRef sReturnResult As String, ByRef sReturnErrors As String, Optional ByVal bShowWindow As Boolean = False) As Boolean
        ' Returns True only when the child wrote nothing to standard error. If an exception
        ' occurs, the result stays False and the ByRef strings may be left unset.
        RunProcessWithArgumentsAndReturnResults = False
        Try
            sReturnResult = ""
            Using oProc = New Process()
                oProc.StartInfo.FileName = FilePathToRun
                oProc.StartInfo.Arguments = sArguments
                oProc.StartInfo.RedirectStandardOutput = True
                oProc.StartInfo.RedirectStandardError = True
                oProc.StartInfo.UseShellExecute = False
                oProc.StartInfo.CreateNoWindow = Not bShowWindow
                oProc.Start()
                ' Standard error is read asynchronously while standard output is read to the end.
                ' Reading the two pipes one after the other could block if the child fills the
                ' error pipe while this side is still waiting on output.
                Dim oErrorsTask = oProc.StandardError.ReadToEndAsync()
                sReturnResult = oProc.StandardOutput.ReadToEnd()
                sReturnErrors = oErrorsTask.Result
            End Using
            ' This test runs before the "None" substitution below, so success depends on the raw
            ' error text.
            If sReturnErrors = "" Then
                RunProcessWithArgumentsAndReturnResults = True
            Else
                RunProcessWithArgumentsAndReturnResults = False
            End If
            ' Callers receive "None" instead of an empty string for either stream.
            If sReturnResult = "" Then sReturnResult = "None"
            If sReturnErrors = "" Then sReturnErrors = "None"
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "RunProcessWithArgumentsAndReturnResults", ex.Message, Erl())
        End Try
    End Function
    ''' <summary> Run a program and return any output back to the calling procedure. </summary>
    Public Function RunMyProcessAndReturnText(ByVal sProcToRun As String, ByVal sArgument As String, ByRef sTextReturned As String, Optional ByVal TimeOutInSeconds As Long = 5, Optional ByVal bUseShell As Boolean = False, Optional ByVal sWorkingDirectory As String = "") As Boolean
        ' Returns True once the child has started and its output has been read. The exit code is
        ' not examined, so a failing command still returns True along with whatever it printed.
        RunMyProcessAndReturnText = False
        Try
            Try
                ' The parameter is converted in place from seconds to milliseconds for
                ' WaitForExit; the default 5 becomes 5000.
                TimeOutInSeconds = TimeOutInSeconds * 1000
                Dim MyInfo As New System.Diagnostics.ProcessStartInfo
                MyInfo.FileName = sProcToRun
                If Not sWorkingDirectory.Trim = "" Then MyInfo.WorkingDirectory = sWorkingDirectory
                ' Redirecting standard output requires UseShellExecute to be False. Passing
                ' bUseShell as True makes Process.Start throw, which lands in the Catch and
                ' returns False.
                MyInfo.UseShellExecute = bUseShell
                MyInfo.Arguments = sArgument
                MyInfo.RedirectStandardOutput = True
                MyInfo.RedirectStandardError = False
                MyInfo.WindowStyle = ProcessWindowStyle.Normal
                MyInfo.CreateNoWindow = True
                Dim pProcess As Process = Process.Start(MyInfo)
                ' ReadToEnd blocks until the child closes its output. The WaitForExit timeout
                ' therefore only covers the time after output has ended.
                sTextReturned = pProcess.StandardOutput.ReadToEnd
                pProcess.WaitForExit(TimeOutInSeconds)
                pProcess.Dispose()
                pProcess = Nothing
                RunMyProcessAndReturnText = True
            Catch ex As Exception
                ' The log entry carries the program and its arguments so a failed launch can be
                ' reproduced.
                WriteToErrorLog(msModuleName, "RunMyProcessAndReturnText" & vbCrLf _
                                 & "FileName: " & sProcToRun & vbCrLf _
                                 & "Arguments: " & sArgument, ex.Message, Erl())
                RunMyProcessAndReturnText = False
            End Try
        Finally

        End Try
    End Function
    ''' <summary>
    ''' Returns True only when the requested action is confirmed. For install and uninstall, that
    ''' means sc.exe reports success. For start and stop, the service must reach the wanted status
    ''' within 30 seconds. An empty sMachineName keeps the local machine.
    ''' </summary>
    Public Function ServiceControl(ByVal ServiceName As String, ByVal MyFunction As ServiceFunction_enum, ByVal CallingForm As Form,
                                   Optional ByVal sMachineName As String = "", Optional ByVal sUserName As String = "",
                                   Optional ByVal sPassword As String = "", Optional ByVal sDisplayName As String = "",
                                   Optional ByVal sDescription As String = "") As Boolean
        ServiceControl = False
        Try
            Try
                ' The service executable is expected in this application's own folder, named after
                ' the service. The path goes through DoubleQuoteMyPath before being placed on the
                ' sc.exe command line.
                Dim sMyPath As String = DoubleQuoteMyPath(My.Application.Info.DirectoryPath & "\" & ServiceName & ".exe")
                Dim sMyWorkingDirectory As String = DoubleQuoteMyPath(My.Application.Info.DirectoryPath)
                Dim oTimeSpan As TimeSpan = TimeSpan.FromSeconds(30)
                Using MyService As New ServiceController(ServiceName)
                    If Not sMachineName = "" Then MyService.MachineName = sMachineName
                    Select Case MyFunction
                        Case ServiceFunction_enum.Install_e
                            'sc create {service name} binpath= C:\Path.exe start= auto
                            'sc config {ServiceName} obj= {accountname} password= {Password} ()
                            Dim ScParameters As String = " create " & ServiceName & " binPath= " & sMyPath & " DisplayName= """ & IIf(sDisplayName = "", ServiceName, sDisplayName) & """ start= auto"
                            Dim ScResults As String = ""
                            ' sc.exe is run by full path from the system folder. Its output is
                            ' upper-cased before the "SUCCES" check, so the match ignores case.
                            If RunMyProcessAndReturnText(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\sc.exe", ScParameters, ScResults) Then
                                If ScResults.ToUpper.Contains("SUCCES") Then
                                    ' Shell with Wait set to True blocks until sc.exe has set the
                                    ' description. Its outcome is not checked, so it does not
                                    ' change the return value.
                                    Shell("sc.exe Description " & ServiceName & " """ & sDescription & """", AppWinStyle.NormalFocus, True)

                                    ' The logon account is changed only when both user name and
                                    ' password are given. Otherwise the service keeps the account
                                    ' it was created with.
                                    If sUserName = "" Or sPassword = "" Then

                                    Else
                                        Shell("sc.exe config " & ServiceName & " obj= " & sUserName & " password= " & sPassword & "", AppWinStyle.Hide, True)
                                        ' These steps run only after the account has been
                                        ' assigned. Their results do not affect the return value.
                                        PowerShellSetExecutionPolicy()
                                        AllowLogOnAsServiceText(sUserName)
                                    End If
                                    ServiceControl = True
                                Else
                                    WriteToErrorLog(msModuleName, "ServiceControl", ScResults, Erl())
                                End If
                            Else
                                WriteToErrorLog(msModuleName, "ServiceControl", "Failed to run SC.EXE", Erl())
                            End If
                        Case ServiceFunction_enum.Start_e
                            ' A service that is already running counts as success without sending
                            ' a start request.
                            If MyService.Status = ServiceControllerStatus.Running Then
                                ServiceControl = True
                            Else
                                MyService.Start()
                                ' WaitForStatus throws System.ServiceProcess.TimeoutException if
                                ' Running is not reached within 30 seconds. The outer Catch logs
                                ' it and the result stays False.
                                MyService.WaitForStatus(ServiceControllerStatus.Running, oTimeSpan)
                            End If
                            If MyService.Status = ServiceControllerStatus.Running Then ServiceControl = True
                        Case ServiceFunction_enum.Stop_e
                            If MyService.Status = ServiceControllerStatus.Stopped Then
                                ServiceControl = True
                            Else
                                MyService.Stop()
                                MyService.WaitForStatus(ServiceControllerStatus.Stopped, oTimeSpan)
                                If MyService.Status = ServiceControllerStatus.Stopped Then ServiceControl = True
                            End If
                        Case ServiceFunction_enum.UnInstall_e
                            ' Uninstall first stops the service through a recursive call. If
                            ' stopping fails or times out, sc delete is never attempted. The
                            ' recursive call does not pass sMachineName, so it stops the service
                            ' on the local machine.
                            If ServiceControl(ServiceName, ServiceFunction_enum.Stop_e, CallingForm) Then
                                Dim ScResults As String = ""
                                If RunMyProcessAndReturnText(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\sc.exe", " delete " & ServiceName, ScResults) Then
                                    If ScResults.ToUpper.Contains("SUCCES") Then ServiceControl = True
                                End If
                            End If
                    End Select
                End Using
            Catch ex As Exception
                WriteToErrorLog(msModuleName, "ServiceControl", ex.Message, Erl())
            End Try
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Starts a program either as a one-line batch file run through Shell, or through the shell
    ''' with ProcessStartInfo. The batch path returns the value Shell gives back; the other path
    ''' returns Nothing. Exceptions are only printed to the debug output.
    ''' </summary>
    Private Function RunMyProcess(ByVal sProgram As String, ByVal sParameters As String, ByVal bWait As Boolean, ByVal AsBatchFile As Boolean, Optional ByVal WorkingDirectory As String = "", Optional ByVal iTimeOutInSeconds As Integer = 0, Optional ByVal ShowTheWindow As Boolean = True) As Object
        RunMyProcess = Nothing
        Try
            ' Seconds become milliseconds. A value of 0 means an unbounded wait when bWait is
            ' True.
            iTimeOutInSeconds = iTimeOutInSeconds * 1000
            If AsBatchFile Then
                ' The batch file has a fixed name in the temp folder, so each call overwrites the
                ' previous one.
                Dim sBatFile As String = Path.GetTempPath & "\RunAsBatchFile.bat"
                Dim sText As String = sProgram.Trim & " " & sParameters.Trim
                If WriteTextToFile(sText, sBatFile) Then
                    RunMyProcess = Shell(sBatFile, AppWinStyle.NormalFocus, True)
                End If
            Else
                Dim MyInfo As New System.Diagnostics.ProcessStartInfo
                MyInfo.UseShellExecute = True
                MyInfo.FileName = sProgram
                MyInfo.Arguments = sParameters
                If ShowTheWindow Then
                    MyInfo.WindowStyle = ProcessWindowStyle.Normal
                Else
                    MyInfo.WindowStyle = ProcessWindowStyle.Hidden
                End If
                If Not WorkingDirectory = "" Then
                    MyInfo.WorkingDirectory = WorkingDirectory
                End If
                Dim pProcess As Process = Process.Start(MyInfo)
                If bWait Then
                    If iTimeOutInSeconds = 0 Then
                        pProcess.WaitForExit()
                    Else
                        pProcess.WaitForExit(iTimeOutInSeconds)
                    End If
                    ' When a timed wait expires before the process exits, the process is killed.
                    If pProcess.HasExited Then

                    Else
                        pProcess.Kill()
                    End If
                End If
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Replaces any existing file with the given text plus a trailing CRLF. Returns False and logs
    ''' the error if deleting or writing fails.
    ''' </summary>
    Private Function WriteTextToFile(ByVal sText As String, ByVal sFile As String) As Boolean
        WriteTextToFile = False
        Try
            Dim priStream As StreamWriter
            Dim priFile As FileInfo = New FileInfo(sFile)
            If (priFile.Exists) Then priFile.Delete()
            priFile = Nothing
            priStream = File.CreateText(sFile)
            priStream.Write(sText & vbCrLf)
            priStream.Flush()
            priStream.Close()
            priStream = Nothing
            WriteTextToFile = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "WriteTextToFile", ex.Message, Erl())
            WriteTextToFile = False
        End Try
    End Function
    ''' <summary>
    ''' Fills the ByRef arguments with the service's status and start type, both as enum values and
    ''' as names. Returns True only when the status is Running. If the service cannot be opened,
    ''' reading Status throws before any argument is assigned, so all of them keep their incoming
    ''' values and False is returned.
    ''' </summary>
    Public Function ServiceIsRunning(ByVal ServiceName As String, Optional ByRef ServiceStatus As String = "", Optional ByRef ServiceStart As String = "", Optional ByRef oServiceControllerStatus As ServiceControllerStatus = Nothing, Optional ByRef oServiceStartMode As ServiceStartMode = Nothing) As Boolean
        ServiceIsRunning = False
        Dim MyService As ServiceController = Nothing
        Try
            Try
                'http://msdn.microsoft.com/en-us/library/system.serviceprocess.servicecontrollerstatus(v=vs.110).aspx
                'http://msdn.microsoft.com/en-us/library/system.serviceprocess.servicestartmode(v=vs.110).aspx
                MyService = New ServiceController(ServiceName)
                ServiceStatus = MyService.Status.ToString
                ServiceStart = MyService.StartType.ToString
                oServiceControllerStatus = MyService.Status
                oServiceStartMode = MyService.StartType

                If MyService.Status = ServiceControllerStatus.Running Then ServiceIsRunning = True
            Catch ex As Exception
                WriteToErrorLog(msModuleName, "ServiceControl", ex.Message, Erl())
            End Try
        Finally
            ' Disposing in the Finally releases the service handle on both the success and failure
            ' paths.
            If MyService IsNot Nothing Then MyService.Dispose()
            MyService = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Implicitly numbered 0 to 4, in the same order as the registry Start codes listed in
    ''' ServiceStartType and the names from ServiceStartTypeName.
    ''' </summary>
    Public Enum ServiceStartMode_e
        Boot
        System
        Automatic
        Manual
        Disabled
    End Enum
    ''' <summary>
    ''' Converts a value to a Double after removing commas and spaces; for example, "1,234 " becomes
    ''' 1234. Nothing gives 0. A non-numeric value gives ValueIfNull converted to Double, or 0 when
    ''' ValueIfNull is an empty string. If ValueIfNull cannot be converted to a number, the
    ''' assignment throws, the error is logged, and 0 is returned.
    ''' </summary>
    Public Function MakeZeroIfNull(ByVal oValue As Object, Optional ValueIfNull As Object = "") As Double
        MakeZeroIfNull = 0
        Try
            If oValue Is Nothing Then
            Else
                oValue = oValue.ToString.Replace(",", "").Replace(" ", "")
                If IsNumeric(oValue) Then
                    MakeZeroIfNull = oValue
                Else
                    If CStr(ValueIfNull) <> "" Then
                        MakeZeroIfNull = ValueIfNull
                    End If
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MakeZeroIfNull", ex.Message, Erl())
        End Try
    End Function
    Public Function ServiceStartType(ByVal sName As String) As Integer
        ServiceStartType = 0
        Try
            ' Reads the Start value from the service's registry key; for example, a stored 2
            ' returns 2. A non-numeric value yields -1 through MakeZeroIfNull. A missing key makes
            ' OpenSubKey return Nothing, the chained call throws, and the function logs the error
            ' and returns 0.
            ServiceStartType = MakeZeroIfNull(My.Computer.Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\services\" & sName).GetValue("Start").ToString, -1)

            If ServiceStartType = -1 Then

            Else

            End If

            '0 – Boot
            '1 – System
            '2 – Automatic
            '3 – Manual
            '4 – Disabled
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ServiceStartType", ex.Message, Erl())
        End Try
    End Function
    ''' <summary> Set the start up mode </summary>
    Public Function SetServiceStartType(ByVal sName As String, ByVal StartMode As String) As Boolean
        ' Runs sc config with the mode text as given (for example "auto" or "demand") and waits
        ' for it to finish. Returns True whenever Shell does not throw; sc's own result is not
        ' read.
        SetServiceStartType = False
        Try
            Dim sCmd As String = "sc config " & sName & " start= " & StartMode
            Shell(sCmd, AppWinStyle.Hide, True)

            SetServiceStartType = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetServiceStartType", ex.Message, Erl())
        End Try
    End Function
    ''' <summary> Get the name of the start up mode </summary>
    Public Function ServiceStartTypeName(ByVal iStartup As Integer) As String
        ' Maps the registry Start codes 0 to 4 to names. Any other value, including the -1 that
        ' ServiceStartType can return, gives "UnKnown".
        ServiceStartTypeName = ""
        Try
            Select Case iStartup
                Case 0
                    ServiceStartTypeName = "Boot"
                Case 1
                    ServiceStartTypeName = "System"
                Case 2
                    ServiceStartTypeName = "Automatic"
                Case 3
                    ServiceStartTypeName = "Manual"
                Case 4
                    ServiceStartTypeName = "Disabled"
                Case Else
                    ServiceStartTypeName = "UnKnown"
            End Select
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ServiceStartTypeName", ex.Message, Erl())
        End Try
    End Function
    ''' <summary> Get the name of the CURRENT status of the service </summary>
    Public Function ServiceStartName(ByVal iStart As Integer) As String
        ' Maps codes 0 to 7 to status names, and any other value to "UnKnown". This table is
        ' separate from the ServiceControllerStatus enum that ServiceIsRunning reads.
        ServiceStartName = ""
        Try
            Select Case iStart
                Case 0
                    ServiceStartName = "Boot"
                Case 1
                    ServiceStartName = "Stopped"
                Case 2
                    ServiceStartName = "Start Pending"
                Case 3
                    ServiceStartName = "Stop Pending"
                Case 4
                    ServiceStartName = "Running"
                Case 5
                    ServiceStartName = "Continue Pending"
                Case 6
                    ServiceStartName = "Pause Pending"
                Case 7
                    ServiceStartName = "Paused"
                Case Else
                    ServiceStartName = "UnKnown"
            End Select
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ServiceStartTypeName", ex.Message, Erl())
        End Try
    End Function
End Module
