''' <summary>
''' Shows and switches the Terminal Services user mode by running the system's change.exe. A timer
''' calls ReadStatus on each tick. ReadStatus runs "change user /query", shows INSTALL or EXECUTE,
''' and enables only the button that switches to the other mode. Empty output is shown as not
''' supported and disables both buttons. The install and execute buttons launch change.exe hidden
''' without waiting, so the label reflects the new mode only on a later tick.
''' </summary>
Public Class frmChangeUserMode

    Private msModuleName As String = "frmChangeUserMode"
    ''' <summary>
    ''' Resolves to the System folder, for example C:\Windows\System32\change.exe.
    ''' </summary>
    Private msChangePath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System) & "\change.exe"

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ReadStatus()
    End Sub

    Private Sub ReadStatus()
        Try
            lblExecute.Text = "N/A"
            Dim cValue As String = ""
            Call RunMyProcessAndReturnText(msChangePath, " user /query", cValue, 5, False, "")

            ' Both Enabled assignments evaluate to False here, because the label was just set to
            ' "Not Supported".
            If cValue = "" Then
                lblExecute.Text = "Not Supported"
                cmdExecute.Enabled = lblExecute.Text <> "Not Supported"
                cmdInstall.Enabled = lblExecute.Text <> "Not Supported"
            Else
                ' If the output holds both words, the EXECUTE check runs second and wins. If it
                ' holds neither, the label stays "N/A" and the buttons keep their previous state.
                If cValue.ToUpper.Contains("INSTALL") Then
                    lblExecute.Text = "INSTALL"
                    cmdExecute.Enabled = True
                    cmdInstall.Enabled = False
                End If
                If cValue.ToUpper.Contains("EXECUTE") Then
                    lblExecute.Text = "EXECUTE"
                    cmdExecute.Enabled = False
                    cmdInstall.Enabled = True
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReadStatus", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdInstall_Click(sender As Object, e As EventArgs) Handles cmdInstall.Click

        Try
            Dim sCmd As String = msChangePath & " user /install"
            ' With Wait set to False, Shell returns at once, and the -1 timeout has no effect.
            Shell(sCmd, AppWinStyle.Hide, False, -1)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetUserModeToINSTALLToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub cmdExecute_Click(sender As Object, e As EventArgs) Handles cmdExecute.Click
        Try
            Dim sCmd As String = msChangePath & " user /execute"
            Shell(sCmd, AppWinStyle.Hide, False, -1)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetUserModeToINSTALLToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

End Class
