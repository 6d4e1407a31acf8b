' Stands in for System.Management (WMI queries), which Mono does not implement.
' Answers the classes the program queries from this machine: Win32_UserAccount (/etc/passwd),
' Win32_NetworkAdapterConfiguration (network interfaces), Win32_Process (/proc),
' Win32_PerfFormattedData_PerfProc_Process (processor use of each process) and Win32_Printer
' (none). A simple "WHERE Property = value" is honoured; any other class gives no rows.
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Text.RegularExpressions

Namespace System.Management

    Public Class ManagementObject
        Inherits ComponentModel.Component

        Friend ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return Properties(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
        Implements IDisposable

        ' The rows are plain objects here; there is no query to release.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Inherits ComponentModel.Component

        Private ReadOnly msQuery As String

        ' Processor times of the last Win32_PerfFormattedData_PerfProc_Process query, to measure from.
        Private Shared moLastCpu As New Dictionary(Of Integer, TimeSpan)
        Private Shared mdLastCpuTime As Date

        Public Sub New(queryString As String)
            msQuery = queryString
        End Sub

        Public Sub New(scope As String, queryString As String)
            msQuery = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim oResult As New ManagementObjectCollection
            Dim m As Match = Regex.Match(msQuery, "FROM\s+(\w+)(?:\s+WHERE\s+(\w+)\s*=\s*(?:'((?:\\.|[^'])*)'|""([^""]*)""|(\S+)))?", RegexOptions.IgnoreCase)
            If Not m.Success Then Return oResult
            For Each oRow As ManagementObject In Rows(m.Groups(1).Value.ToLowerInvariant)
                If m.Groups(2).Success Then
                    Dim sWanted As String = Regex.Replace(m.Groups(3).Value, "\\(.)", "$1") & m.Groups(4).Value & m.Groups(5).Value
                    If Not oRow.Properties.ContainsKey(m.Groups(2).Value) OrElse
                       Not String.Equals(CStr(oRow(m.Groups(2).Value)), sWanted, StringComparison.OrdinalIgnoreCase) Then Continue For
                End If
                oResult.Add(oRow)
            Next
            Return oResult
        End Function

        Private Shared Function Row(ParamArray oNamesAndValues() As Object) As ManagementObject
            Dim oRow As New ManagementObject
            For i As Integer = 0 To oNamesAndValues.Length - 1 Step 2
                oRow.Properties(CStr(oNamesAndValues(i))) = oNamesAndValues(i + 1)
            Next
            Return oRow
        End Function

        Private Shared Iterator Function Rows(sClass As String) As IEnumerable(Of ManagementObject)
            Select Case sClass
                Case "win32_useraccount"
                    For Each sLine As String In File.ReadAllLines("/etc/passwd")
                        If sLine.Contains(":") Then Yield Row("Name", sLine.Split(":"c)(0), "Domain", Environment.MachineName)
                    Next
                Case "win32_networkadapterconfiguration"
                    For Each n As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces
                        Yield Row("Description", n.Description, "SettingID", n.Id)
                    Next
                Case "win32_process"
                    For Each p As Process In Process.GetProcesses
                        Dim sCmd As String = ""
                        Dim iParent As UInteger = 0
                        Try
                            sCmd = File.ReadAllText("/proc/" & p.Id & "/cmdline").Replace(ControlChars.NullChar, " ").Trim
                            ' /proc/PID/stat: "pid (name) state ppid ..."
                            Dim sStat As String = File.ReadAllText("/proc/" & p.Id & "/stat")
                            iParent = CUInt(sStat.Substring(sStat.LastIndexOf(")"c) + 2).Split(" "c)(1))
                        Catch ex As Exception
                        End Try
                        Yield Row("ProcessId", CUInt(p.Id), "ParentProcessId", iParent, "Name", p.ProcessName, "CommandLine", sCmd)
                    Next
                Case "win32_perfformatteddata_perfproc_process"
                    ' Processor use since the previous query (or since the process started),
                    ' in percent of one processor, as WMI gives it; "_Total" sums them.
                    Dim dNow As Date = Now
                    Dim oCpu As New Dictionary(Of Integer, TimeSpan)
                    Dim oRows As New List(Of ManagementObject)
                    Dim lTotal As ULong = 0
                    For Each p As Process In Process.GetProcesses
                        Try
                            oCpu(p.Id) = p.TotalProcessorTime
                            Dim dSince As Date = If(moLastCpu.ContainsKey(p.Id), mdLastCpuTime, p.StartTime)
                            Dim oUsed As TimeSpan = oCpu(p.Id) - If(moLastCpu.ContainsKey(p.Id), moLastCpu(p.Id), TimeSpan.Zero)
                            Dim lPercent As ULong = CULng(Math.Max(0, 100 * oUsed.TotalMilliseconds / Math.Max(1, (dNow - dSince).TotalMilliseconds)))
                            lTotal += lPercent
                            oRows.Add(Row("IDProcess", CUInt(p.Id), "Name", p.ProcessName, "PercentProcessorTime", lPercent))
                        Catch ex As Exception
                            ' The process ended meanwhile.
                        End Try
                    Next
                    moLastCpu = oCpu
                    mdLastCpuTime = dNow
                    oRows.Add(Row("IDProcess", 0UI, "Name", "_Total", "PercentProcessorTime", lTotal))
                    For Each oRow As ManagementObject In oRows
                        Yield oRow
                    Next
            End Select
        End Function
    End Class

End Namespace
