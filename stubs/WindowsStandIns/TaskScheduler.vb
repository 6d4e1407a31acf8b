' Stands in for the TaskScheduler library (Microsoft.Win32.TaskScheduler, Windows' task scheduler).
' Each registered task is a small text file of Key=Value lines in the folder named by
' TSMANAGER_TASKS (default: a Tasks folder in the local application data). The schtasks
' wrapper (Program.vb) uses the same folder through TaskStore.
Imports System.IO

Namespace Microsoft.Win32.TaskScheduler

    Public Enum TaskRunLevel
        LUA
        Highest
    End Enum

    Public Enum TaskLogonType
        None
        Password
        S4U
        InteractiveToken
        Group
        ServiceAccount
        InteractiveTokenOrPassword
    End Enum

    Public Enum TaskSessionStateChangeType
        ConsoleConnect = 1
        ConsoleDisconnect = 2
        RemoteConnect = 3
        RemoteDisconnect = 4
        SessionLock = 7
        SessionUnlock = 8
    End Enum

    Public Enum TaskState
        Unknown
        Disabled
        Queued
        Ready
        Running
    End Enum

    Friend Module TaskStore
        Friend Function Folder() As String
            Dim sFolder As String = Environment.GetEnvironmentVariable("TSMANAGER_TASKS")
            If String.IsNullOrEmpty(sFolder) Then sFolder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Tasks")
            Return sFolder
        End Function

        ' "\Zaldatia\Name" and "zaldatia\name" are the same task; "\" becomes %5C in the file name.
        Friend Function FileOf(sTaskPath As String) As String
            Return Path.Combine(Folder(), Uri.EscapeDataString(sTaskPath.TrimStart("\"c).ToLowerInvariant) & ".task")
        End Function

        Friend Sub Save(sTaskPath As String, oLines As IEnumerable(Of String))
            Directory.CreateDirectory(Folder())
            File.WriteAllLines(FileOf(sTaskPath), oLines)
        End Sub
    End Module

    Public Class TaskService
        Implements IDisposable

        Public ReadOnly Property RootFolder As New TaskFolder

        Public Function GetTask(taskPath As String) As Task
            If Not File.Exists(TaskStore.FileOf(taskPath)) Then Return Nothing
            Return New Task(taskPath)
        End Function

        Public Function NewTask() As TaskDefinition
            Return New TaskDefinition
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class TaskFolder
        Public Function RegisterTaskDefinition(path As String, definition As TaskDefinition) As Task
            Dim oLines As New List(Of String) From {
                "Name=" & path.TrimStart("\"c),
                "Description=" & definition.RegistrationInfo.Description,
                "RunLevel=" & definition.Principal.RunLevel.ToString,
                "LogonType=" & definition.Principal.LogonType.ToString,
                "Enabled=True"}
            For Each oAction As ExecAction In definition.Actions
                oLines.Add("Action=" & oAction.Path & If(oAction.Arguments = "", "", " " & oAction.Arguments))
            Next
            For Each oTrigger As Trigger In definition.Triggers
                oLines.Add("Trigger=" & oTrigger.ToString)
            Next
            TaskStore.Save(path, oLines)
            Return New Task(path)
        End Function
    End Class

    Public Class Task
        Private ReadOnly msPath As String

        Friend Sub New(sPath As String)
            msPath = sPath
        End Sub

        Private Function Lines() As String()
            Return File.ReadAllLines(TaskStore.FileOf(msPath))
        End Function

        Private Function Value(sKey As String) As String
            For Each sLine As String In Lines()
                If sLine.StartsWith(sKey & "=") Then Return sLine.Substring(sKey.Length + 1)
            Next
            Return ""
        End Function

        Public ReadOnly Property Name As String
            Get
                Return Value("Name").Substring(Value("Name").LastIndexOf("\"c) + 1)
            End Get
        End Property

        Public Property Enabled As Boolean
            Get
                Return Value("Enabled") <> "False"
            End Get
            Set(value As Boolean)
                TaskStore.Save(msPath, Lines.Where(Function(s) Not s.StartsWith("Enabled=")).Concat({"Enabled=" & value.ToString}))
            End Set
        End Property

        Public ReadOnly Property State As TaskState
            Get
                Return If(Enabled, TaskState.Ready, TaskState.Disabled)
            End Get
        End Property
    End Class

    Public Class TaskDefinition
        Public ReadOnly Property Principal As New TaskPrincipal
        Public ReadOnly Property RegistrationInfo As New TaskRegistrationInfo
        Public ReadOnly Property Actions As New List(Of ExecAction)
        Public ReadOnly Property Triggers As New List(Of Trigger)
    End Class

    Public Class TaskPrincipal
        Public Property RunLevel As TaskRunLevel
        Public Property LogonType As TaskLogonType
    End Class

    Public Class TaskRegistrationInfo
        Public Property Description As String = ""
    End Class

    Public Class ExecAction
        Public Property Path As String
        Public Property Arguments As String

        Public Sub New(path As String, Optional arguments As String = "")
            Me.Path = path
            Me.Arguments = arguments
        End Sub
    End Class

    Public MustInherit Class Trigger
        Public Property UserId As String
    End Class

    Public Class LogonTrigger
        Inherits Trigger

        Public Overrides Function ToString() As String
            Return "Logon " & UserId
        End Function
    End Class

    Public Class SessionStateChangeTrigger
        Inherits Trigger

        Public Property StateChange As TaskSessionStateChangeType

        Public Overrides Function ToString() As String
            Return "SessionStateChange " & StateChange.ToString & " " & UserId
        End Function
    End Class

End Namespace
