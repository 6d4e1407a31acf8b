''' <summary>
''' Shows whether remote session logons are enabled and lets the user turn them on or off by running
''' change.exe from the system folder with logon arguments. Timer1 re-runs the query on each tick
''' and writes the command's output and error text into lblLogOn. The Enable and Disable buttons
''' only run the command. The label then shows the new mode on the next tick.
''' </summary>
Public Class frmRemoteDesktopLogon
    Dim msModuleName As String = "frmRemoteDesktopLogon"

    Private Sub frmRemoteDesktopLogon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' Polling here keeps the label current after the buttons or anything else change the
            ' mode.
            ReadLogonMode()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl)
        End Try
    End Sub

    Private Sub ReadDrainMode()
        Try
            ReadLogonMode()

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReadDrainMode", ex.Message, Erl)
        End Try
    End Sub

    Private Sub ReadLogonMode()
        Try
            Dim sOutput As String = ""
            Dim sError As String = ""

            RunAndReturnResultOrError(gsSystemFolder & "\CHANGE.EXE", "LOGON /Query", sOutput, sError, True)

            ' Output and error text are joined, so the label shows whichever one the command
            ' produced.
            lblLogOn.Text = sOutput & sError

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReadLogonMode", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdEnable_Click(sender As Object, e As EventArgs) Handles cmdEnable.Click
        Dim sCommand As String = gsSystemFolder & "\change.exe"
        Dim sArguments As String = "logon /enable"
        Dim sOutput As String = ""
        Dim sError As String = ""

        ' The captured output is not shown here; the new state shows up when Timer1 next queries.
        RunAndReturnResultOrError(sCommand, sArguments, sOutput, sError, True)
    End Sub

    Private Sub cmdDisable_Click(sender As Object, e As EventArgs) Handles cmdDisable.Click
        Dim sCommand As String = gsSystemFolder & "\change.exe"
        Dim sArguments As String = "logon /disable"
        Dim sOutput As String = ""
        Dim sError As String = ""

        RunAndReturnResultOrError(sCommand, sArguments, sOutput, sError, True)
    End Sub
End Class
