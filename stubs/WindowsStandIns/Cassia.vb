' Stands in for the Cassia library (Remote Desktop sessions of a terminal server).
' The server is the tab-separated file named by TSMANAGER_SESSIONS, one session a line:
' SessionId, UserName, DomainName, ConnectionState, ClientName, ClientIPAddress, ConnectTime,
' LoginTime, LastInputTime, process ids (comma-separated). No variable or no file: no sessions.
Imports System.IO
Imports System.Net
Imports System.Security.Principal

Namespace Cassia

    Public Enum ConnectionState
        Active
        Connected
        ConnectQuery
        Shadowing
        Disconnected
        Idle
        Listening
        Reset
        Down
        Initializing
    End Enum

    Public Interface ITerminalServer
        Inherits IDisposable
        Sub Open()
        Function GetSessions() As IList(Of ITerminalServicesSession)
        Function GetProcess(processId As Integer) As ITerminalServicesProcess
    End Interface

    Public Interface ITerminalServicesProcess
        ReadOnly Property ProcessId As Integer
        ReadOnly Property ProcessName As String
        ReadOnly Property UnderlyingProcess As Process
        Sub Kill()
    End Interface

    Public Interface ITerminalServicesSession
        ReadOnly Property SessionId As Integer
        ReadOnly Property UserName As String
        ReadOnly Property DomainName As String
        ReadOnly Property ConnectionState As ConnectionState
        ReadOnly Property IdleTime As TimeSpan
        ReadOnly Property ClientBuildNumber As Integer
        ReadOnly Property ClientDisplay As Object
        ReadOnly Property ClientIPAddress As IPAddress
        ReadOnly Property ClientName As String
        ReadOnly Property ConnectTime As Date?
        ReadOnly Property CurrentTime As Date?
        ReadOnly Property DisconnectTime As Date?
        ReadOnly Property LastInputTime As Date?
        ReadOnly Property LoginTime As Date?
        ReadOnly Property Server As ITerminalServer
        ReadOnly Property UserAccount As NTAccount
        ReadOnly Property WindowStationName As String
        Sub Disconnect()
        Sub Logoff()
        Sub MessageBox(text As String)
        Function GetProcesses() As IList(Of ITerminalServicesProcess)
    End Interface

    Public Class TerminalServicesManager
        Public Function GetRemoteServer(serverName As String) As ITerminalServer
            Return New SessionFileServer()
        End Function
    End Class

    Friend Class SessionFileServer
        Implements ITerminalServer

        Friend ReadOnly FilePath As String = Environment.GetEnvironmentVariable("TSMANAGER_SESSIONS")

        Public Sub Open() Implements ITerminalServer.Open
        End Sub

        Public Function GetSessions() As IList(Of ITerminalServicesSession) Implements ITerminalServer.GetSessions
            Dim oList As New List(Of ITerminalServicesSession)
            For Each sLine As String In ReadLines()
                If sLine.Trim <> "" Then oList.Add(New SessionLine(Me, sLine))
            Next
            Return oList
        End Function

        ' A process of this machine, listed in a session or not.
        Public Function GetProcess(processId As Integer) As ITerminalServicesProcess Implements ITerminalServer.GetProcess
            Return New SessionProcess(Process.GetProcessById(processId))
        End Function

        Friend Function ReadLines() As List(Of String)
            If String.IsNullOrEmpty(FilePath) OrElse Not File.Exists(FilePath) Then Return New List(Of String)
            Return File.ReadAllLines(FilePath).ToList
        End Function

        ' Replaces (or, with Nothing, removes) the line of the session.
        Friend Sub ChangeLine(iSessionId As Integer, sNewLine As String)
            Dim oLines As New List(Of String)
            For Each sLine As String In ReadLines()
                If sLine.Split(ControlChars.Tab)(0).Trim = iSessionId.ToString Then
                    If sNewLine IsNot Nothing Then oLines.Add(sNewLine)
                Else
                    oLines.Add(sLine)
                End If
            Next
            File.WriteAllLines(FilePath, oLines)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Friend Class SessionLine
        Implements ITerminalServicesSession

        Private ReadOnly moServer As SessionFileServer
        Private ReadOnly msFields() As String

        Friend Sub New(oServer As SessionFileServer, sLine As String)
            moServer = oServer
            msFields = sLine.Split(ControlChars.Tab)
            ReDim Preserve msFields(9)
            For i As Integer = 0 To 9
                msFields(i) = If(msFields(i), "").Trim
            Next
        End Sub

        Private Function FieldDate(i As Integer) As Date?
            If msFields(i) = "" Then Return Nothing
            Return Date.Parse(msFields(i), Globalization.CultureInfo.InvariantCulture)
        End Function

        Public ReadOnly Property SessionId As Integer Implements ITerminalServicesSession.SessionId
            Get
                Return CInt(msFields(0))
            End Get
        End Property
        Public ReadOnly Property UserName As String Implements ITerminalServicesSession.UserName
            Get
                Return msFields(1)
            End Get
        End Property
        Public ReadOnly Property DomainName As String Implements ITerminalServicesSession.DomainName
            Get
                Return msFields(2)
            End Get
        End Property
        Public ReadOnly Property ConnectionState As ConnectionState Implements ITerminalServicesSession.ConnectionState
            Get
                Return CType([Enum].Parse(GetType(ConnectionState), msFields(3), True), ConnectionState)
            End Get
        End Property
        Public ReadOnly Property ClientName As String Implements ITerminalServicesSession.ClientName
            Get
                Return msFields(4)
            End Get
        End Property
        Public ReadOnly Property ClientIPAddress As IPAddress Implements ITerminalServicesSession.ClientIPAddress
            Get
                If msFields(5) = "" Then Return Nothing
                Return IPAddress.Parse(msFields(5))
            End Get
        End Property
        Public ReadOnly Property ConnectTime As Date? Implements ITerminalServicesSession.ConnectTime
            Get
                Return FieldDate(6)
            End Get
        End Property
        Public ReadOnly Property LoginTime As Date? Implements ITerminalServicesSession.LoginTime
            Get
                Return FieldDate(7)
            End Get
        End Property
        Public ReadOnly Property LastInputTime As Date? Implements ITerminalServicesSession.LastInputTime
            Get
                Return FieldDate(8)
            End Get
        End Property
        Public ReadOnly Property IdleTime As TimeSpan Implements ITerminalServicesSession.IdleTime
            Get
                If LastInputTime Is Nothing Then Return TimeSpan.Zero
                Return Now - LastInputTime.Value
            End Get
        End Property
        Public ReadOnly Property CurrentTime As Date? Implements ITerminalServicesSession.CurrentTime
            Get
                Return Now
            End Get
        End Property
        ' The session file keeps no disconnect time, client build, display or window station.
        Public ReadOnly Property DisconnectTime As Date? Implements ITerminalServicesSession.DisconnectTime
            Get
                Return Nothing
            End Get
        End Property
        Public ReadOnly Property ClientBuildNumber As Integer Implements ITerminalServicesSession.ClientBuildNumber
            Get
                Return 0
            End Get
        End Property
        Public ReadOnly Property ClientDisplay As Object Implements ITerminalServicesSession.ClientDisplay
            Get
                Return Nothing
            End Get
        End Property
        Public ReadOnly Property WindowStationName As String Implements ITerminalServicesSession.WindowStationName
            Get
                Return ""
            End Get
        End Property
        Public ReadOnly Property Server As ITerminalServer Implements ITerminalServicesSession.Server
            Get
                Return moServer
            End Get
        End Property
        Public ReadOnly Property UserAccount As NTAccount Implements ITerminalServicesSession.UserAccount
            Get
                If UserName = "" Then Return Nothing
                Return New NTAccount(DomainName, UserName)
            End Get
        End Property

        Public Sub Disconnect() Implements ITerminalServicesSession.Disconnect
            msFields(3) = ConnectionState.Disconnected.ToString
            moServer.ChangeLine(SessionId, String.Join(vbTab, msFields))
        End Sub

        Public Sub Logoff() Implements ITerminalServicesSession.Logoff
            moServer.ChangeLine(SessionId, Nothing)
        End Sub

        Public Sub MessageBox(text As String) Implements ITerminalServicesSession.MessageBox
            File.AppendAllText(moServer.FilePath & ".messages", SessionId & vbTab & text & vbLf)
        End Sub

        ' The listed processes that are alive on this machine.
        Public Function GetProcesses() As IList(Of ITerminalServicesProcess) Implements ITerminalServicesSession.GetProcesses
            Dim oList As New List(Of ITerminalServicesProcess)
            For Each sId As String In msFields(9).Split(","c)
                Try
                    If sId.Trim <> "" Then oList.Add(New SessionProcess(Process.GetProcessById(CInt(sId))))
                Catch ex As ArgumentException
                    ' Not running here.
                End Try
            Next
            Return oList
        End Function
    End Class

    Friend Class SessionProcess
        Implements ITerminalServicesProcess

        Private ReadOnly miId As Integer
        Private ReadOnly msName As String

        Friend Sub New(p As Process)
            miId = p.Id
            msName = p.ProcessName
        End Sub

        Public ReadOnly Property ProcessId As Integer Implements ITerminalServicesProcess.ProcessId
            Get
                Return miId
            End Get
        End Property
        Public ReadOnly Property ProcessName As String Implements ITerminalServicesProcess.ProcessName
            Get
                Return msName
            End Get
        End Property
        Public ReadOnly Property UnderlyingProcess As Process Implements ITerminalServicesProcess.UnderlyingProcess
            Get
                Return Process.GetProcessById(miId)
            End Get
        End Property

        Public Sub Kill() Implements ITerminalServicesProcess.Kill
            UnderlyingProcess.Kill()
        End Sub
    End Class

End Namespace
