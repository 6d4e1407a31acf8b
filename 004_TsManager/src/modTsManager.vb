' Formats second counts as text and acts on remote desktop sessions on a named server through the
' Cassia library. Each session function opens the server, scans its sessions for a matching ID and
' acts on the first match. It returns True only when a match was found and handled, and any
' exception is passed to WriteToErrorLog, leaving False. The memory function takes its server name
' from frmMain's text box rather than a parameter, and adds into totals supplied by the caller.
' AddGpEditor uses WriteTextToFile to write a batch script, then runs it through RunMyProcess.
Imports System.ServiceProcess
Imports Cassia
Imports Microsoft.Win32
Module modTsManager

    Private msModuleName As String = "modTsManager"
#Region "Enums"
    ''' <summary>
    ''' SecondsToText tests these with &lt;=, so the order matters: Weeks is 0 and Minutes is 3, and
    ''' a lower value shows more units.
    ''' </summary>
    Enum UpToUnit As Integer
        Weeks
        Days
        Hours
        Minutes
    End Enum
#End Region

    ''' <summary>
    ''' The largest unit shown is not capped, so it absorbs everything above it. For 90061 seconds,
    ''' Days gives "1 d, 1 h, 1 m, 1 s", Weeks gives "0 w, 1 d, 1 h, 1 m, 1 s" and Hours gives "25
    ''' h, 1 m, 1 s". Seconds are always appended. Negative input gives negative parts, because \
    ''' and Mod truncate toward zero.
    ''' </summary>
    Public Function SecondsToText(ByVal lSeconds As Long, ByVal ShowUpTo As UpToUnit) As String
        SecondsToText = ""
        Try
            Dim lTemp As Long = lSeconds
            Dim lWeeks As Long
            Dim lDays As Long
            Dim lHours As Long
            Dim lMinutes As Long
            Dim lResidual As Long


            If ShowUpTo <= UpToUnit.Weeks Then
                lWeeks = lTemp \ 604800
                lTemp = lTemp Mod 604800
                SecondsToText = SecondsToText & lWeeks & " w, "
            End If
            If ShowUpTo <= UpToUnit.Days Then
                lDays = lTemp \ 86400
                lTemp = lTemp Mod 86400
                SecondsToText = SecondsToText & lDays & " d, "
            End If
            If ShowUpTo <= UpToUnit.Hours Then
                lHours = lTemp \ 3600
                lTemp = lTemp Mod 3600
                SecondsToText = SecondsToText & lHours & " h, "
            End If
            If ShowUpTo <= UpToUnit.Minutes Then
                ' lTemp is not reduced by the minutes taken here, but lTemp Mod 60 below still
                ' yields the correct leftover seconds.
                lMinutes = lTemp \ 60
                SecondsToText = SecondsToText & lMinutes & " m, "
            End If
            lResidual = lTemp Mod 60
            SecondsToText = SecondsToText & lResidual & " s"
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "UpTimeInText", ex.Message, Erl())
        End Try

    End Function

    ''' <summary>
    ''' Disconnecting leaves the session and its programs running on the server. False means no
    ''' session had this ID, or the call failed.
    ''' </summary>
    Public Function DisconnectUser(ByVal iSessionID As Integer, ByVal ServerName As String) As Boolean
        DisconnectUser = False
        Dim manager As New Cassia.TerminalServicesManager()
        Try
            Using server As ITerminalServer = manager.GetRemoteServer(ServerName)
                server.Open()

                For Each session As ITerminalServicesSession In server.GetSessions()
                    If session.SessionId = iSessionID Then
                        session.Disconnect()
                        DisconnectUser = True
                        ' Leaving from inside Using and Try still disposes the server and runs the
                        ' Finally block.
                        Exit Function
                    End If
                Next
            End Using
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DisconnectUser", ex.Message, Erl())
        Finally
            manager = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Logging off ends the session and its programs, unlike DisconnectUser.
    ''' </summary>
    Public Function LogOffUser(ByVal iSessionID As Integer, ByVal ServerName As String) As Boolean
        LogOffUser = False
        Dim manager As New Cassia.TerminalServicesManager()
        Try
            Using server As ITerminalServer = manager.GetRemoteServer(ServerName)
                server.Open()
                For Each session As ITerminalServicesSession In server.GetSessions()
                    If session.SessionId = iSessionID Then
                        session.Logoff()
                        LogOffUser = True
                        Exit Function
                    End If
                Next
            End Using
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LogOffUser", ex.Message, Erl())
        Finally
            manager = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Shows sMessage in a message box inside the matching session. The result follows the same
    ''' True and False rules as DisconnectUser.
    ''' </summary>
    Public Function SendMessageToUser(ByVal iSessionID As Integer, ByVal ServerName As String, ByVal sMessage As String) As Boolean
        SendMessageToUser = False
        Dim manager As New Cassia.TerminalServicesManager()
        Try
            Using server As ITerminalServer = manager.GetRemoteServer(ServerName)
                server.Open()
                For Each session As ITerminalServicesSession In server.GetSessions()
                    If session.SessionId = iSessionID Then
                        session.MessageBox(sMessage)
                        SendMessageToUser = True
                        Exit Function
                    End If
                Next
            End Using
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LogOffUser", ex.Message, Erl())
        Finally
            manager = Nothing
        End Try

    End Function

    ''' <summary>
    ''' MemoryUsed and PageUsed are added to, never reset, so the caller must zero them first; both
    ''' are byte counts. Only processes in the matching session are counted.
    ''' </summary>
    Public Function User_Memory_Usage(ByVal SessionID As Integer, ByRef MemoryUsed As Double, ByRef PageUsed As Double) As Boolean
        Dim manager As New Cassia.TerminalServicesManager()
        User_Memory_Usage = False
        Try
            Using server As ITerminalServer = manager.GetRemoteServer(frmMain.txtServer.Text)

                server.Open()

                For Each session As ITerminalServicesSession In server.GetSessions()
                    If session.SessionId = SessionID Then
                        For Each proc As ITerminalServicesProcess In session.GetProcesses
                            ' If a process ends before it is read, UnderlyingProcess throws. The
                            ' function then returns False, and the totals keep whatever was added
                            ' so far.
                            Dim p As Process = proc.UnderlyingProcess
                            MemoryUsed = MemoryUsed + p.WorkingSet64
                            PageUsed = PageUsed + p.PagedMemorySize64
                            p = Nothing
                        Next
                    End If
                Next

                server.Dispose()
            End Using
            ' This point is reached whenever the scan completes, so the result is True even when
            ' no session matched and the totals are unchanged.
            User_Memory_Usage = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "User_Usage", ex.Message, Erl())
        Finally
            manager = Nothing
        End Try
    End Function

    ''' <summary>
    ''' With bOverwrite the file is deleted and recreated. Otherwise AppendText adds to the end,
    ''' creating the file if it is missing. Any exception gives False without logging.
    ''' </summary>
    Public Function WriteTextToFile(sText As String, sFilePath As String, bOverwrite As Boolean) As Boolean
        WriteTextToFile = False
        Try
            Dim MyFile As IO.StreamWriter
            If bOverwrite Then
                If IO.File.Exists(sFilePath) Then IO.File.Delete(sFilePath)
                MyFile = IO.File.CreateText(sFilePath)
            Else
                MyFile = IO.File.AppendText(sFilePath)
            End If

            MyFile.Write(sText)
            MyFile.Flush()
            MyFile.Close()
            MyFile = Nothing
            WriteTextToFile = True
        Catch ex As Exception
            WriteTextToFile = False
        End Try
    End Function

    ''' <summary>
    ''' Builds a batch script that lists the Group Policy client extension and tool package
    ''' manifests under the Windows servicing folder, then installs each one with dism. The result
    ''' is False if the script cannot be written; otherwise it is RunMyProcess's result.
    ''' </summary>
    Public Function AddGpEditor() As Boolean
        AddGpEditor = False
        Try
            Dim sBatchFilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\AddGPO.bat"
            Dim sBatchText As String = ""
            sBatchText = sBatchText & "@echo off" & vbNewLine
            ' Switching to the script's own folder makes List.txt land next to AddGPO.bat in the
            ' application data folder.
            sBatchText = sBatchText & "pushd ""%~dp0""" & vbNewLine
            sBatchText = sBatchText & "" & vbNewLine
            sBatchText = sBatchText & "dir /b %SystemRoot%\servicing\Packages\Microsoft-Windows-GroupPolicy-ClientExtensions-Package~3*.mum >List.txt" & vbNewLine
            sBatchText = sBatchText & "dir /b %SystemRoot%\servicing\Packages\Microsoft-Windows-GroupPolicy-ClientTools-Package~3*.mum >>List.txt" & vbNewLine
            sBatchText = sBatchText & "" & vbNewLine
            ' findstr with "." passes every non-empty line, and the caret escapes the redirection
            ' so errors inside the for command are discarded. The /online /norestart switches
            ' service the running Windows and do not reboot it.
            sBatchText = sBatchText & "for /f %%i in ('findstr /i . List.txt 2^>nul') do dism /online /norestart /add-package:""%SystemRoot%\servicing\Packages\%%i""" & vbNewLine

            If WriteTextToFile(sBatchText, sBatchFilePath, True) Then
                AddGpEditor = RunMyProcess(sBatchFilePath, "", True, "", True)
            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddGpEditor", ex.Message, Erl())
        End Try
    End Function

End Module
