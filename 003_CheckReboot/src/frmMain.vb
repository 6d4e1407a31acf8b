' Checks the registry for a pending Windows Update restart and counts down to either a forced
' reboot or closing the form. Timer2 scans the Auto Update key and sets the label and
' GroupBox1.Enabled. Timer1 decrements a shared counter and reads GroupBox1.Enabled to choose
' between reboot and close, so that flag links both timers and the status-label click. Handler
' errors are appended to a text log beside the executable.
Imports System.IO
Public Class frmMain
    Private msModuleName As String = "frmMain"
    Public gsErrorLogFile As String = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & "_ErrorLog.txt"

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            lblRestartRequired.Text = "No Restart Required At This Time"
            ' Reset to the no-restart state before scanning, so a flag cleared since the last tick
            ' is dropped; the timer is paused during the scan and re-enabled in Finally even after
            ' an error.
            GroupBox1.Enabled = False
            Timer2.Enabled = False
            Using reg As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsUpdate\Auto Update")
                If reg IsNot Nothing Then
                    For Each sSubKey As String In reg.GetSubKeyNames
                        ' A substring match, so any subkey name containing RebootRequired sets the
                        ' flag.
                        If sSubKey.Contains("RebootRequired") Then
                            lblRestartRequired.Text = "A Restart is Required"
                            GroupBox1.Enabled = True
                        End If
                    Next
                End If
            End Using
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer2_Tick", ex.Message, Erl())
        Finally
            Timer2.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the entry was written; any failure is swallowed and returns False, so
    ''' logging never throws into the calling handler.
    ''' </summary>
    Public Function WriteToErrorLog(ByVal sModulemName As String, ByVal sRoutine As String, ByVal sText As String, Optional ByVal ERL As Long = 0) As Boolean
        WriteToErrorLog = False
        Try
            Dim sTemp As String = ""
            Dim afile As System.IO.StreamWriter
            sTemp += "Date/Time: " & Format(Now(), "yyyy-MM-dd HH:mm:ss") & vbNewLine
            sTemp += "Module Name: " & sModulemName & vbNewLine
            sTemp += "Routine: " & sRoutine & vbNewLine
            sTemp += "Line Number: " & ERL & vbNewLine
            sTemp += "Message: " & sText & vbNewLine
            sTemp += "----------------------------------------------" & vbNewLine & vbNewLine
            Debug.Print(sTemp)
            ' An existing log is appended to; otherwise a new file is created.
            Dim oFile As FileInfo = New FileInfo(gsErrorLogFile)
            If oFile.Exists Then
                afile = File.AppendText(gsErrorLogFile)
            Else
                afile = File.CreateText(gsErrorLogFile)
            End If
            afile.Write(sTemp & vbNewLine)
            afile.Flush()
            afile.Close()
            afile = Nothing
            WriteToErrorLog = True
        Catch ex As Exception
            WriteToErrorLog = False
        End Try
    End Function

    ''' <summary>
    ''' Countdown shared with the label text; starting at 30, the first tick shows 29 and the close
    ''' or reboot happens on the 30th tick.
    ''' </summary>
    Private miSeconds As Integer = 30
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            miSeconds = miSeconds - 1

            If GroupBox1.Enabled Then
                lblStatus.Text = "Status: Rebooting in " & miSeconds
            Else
                lblStatus.Text = "Status: Closing Application in " & miSeconds
            End If

            ' Both timers stop so Timer2 cannot change the flag and the action cannot repeat while
            ' closing.
            If miSeconds <= 0 Then
                Timer1.Enabled = False
                Timer2.Enabled = False

                If GroupBox1.Enabled Then
                    ' Restarts after 5 seconds, forcing running applications to close.
                    Shell("shutdown /r /f /t 5", AppWinStyle.MinimizedFocus)
                End If

                Me.Close()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdRestartNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestartNow.Click
        Try
            ' Two separate confirmations are needed before the forced restart.
            If MsgBox("Are you sure?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If MsgBox("Are you REALLY Sure?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Shell("shutdown /r /f /t 5", AppWinStyle.MinimizedFocus)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdRestartNow_Click", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Stops registry polling and forces the reboot path, so the running countdown ends in a
    ''' restart.
    ''' </summary>
    Private Sub lblStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStatus.Click
        Timer2.Enabled = False
        GroupBox1.Enabled = True
    End Sub


End Class
