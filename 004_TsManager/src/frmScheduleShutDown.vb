''' <summary>
''' Lets the user schedule a forced shutdown or restart of the local computer through a Windows
''' scheduled task. On load, it fills the user list from WMI accounts and preselects the current
''' user. It also proposes tomorrow at 02:00 as the start time. The create button builds a
''' shutdown.exe command line and a schtasks.exe /Create argument string, using the SYSTEM account
''' or a chosen name and password. It runs schtasks only after ValidateControls passes. Any
''' exception in these handlers is written to the error log instead of being shown.
''' </summary>
Public Class frmScheduleShutDown
    Private msModuleName As String = "frmScheduleShutDown"

    Private Sub frmScheduleShutDown_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PopulateUsersComboBox()

            ' Builds a "yyyy/MM/dd 02:00:00" string for tomorrow and converts it to the picker's
            ' date value.
            dpDate.Value = Format(DateAdd(DateInterval.Day, 1, Now()), "yyyy/MM/dd") & " 02:00:00"


            cboDelay.SelectedIndex = 4
        Catch ex As Exception
            WriteToErrorLog(Me.msModuleName, "frmScheduleShutDown_Load", ex.Message, Erl)
        End Try

    End Sub

    Private Sub PopulateUsersComboBox()

        Try
            ' Sets the default repetition choice here, so it is set even when the WMI query fails.
            cboRepetition.SelectedIndex = 0
            Using searcher As New System.Management.ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_UserAccount")
                Using results As System.Management.ManagementObjectCollection = searcher.Get
                    For Each mo As System.Management.ManagementObject In results
                        cboUserName.Items.Add(mo("Domain").ToString & "\" & mo("Name").ToString)
                    Next
                End Using
            End Using

            ' Preselects the entry equal to My.User.Name, which is in the same "Domain\Name" form
            ' as the added items; if none matches, nothing is selected.
            For i As Integer = 0 To cboUserName.Items.Count - 1
                If cboUserName.Items(i).ToString = My.User.Name Then
                    cboUserName.SelectedIndex = i
                    Exit For
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(Me.msModuleName, "PopulateUsersComboBox", ex.Message, Erl)
        Finally
            ' Resets the cursor whether or not the query succeeded.
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub rbUseNameAndPassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUseNameAndPassword.CheckedChanged
        LabelUserName.Enabled = rbUseNameAndPassword.Checked
        LabelPassword.Enabled = rbUseNameAndPassword.Checked
        cboUserName.Enabled = rbUseNameAndPassword.Checked
        txtUserPassword.Enabled = rbUseNameAndPassword.Checked
    End Sub

    Private Function ValidateControls() As Boolean
        ' Stays False if an exception is caught, so a failed check blocks task creation.
        ValidateControls = False

        Try
            Dim iErrors As Integer = 0

            If rbUseNameAndPassword.Checked Then

                ' The password is only required when a named account is chosen; a password of
                ' spaces counts as empty.
                If txtUserPassword.Text.Trim() = "" Then
                    iErrors = iErrors + 1
                    txtUserPassword.BackColor = Color.LightPink
                Else
                    txtUserPassword.BackColor = System.Drawing.SystemColors.Window
                End If

            End If

            ' A start time already in the past is rejected and flagged on the date label.
            If dpDate.Value < Now() Then
                iErrors = iErrors + 1
                LabelDate.BackColor = Color.LightPink
            Else
                LabelDate.BackColor = System.Drawing.SystemColors.Control
            End If

            ValidateControls = iErrors = 0
        Catch ex As Exception
            WriteToErrorLog(Me.msModuleName, "ValidateControls", ex.Message, Erl)
        End Try

    End Function

    Private Sub cmdCreateScheduledTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateScheduledTask.Click
        Try
            ' Defaults to the SYSTEM account; each ♥ becomes a double quote at the later Replace
            ' step.
            Dim sAccount As String = " /RU ♥NT AUTHORITY\SYSTEM♥ "
            Dim ShutDownApp As String = Environment.GetFolderPath(Environment.SpecialFolder.System) & "\shutdown.exe"
            Dim sTaskTRToRun As String = ""
            Dim sParameters As String = ""

            If rbRestart.Checked Then
                ' /r restarts and /s shuts down, both forced, on this computer after the cboDelay
                ' value in seconds, with a quoted comment.
                sTaskTRToRun = ShutDownApp & " /r /f /m " & My.Computer.Name & " /t " & cboDelay.Text & " /c \♥Scheduled from TsManager\♥ /d p:0:0 "
            Else
                sTaskTRToRun = ShutDownApp & " /s /f /m " & My.Computer.Name & " /t " & cboDelay.Text & " /c \♥Scheduled from TsManager\♥ /d p:0:0 "
            End If

            If rbUseSystem.Checked Then
            Else
                ' Escapes quotes inside the password so they do not end the quoted /RP argument
                ' early.
                sAccount = "/RU " & Chr(34) & cboUserName.Text & Chr(34) & " /RP " & Chr(34) & txtUserPassword.Text.Replace(Chr(34), "\" & Chr(34)) & Chr(34)
            End If

            If ValidateControls() Then
                'To create a task
                sParameters = " /Create " & sAccount & " /SC " & cboRepetition.Text & " /RL HIGHEST /F /TN Zaldatia\" & gsTaskName &
                    " /ST " & Format(dpDate.Value, "HH:mm") & " /SD " & FormatDateToWindowsAsString(dpDate.Value.Date, False) &
                    " /tr ♥" & sTaskTRToRun & "♥"

                ' Turns every ♥ placeholder into a double quote, which quotes the /RU account and
                ' the whole /tr command.
                sParameters = sParameters.Replace("♥", Chr(34))

                Dim sOutput As String = ""

                If modServices.RunMyProcessAndReturnText(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\schtasks.exe",
                                 sParameters, sOutput, 5, False, "") Then
                    If sOutput = "" Then
                        MsgBox("Task Creation Failed")
                    Else
                        MsgBox(sOutput)
                        ' Treats output containing "SUC" as success and closes the form only then,
                        ' so the user can adjust the settings and retry.
                        If sOutput.ToUpper.Contains("SUC") Then
                            Me.Close()
                        End If
                    End If

                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(Me.msModuleName, "cmdCreateScheduledTask_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub cmdDeleteTask_Click(sender As Object, e As EventArgs) Handles cmdDeleteTask.Click

        Dim sOutput As String = ""
        ' Shows the text placed in sOutput when deletion reports success.
        If DeleteScheduledTask(sOutput, "") Then
            MsgBox(sOutput)
        Else
            MsgBox("Failed to Delete the Task")
        End If

    End Sub

End Class
