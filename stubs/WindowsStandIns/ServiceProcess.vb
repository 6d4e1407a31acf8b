' Stands in for System.ServiceProcess (Windows services), which Mono does not implement.
' A service is the registry key HKLM\SYSTEM\CurrentControlSet\Services\NAME: "Start" as Windows
' keeps it (2 Automatic, 3 Manual, 4 Disabled) and this stand-in's own "StandInStatus"
' (1 Stopped, 4 Running; none = Stopped). No key: the service does not exist.
Imports Microsoft.Win32

Namespace System.ServiceProcess

    Public Enum ServiceControllerStatus
        Stopped = 1
        Running = 4
    End Enum

    Public Enum ServiceStartMode
        Boot
        System
        Automatic
        Manual
        Disabled
    End Enum

    Public Class ServiceController
        Inherits ComponentModel.Component

        Public Property ServiceName As String
        Public Property MachineName As String = "."

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            ServiceName = name
        End Sub

        Friend Shared Function OpenKey(sName As String, bWritable As Boolean) As RegistryKey
            DropCachedKey(sName)
            Dim oKey As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\" & sName, bWritable)
            If oKey Is Nothing Then Throw New InvalidOperationException("Service " & sName & " was not found on computer '" & "." & "'.")
            Return oKey
        End Function

        ''' <summary>Mono keeps each registry key that a process has read in memory for the life of the
        ''' process. The cached copy of the service's key is dropped, so that what another process (the
        ''' sc stand-in) changed is read here, and read again by the program's own registry calls.</summary>
        Private Shared Sub DropCachedKey(sName As String)
            Dim oType As Type = GetType(RegistryKey).Assembly.GetType("Microsoft.Win32.KeyHandler")
            If oType Is Nothing Then Return
            Dim oTable As Collections.Hashtable = oType.GetField("dir_to_handler", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
            SyncLock oType
                For Each sDir As String In oTable.Keys.Cast(Of String).ToList
                    If sDir.ToLower.EndsWith("/services/" & sName.ToLower) Then oTable.Remove(sDir)
                Next
            End SyncLock
        End Sub

        Public ReadOnly Property Status As ServiceControllerStatus
            Get
                Using oKey As RegistryKey = OpenKey(ServiceName, False)
                    Return CType(oKey.GetValue("StandInStatus", ServiceControllerStatus.Stopped), ServiceControllerStatus)
                End Using
            End Get
        End Property

        Public ReadOnly Property StartType As ServiceStartMode
            Get
                Using oKey As RegistryKey = OpenKey(ServiceName, False)
                    Return CType(oKey.GetValue("Start", ServiceStartMode.Manual), ServiceStartMode)
                End Using
            End Get
        End Property

        ' Status is read afresh (from the store) each time, so there is nothing to refresh.
        Public Sub Refresh()
        End Sub

        Public Sub Start()
            If StartType = ServiceStartMode.Disabled Then Throw New InvalidOperationException("Cannot start service " & ServiceName & " on computer '.': the service is disabled.")
            SetStatus(ServiceControllerStatus.Running)
        End Sub

        Public Sub [Stop]()
            SetStatus(ServiceControllerStatus.Stopped)
        End Sub

        Private Sub SetStatus(eStatus As ServiceControllerStatus)
            Using oKey As RegistryKey = OpenKey(ServiceName, True)
                oKey.SetValue("StandInStatus", CInt(eStatus), RegistryValueKind.DWord)
                oKey.Flush()
            End Using
        End Sub

        Public Sub WaitForStatus(desiredStatus As ServiceControllerStatus, timeout As TimeSpan)
            Dim dEnd As Date = Now + timeout
            Do Until Status = desiredStatus
                If Now > dEnd Then Throw New TimeoutException("Time out has expired and the operation has not been completed.")
                Threading.Thread.Sleep(250)
            Loop
        End Sub
    End Class

End Namespace
