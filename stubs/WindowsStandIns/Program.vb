' Stands in for the Windows commands whose effect the programs read back: sc (service start
' type in the registry, service running state), schtasks (the task store of the Task
' Scheduler stand-in) and query user (the sessions of the Cassia stand-in).
' stubs/commands/_windows_command runs this as: WindowsStandIns.exe sc|schtasks|query ARGS...
' "WindowsStandIns.exe hardware" lays the processor and BIOS keys that Windows keeps in its
' registry, from this machine.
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
                Case "query" : Return Query(args.Skip(1).ToArray)
                Case "hardware" : Return Hardware()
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

    ' query user: one row a session that has a user, at Windows' fixed columns, CRLF line ends.
    Private Function Query(args As String()) As Integer
        If args.Length = 0 OrElse args(0).ToLowerInvariant <> "user" Then Return 1
        Dim oOut As New Text.StringBuilder(" USERNAME              SESSIONNAME        ID  STATE   IDLE TIME  LOGON TIME" & vbCrLf)
        For Each oSession As Cassia.ITerminalServicesSession In New Cassia.TerminalServicesManager().GetRemoteServer("").GetSessions()
            If oSession.UserName = "" Then Continue For
            Dim oIdle As TimeSpan = oSession.IdleTime
            Dim sIdle As String = If(oIdle.TotalMinutes < 1, ".", If(oIdle.Days > 0, oIdle.Days & "+", "") &
                                     If(oIdle.TotalHours >= 1, oIdle.Hours & ":" & oIdle.Minutes.ToString("00"), CStr(oIdle.Minutes)))
            Dim sLogon As String = If(oSession.LoginTime Is Nothing, "", oSession.LoginTime.Value.ToString("M/d/yyyy h:mm tt", Globalization.CultureInfo.InvariantCulture))
            oOut.Append(" " & oSession.UserName.PadRight(22) & oSession.WindowStationName.PadRight(17) & CStr(oSession.SessionId).PadLeft(4) & "  " &
                        If(oSession.ConnectionState = Cassia.ConnectionState.Active, "Active", "Disc").PadRight(6) & sIdle.PadLeft(11) & "  " & sLogon & vbCrLf)
        Next
        Console.Out.Write(oOut.ToString)
        Return 0
    End Function

    ' HARDWARE\DESCRIPTION\System: CentralProcessor\N for each processor of /proc/cpuinfo, and BIOS
    ' from /sys/class/dmi/id where present. Mono's value names are case-sensitive: ~MHz is written
    ' as TsManager reads it, ~mhz.
    Private Function Hardware() As Integer
        Dim oProcessors As New List(Of Dictionary(Of String, String))
        For Each sLine As String In File.ReadAllLines("/proc/cpuinfo")
            Dim iColon As Integer = sLine.IndexOf(":"c)
            If iColon < 0 Then Continue For
            Dim sName As String = sLine.Substring(0, iColon).Trim
            If sName = "processor" Then oProcessors.Add(New Dictionary(Of String, String))
            If oProcessors.Count > 0 Then oProcessors.Last()(sName) = sLine.Substring(iColon + 1).Trim
        Next
        Registry.LocalMachine.DeleteSubKeyTree("HARDWARE\DESCRIPTION\System\CentralProcessor", False)
        For i As Integer = 0 To oProcessors.Count - 1
            Dim oCpu As Dictionary(Of String, String) = oProcessors(i)
            Dim Field As Func(Of String, String) = Function(sName) If(oCpu.ContainsKey(sName), oCpu(sName), "")
            ' Arm has no "model name": its board or its implementer and part name it instead.
            Dim sNameString As String = {"model name", "Model", "Hardware", "cpu model", "uarch"}.Select(Field).FirstOrDefault(Function(s) s <> "")
            Dim sArm As String = String.Join(" ", From sName In {"CPU implementer", "CPU architecture", "CPU variant", "CPU part", "CPU revision"} Where Field(sName) <> "" Select sName & " " & Field(sName))
            If sNameString Is Nothing Then sNameString = If(sArm <> "", sArm, "Processor " & i)
            Dim sIdentifier As String = sNameString
            If Field("cpu family") <> "" Then
                sIdentifier = If(Field("vendor_id") = "GenuineIntel", "Intel64", If(Field("vendor_id") = "AuthenticAMD", "AMD64", Field("vendor_id"))) &
                              " Family " & Field("cpu family") & " Model " & Field("model") & " Stepping " & Field("stepping")
            ElseIf Field("CPU architecture") <> "" Then
                sIdentifier = "ARMv" & Field("CPU architecture") & " Family " & Field("CPU architecture") & " Model " & Field("CPU part").Replace("0x", "").ToUpperInvariant & " Revision " & Field("CPU revision")
            End If
            Dim dMhz As Double = 0
            Dim sMaxFreq As String = "/sys/devices/system/cpu/cpu" & i & "/cpufreq/cpuinfo_max_freq"
            If Field("cpu MHz") <> "" Then
                dMhz = Double.Parse(Field("cpu MHz"), Globalization.CultureInfo.InvariantCulture)
            ElseIf File.Exists(sMaxFreq) Then
                dMhz = Double.Parse(File.ReadAllText(sMaxFreq).Trim, Globalization.CultureInfo.InvariantCulture) / 1000
            End If
            Using oKey As RegistryKey = Registry.LocalMachine.CreateSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\" & i)
                oKey.SetValue("ProcessorNameString", sNameString)
                oKey.SetValue("Identifier", sIdentifier)
                oKey.SetValue("~mhz", CInt(Math.Round(dMhz)), RegistryValueKind.DWord)
                oKey.Flush()
            End Using
        Next
        Using oKey As RegistryKey = Registry.LocalMachine.CreateSubKey("HARDWARE\DESCRIPTION\System\BIOS")
            For Each sPair As String() In {({"SystemProductName", "product_name"}), ({"SystemManufacturer", "sys_vendor"})}
                Dim sFile As String = "/sys/class/dmi/id/" & sPair(1)
                If File.Exists(sFile) Then oKey.SetValue(sPair(0), File.ReadAllText(sFile).Trim)
            Next
            oKey.Flush()
        End Using
        Return 0
    End Function
End Module
