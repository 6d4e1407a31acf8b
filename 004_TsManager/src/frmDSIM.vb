' Runs a DISM online image repair on a worker thread when the form opens, then shows the return
' text and errors and closes. Loading enables Timer1, whose tick starts the worker and loops until
' the thread ends. The Cancel button, or closing while mbRunning is true, sets mbCancel, which
' makes the loop abort the worker.
Imports System.Threading

Public Class frmDSIM
    Dim msModuleName As String = "frmDSIM"
    Dim sRet As String
    Dim sErr As String
    Dim mbCancel As Boolean = False
    Dim mbRunning As Boolean = False

    Private Sub frmDSIM_Load(sender As Object, e As EventArgs) Handles Me.Load
        Timer1.Enabled = True
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        If ConfirmYesOrNo("Are you sure you want to cancel the repair?") Then
            mbCancel = True
        End If
    End Sub

    Private Sub RunDSIM()
        Try
            mbRunning = True
            RunPowerShellScriptAndReturnResult("DISM /Online /Cleanup-Image /RestoreHealth", sRet, sErr, True)
        Catch ex As Exception
            sErr = sErr & ex.Message
            WriteToErrorLog(msModuleName, "RunDSIM", ex.Message, Erl())
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' Disabled first so the repair starts only once.
            Timer1.Enabled = False
            mbCancel = False

            Dim s As New System.Threading.Thread(AddressOf RunDSIM)
            s.Start()

            ' DoEvents lets the Cancel and FormClosing handlers run during this wait, so they can
            ' set mbCancel.
            While s.IsAlive
                My.Application.DoEvents()
                If mbCancel Then
                    mbRunning = False
                    Refresh()
                    s.Abort()
                End If
            End While
            ' Cleared before Me.Close, so FormClosing closes without asking for confirmation.
            mbRunning = False
            MsgBox("Return:" & vbNewLine & sRet & vbNewLine & vbNewLine & "Errors:" & vbNewLine & sErr)
            s = Nothing
            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl())
        End Try
    End Sub

    Private Sub frmDSIM_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If mbRunning Then
                If ConfirmYesOrNo("Are you sure you want to cancel the repair?") Then
                    mbCancel = True
                Else
                    ' Keeps the form open when the user declines to cancel a running repair.
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmDSIM_FormClosing", ex.Message, Erl())
        End Try
    End Sub
End Class
