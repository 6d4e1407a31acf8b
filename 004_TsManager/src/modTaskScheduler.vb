' Creates, deletes and looks up Windows scheduled tasks. TaskScheduler and DeleteScheduledTask
' build SCHTASKS command lines for tasks kept under one fixed task folder, and FormatMyCommand
' quotes the program path for the /TR argument. Creation runs through Shell, while
' DeleteScheduledTask captures SCHTASKS output through RunMyProcessAndReturnText. The two
' existence checks query the Task Scheduler library's TaskService by path instead. Errors are
' logged under this module's name rather than thrown.
Imports System.IO
Imports Microsoft.Win32.TaskScheduler

Module modTaskScheduler
    Private msModuleName As String = "modTaskScheduler"
    Public Enum ScheduleFrequency
        Minute
        Hourly
        Daily
        Weekly
        Monthly
        Once
        OnStart
        OnLogon
        OnIdle
        OnEvent
    End Enum
    Public Enum TaskSchedulerFunction_e
        Create
        Delete
        Query
        Change
        Run
        End_e
        ShowSid
    End Enum
    ''' <summary> Create a task in the SCHEDULER </summary>
    Public Function TaskScheduler(ByVal TaskName As String, ByVal TaskToRun As String,
                                  Optional ByVal sArguments As String = "",
                                  Optional ByVal MyFunction As TaskSchedulerFunction_e = TaskSchedulerFunction_e.Create,
                                  Optional ByVal RunEvery As Integer = 3, Optional ByVal UserName As String = "NT AUTHORITY\SYSTEM",
                                  Optional ByVal UserPassword As String = "") As Boolean
        TaskScheduler = False
        Try

            ' RunEvery is an index into fixed repeat intervals in minutes: 0 gives 1, 1 gives 5, 2
            ' gives 10, 3 gives 15, 4 gives 30 and 5 gives 60. Any other index falls back to 15.
            Dim iRunEvery As Integer = 15
            Select Case RunEvery
                Case 0
                    iRunEvery = 1
                Case 1
                    iRunEvery = 5
                Case 2
                    iRunEvery = 10
                Case 3
                    iRunEvery = 15
                Case 4
                    iRunEvery = 30
                Case 5
                    iRunEvery = 60
                Case Else
                    iRunEvery = 15
            End Select
            Dim sCmd As String = ""
            ' Only Create and Delete build a command. For the other functions sCmd stays empty,
            ' and the exception Shell raises is caught and logged.
            Select Case MyFunction
                Case TaskSchedulerFunction_e.Create
                    If UserPassword.Trim = "" Then
                        ' Without a password the task always runs as SYSTEM, whatever UserName
                        ' says. It runs daily, repeats every iRunEvery minutes and lasts 23:59
                        ' (midnight plus 1439 minutes, formatted HH:mm), with the highest run
                        ' level. /F replaces any existing task of the same name.
                        sCmd = "SCHTASKS /Create /RU ""NT AUTHORITY\SYSTEM"" /SC DAILY /RI " & iRunEvery & " /DU " & Format(DateAdd(DateInterval.Minute, 1439, CDate("00:00:00")), "HH:mm") & " /RL HIGHEST /K /F /TN Zaldatia\" & TaskName & " /TR " & FormatMyCommand(TaskToRun, sArguments)
                    Else
                        'local machine with u/p
                        Dim i As Integer = Format(Now(), "mm")
                        ' With a password, the start time is the next minute past midnight, based
                        ' on the current minute. For example, at minute 41 the task starts at
                        ' 00:42:00, and at minute 58 or 59 it starts at 00:01:00.
                        If i < 58 Then
                            i = i + 1
                        Else
                            i = 1
                        End If
                        Dim sMyMin = Format(i, "00")
                        sCmd = "SCHTASKS /Create /S " & My.Computer.Name & " /RU """ & UserName & """ /RP " & UserPassword & " /SC DAILY /ST 00:" & sMyMin & ":00 /RI " & iRunEvery & " /DU 23:59 /RL HIGHEST /K /F /TN Zaldatia\" & TaskName & " /TR " & FormatMyCommand(TaskToRun, sArguments)
                    End If
                Case TaskSchedulerFunction_e.Delete
                    sCmd = "SCHTASKS /Delete /F /TN Zaldatia\" & TaskName
            End Select

            ' Shell waits up to 3000 milliseconds for SCHTASKS to finish.
            Shell(sCmd, AppWinStyle.Hide, True, 3000)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TaskScheduler", ex.Message, Erl())
        End Try
    End Function
    ''' <summary>
    ''' Puts backslash-escaped quotes around the program path for the /TR value, then appends the
    ''' trimmed arguments. For example, C:\A B\x.exe with "-r" gives "\"C:\A B\x.exe\" -r. A path
    ''' that FileInfo rejects makes the constructor throw, and an empty string is returned.
    ''' </summary>
    Public Function FormatMyCommand(ByVal sEXE As String, ByVal sArg As String) As String
        FormatMyCommand = ""
        Try
            Dim sCmd As String = ""
            Dim fiEXE As New System.IO.FileInfo(sEXE)
            Dim sTRueName As String = fiEXE.FullName
            If sEXE.Contains(" ") Then

            End If
            sCmd = """\""" & sEXE & "\"""
            If sArg.Trim = "" Then

            Else
                sCmd = sCmd & " " & sArg.Trim
            End If

            FormatMyCommand = sCmd
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FormatMyCommand", ex.Message, Erl())

        End Try
    End Function
    Public Function DeleteScheduledTask(ByRef sReturn As String, Optional ByVal sTaskName As String = "") As Boolean
        DeleteScheduledTask = False
        Try
            ' An empty name falls back to gsTaskName.
            If sTaskName = "" Then sTaskName = gsTaskName
            Dim sFile As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System) & "\SCHTASKS.exe"

            Dim sArguments As String = " /Delete /F /TN Zaldatia\" & sTaskName
            ' Returns True only when SCHTASKS started and printed something on standard output, so
            ' sReturn carries its message to the caller. Error output is not redirected and never
            ' reaches sReturn.
            If RunMyProcessAndReturnText(sFile, sArguments, sReturn) Then
                If sReturn = "" Then
                Else
                    DeleteScheduledTask = True
                End If
            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteScheduledTask", ex.Message, Erl())
        End Try
    End Function
    ''' <summary>
    ''' Looks up the task by name under the root of the local Task Scheduler. Returns False when
    ''' GetTask gives Nothing or the lookup throws.
    ''' </summary>
    Public Function MyTaskExists(ByVal sFileName) As Boolean
        MyTaskExists = False
        Try
            Using ts As New TaskService()
                Dim t As Task = ts.GetTask("\" & sFileName)
                If t Is Nothing Then
                    MyTaskExists = False
                Else
                    MyTaskExists = True
                End If
            End Using
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MyTaskExists", ex.Message, Erl())

        End Try

    End Function
    Public Function ScheduledTaskExists(ByVal sScheduleTaskName As String, Optional ByRef MyTask As Task = Nothing) As Boolean
        ScheduledTaskExists = False
        Try
            ' Strips one leading backslash so that "\Folder\Job" and "Folder\Job" both look up
            ' "\Folder\Job". An empty name makes Substring throw, which is logged, and False is
            ' returned.
            If sScheduleTaskName.Substring(0, 1) = "\" Then sScheduleTaskName = sScheduleTaskName.Substring(1)
            Using s As New TaskService()
                ' The task found is handed back through MyTask even though its TaskService is
                ' disposed when this Using block ends.
                MyTask = s.GetTask("\" & sScheduleTaskName)
                If MyTask Is Nothing Then
                Else
                    ScheduledTaskExists = True
                End If
            End Using
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ScheduledTaskExists", ex.Message, Erl())

        End Try
    End Function
End Module
