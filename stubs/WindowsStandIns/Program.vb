' Stands in for the Windows commands whose effect the programs read back: sc (service start
' type in the registry, service running state) and schtasks (the task store of the Task
' Scheduler stand-in). stubs/commands/_windows_command runs this as: WindowsStandIns.exe sc|schtasks ARGS...
Imports System.IO
Imports Microsoft.Win32
Imports Microsoft.Win32.TaskScheduler
Imports System.ServiceProcess

Module Program
    Function Main(args As String()) As Integer
        If args.Length = 0 Then Return 0
        Try
            Select Case args(0).ToLowerInvariant
                Case "sc" : Return Sc(args.Skip(1).ToArray)
                Case "schtasks" : Return SchTasks(args.Skip(1).ToArray)
            End Select
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

    ' sc config NAME start= auto|demand|disabled, sc start NAME, sc stop NAME.
    Private Function Sc(args As String()) As Integer
        If args.Length < 2 Then Return 0
        Select Case args(0).ToLowerInvariant
            Case "config"
                For i As Integer = 2 To args.Length - 1
                    Dim sValue As String = Nothing
                    If args(i).ToLowerInvariant = "start=" AndAlso i < args.Length - 1 Then sValue = args(i + 1)
                    If args(i).ToLowerInvariant.StartsWith("start=") AndAlso args(i).Length > 6 Then sValue = args(i).Substring(6)
                    If sValue Is Nothing Then Continue For
                    Dim iStart As Integer = Array.IndexOf({"boot", "system", "auto", "demand", "disabled"}, sValue.ToLowerInvariant)
                    If sValue.ToLowerInvariant = "delayed-auto" Then iStart = 2
                    If iStart < 0 Then Return 1
                    Using oKey As RegistryKey = Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Services\" & args(1))
                        oKey.SetValue("Start", iStart, RegistryValueKind.DWord)
                        oKey.Flush()
                    End Using
                Next
            Case "start"
                Using oService As New ServiceController(args(1))
                    oService.Start()
                End Using
            Case "stop"
                Using oService As New ServiceController(args(1))
                    oService.Stop()
                End Using
        End Select
        Return 0
    End Function

    ' schtasks /Create ... /TN name ... /TR command, /Delete /TN name, /Query [/TN name]
    ' (1 when the task is absent).
    Private Function SchTasks(args As String()) As Integer
        ' A switch's value is every word up to the next switch (Mono splits quoted Windows arguments).
        Dim sSwitchNames() As String = "CREATE DELETE QUERY CHANGE RUN END S U P RU RP SC MO D M I TN TR ST RI ET DU K SD ED IT NP Z F RL DELAY XML V1 FO NH V".Split(" "c)
        Dim oSwitches As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim sSwitch As String = Nothing
        For Each sArg As String In args
            If sArg.StartsWith("/") AndAlso sSwitchNames.Contains(sArg.Substring(1).ToUpperInvariant) Then
                sSwitch = sArg.Substring(1)
                oSwitches(sSwitch) = ""
            ElseIf sSwitch IsNot Nothing Then
                oSwitches(sSwitch) = (oSwitches(sSwitch) & " " & sArg).Trim
            End If
        Next
        Dim sName As String = If(oSwitches.ContainsKey("TN"), oSwitches("TN"), "")
        If oSwitches.ContainsKey("Create") Then
            Dim oLines As New List(Of String) From {
                "Name=" & sName.TrimStart("\"c),
                "Description=",
                "RunLevel=" & If(oSwitches.ContainsKey("RL") AndAlso oSwitches("RL").ToUpperInvariant = "HIGHEST", TaskRunLevel.Highest, TaskRunLevel.LUA).ToString,
                "LogonType=" & If(oSwitches.ContainsKey("RP"), TaskLogonType.Password, If(oSwitches.ContainsKey("RU"), TaskLogonType.ServiceAccount, TaskLogonType.InteractiveToken)).ToString,
                "Enabled=True",
                "Action=" & If(oSwitches.ContainsKey("TR"), oSwitches("TR"), ""),
                "Trigger=" & String.Join(" ", From s In {"SC", "MO", "D", "ST", "SD", "RI", "DU"} Where oSwitches.ContainsKey(s) Select "/" & s & " " & oSwitches(s))}
            TaskStore.Save(sName, oLines)
        ElseIf oSwitches.ContainsKey("Delete") Then
            If Not File.Exists(TaskStore.FileOf(sName)) Then Return 1
            File.Delete(TaskStore.FileOf(sName))
        ElseIf oSwitches.ContainsKey("Query") AndAlso sName <> "" Then
            If Not File.Exists(TaskStore.FileOf(sName)) Then Return 1
        End If
        Return 0
    End Function
End Module
