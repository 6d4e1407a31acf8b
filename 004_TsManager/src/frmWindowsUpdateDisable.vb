' Shows and changes three controls over Windows Update on the local machine: the wuauserv service,
' the AU policy values under HKLM\SOFTWARE\Policies, and the Scheduled Start task. Two timers poll
' the current state. They recolour labels green when updates are held off and pink otherwise, and
' they enable only the service buttons that fit the current state. Button handlers write changes
' directly and leave the next timer tick to show the result. The task buttons act on the Task
' object held in MyTask from the last scheduled-task tick.
Imports System.ServiceProcess
Imports Microsoft.Win32
Imports Microsoft.Win32.TaskScheduler
Imports TsManager.modErrorHandling
Imports TsManager.modServices
Imports TsManager.modTaskScheduler

Public Class frmWindowsUpdateDisable
    ''' <summary>
    ''' Module tag passed to every WriteToErrorLog call in this form, so log entries can be traced
    ''' back here.
    ''' </summary>
    Private msModuleName As String = "frmWindowsUpdateDisable"
    'Windows Schduled Task
    Private MyTask As Task


    ''' <summary>
    ''' Used by the start, stop, enable and disable handlers; TimerService_Tick passes the same name
    ''' as a literal, so both must change together.
    ''' </summary>
    Private WindowsUpdateServiceName As String = "wuauserv" 'Windows Update

    ''' <summary>
    ''' Does no work; everything shown on the form comes from the timers.
    ''' </summary>
    Private Sub frmWindowsUpdateDisable_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmWindowsUpdateDisable_Load", ex.Message, Erl)
        End Try
    End Sub

    Private Sub TimerService_Tick(sender As Object, e As EventArgs) Handles TimerService.Tick
        Try
            Dim sName As String = ""
            Dim sCurrentState As String = ""
            Dim oState As ServiceControllerStatus
            Dim oStartMode As ServiceStartMode
            ' The name, state text, controller status and start mode read by the rest of this tick
            ' all come from this call.
            ServiceIsRunning("wuauserv", sName, sCurrentState, oState, oStartMode)
            lblServiceStatus.Text = sName & ", " & sCurrentState


            ' A service can be disabled from Automatic or Manual and re-enabled only from
            ' Disabled; other start modes leave both buttons off.
            cmdService_Disable.Enabled = oStartMode = ServiceStartMode.Automatic Or oStartMode = ServiceStartMode.Manual
            cmdService_Enable.Enabled = oStartMode = ServiceStartMode.Disabled

            ' Start also requires a startable mode, because a Disabled service refuses to start,
            ' so Start stays off until Enable is used.
            cmdService_Start.Enabled = (oState = ServiceControllerStatus.Stopped) And (oStartMode = ServiceStartMode.Automatic Or oStartMode = ServiceStartMode.Manual)
            cmdService_Stop.Enabled = oState = ServiceControllerStatus.Running


            ' Green marks the state the form aims for, a service that cannot run.
            If oStartMode = ServiceStartMode.Disabled Then
                lblServiceStatus.BackColor = Color.LightGreen
            Else
                lblServiceStatus.BackColor = Color.LightPink
            End If


            Dim mValue As Integer = 0
            Dim mValue2 As Integer = 0

            ' The service part runs first, so a failure while reading policy still leaves the
            ' service labels current. NoAutoUpdate = 1 takes precedence, so AUOptions is read only
            ' when it is not 1.
            If LocalReadRegistry("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU", "NoAutoUpdate", mValue2) Then
                If mValue2 = 1 Then
                    lblPolicy.Text = "No Auto Update"
                    lblPolicy.BackColor = Color.LightGreen
                Else
                    'Check if set... if it is set values will be Microsoft.Win32.RegistryValueKind.DWord
                    If LocalReadRegistry("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU", "AUOptions", mValue) Then
                        ' A missing AU key makes GetValue return Nothing, which copies back into
                        ' the Integer as 0 and shows Default.
                        If mValue = 0 Then
                            lblPolicy.BackColor = Color.LightPink
                            lblPolicy.Text = "Default"
                        Else
                            lblPolicy.Text = ReturnAUOptions(mValue)
                            ' Example: AUOptions 2 shows Notify Download, Auto Install in green,
                            ' the state LocalSetRegistry writes; 3 shows Auto Download, Notify
                            ' Install in pink.
                            If mValue = 2 Then
                                lblPolicy.BackColor = Color.LightGreen
                            Else
                                lblPolicy.BackColor = Color.LightPink
                            End If
                        End If
                    Else
                        lblPolicy.Text = "Error Reading"
                    End If
                End If
            End If
        Catch ex As Exception
            ' Reached when a read cannot convert, for instance when the key exists but lacks the
            ' value, so GetValue returns the empty-string default, which cannot become an Integer.
            lblPolicy.Text = "Not Set"
        End Try
    End Sub
    ''' <summary>
    ''' Maps AUOptions codes to labels; codes without a case, such as 1 or 6, give an empty string.
    ''' </summary>
    Private Function ReturnAUOptions(ByVal iValue As Integer) As String
        Dim sTemp As String = ""
        Try
            Select Case iValue
                Case 2
                    sTemp = "Notify Download, Auto Install"
                Case 3
                    sTemp = "Auto Download, Notify Install"
                Case 4
                    sTemp = "Auto Download, Schedule Install"
                Case 5
                    sTemp = "Allow Admin To Choose"
                Case 7
                    sTemp = "Auto Download, Notify Install, Notify Restart"
            End Select
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnAUOptions", ex.Message, Erl)
        End Try
        Return sTemp
    End Function
    ''' <summary>
    ''' Returns True whenever GetValue does not throw, even if the value was missing. oValue is
    ''' Object while callers pass Integers, so the conversion back to the caller's variable happens
    ''' after this returns, and its failure surfaces in the caller, not here.
    ''' </summary>
    Private Function LocalReadRegistry(ByVal sPath As String, ByVal sKeyName As String, ByRef oValue As Object) As Boolean
        LocalReadRegistry = False
        Try
            oValue = My.Computer.Registry.GetValue(sPath, sKeyName, "")
            LocalReadRegistry = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LocalReadRegistry", ex.Message, Erl)
        End Try
    End Function


    Private Sub cmdPolicy_Set_Click(sender As Object, e As EventArgs) Handles cmdPolicy_Set.Click
        LocalSetRegistry()
    End Sub

    ''' <summary>
    ''' Writes the policy that TimerService_Tick shows as a green Notify Download, Auto Install:
    ''' AUOptions 2 with NoAutoUpdate 0, so AUOptions is honoured, plus weekly install values.
    ''' SetValue creates the AU key if it is missing.
    ''' </summary>
    Private Sub LocalSetRegistry()
        Try
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU", "AUOptions", 2, RegistryValueKind.DWord)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU", "NoAutoUpdate", 0, RegistryValueKind.DWord)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU", "ScheduledInstallDay", 0, RegistryValueKind.DWord)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU", "ScheduledInstallEveryWeek", 1, RegistryValueKind.DWord)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU", "ScheduledInstallTime", 3, RegistryValueKind.DWord)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetRegistry", ex.Message, Erl)
        End Try
    End Sub

    Private Sub TimerScheduledTask_Tick(sender As Object, e As EventArgs) Handles TimerScheduledTask.Tick
        Try

            ' A missing task counts as green because it cannot trigger updates. Any exception here
            ' is swallowed, leaving the label as it was.
            If ScheduledTaskExists("Microsoft\Windows\WindowsUpdate\Scheduled Start", MyTask) Then
                lblScheduledTask.Text = "Exists And " & MyTask.State.ToString
                If MyTask.State = TaskState.Disabled Then
                    lblScheduledTask.BackColor = Color.LightGreen
                Else
                    lblScheduledTask.BackColor = Color.LightPink
                End If
            Else
                lblScheduledTask.Text = "Does Not Exist"
                lblScheduledTask.BackColor = Color.LightGreen
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdScheduledTask_Disabled_Click(sender As Object, e As EventArgs) Handles cmdScheduledTask_Disabled.Click
        Try
            ' The next scheduled-task tick reads the state back and recolours the label.
            MyTask.Enabled = False
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdScheduledTask_Disabled_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdScheduledTask_Enable_Click(sender As Object, e As EventArgs) Handles cmdScheduledTask_Enable.Click
        Try
            MyTask.Enabled = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdScheduledTask_Enable_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdService_Start_Click(sender As Object, e As EventArgs) Handles cmdService_Start.Click
        ServiceControl(WindowsUpdateServiceName, modServices.ServiceFunction_enum.Start_e, Me, "", "", "", "", "")
    End Sub

    Private Sub cmdService_Stop_Click(sender As Object, e As EventArgs) Handles cmdService_Stop.Click
        ServiceControl(WindowsUpdateServiceName, modServices.ServiceFunction_enum.Stop_e, Me, "", "", "", "", "")
    End Sub

    Private Sub cmdService_Enable_Click(sender As Object, e As EventArgs) Handles cmdService_Enable.Click
        'Need to enable and start
        SetServiceStartType(WindowsUpdateServiceName, "auto")
        ' Start comes after the start type change because a Disabled service cannot be started.
        ServiceControl(WindowsUpdateServiceName, modServices.ServiceFunction_enum.Start_e, Me, "", "", "", "", "")
    End Sub

    Private Sub cmdService_Disable_Click(sender As Object, e As EventArgs) Handles cmdService_Disable.Click
        ' Stopping before disabling leaves the service both stopped and unable to start again.
        ServiceControl(WindowsUpdateServiceName, modServices.ServiceFunction_enum.Stop_e, Me, "", "", "", "", "")
        SetServiceStartType(WindowsUpdateServiceName, "disabled")
    End Sub


    Private Sub cmdPolicy_Disable_Click(sender As Object, e As EventArgs) Handles cmdPolicy_Disable.Click

        Try
            ' Clears all Windows Update policy values first, asking for confirmation. If the user
            ' declines, nothing is deleted, but NoAutoUpdate is still written below.
            cmdPolicy_Default_Click(Nothing, Nothing)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU", "NoAutoUpdate", 1, RegistryValueKind.DWord)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdPolicy_Disable_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdPolicy_Default_Click(sender As Object, e As EventArgs) Handles cmdPolicy_Default.Click
        Try
            If ConfirmYesOrNo("") Then
                ' Deletes the whole WindowsUpdate policy key, AU included; /f skips reg's own
                ' prompt. Waiting on the process in Shell makes the delete finish before a caller
                ' such as cmdPolicy_Disable_Click writes new values.
                Dim sCommand As String = "reg delete HKLM\SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate /f"
                Shell(sCommand, AppWinStyle.NormalFocus, True)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdPolicy_Default_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdOpenWindowsUpdate_Click(sender As Object, e As EventArgs) Handles cmdOpenWindowsUpdate.Click
        Try
            ' Major version 6 and above use the Control Panel applet; the other branch starts
            ' Wupdmgr without waiting.
            If Environment.OSVersion.Version.Major > 5 Then
                'Vista and newer
                RunMyProcess(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\control.exe", "/name Microsoft.WindowsUpdate", False, "", True)
            Else
                'windows xp or older
                Shell("Wupdmgr", AppWinStyle.NormalFocus)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdOpenWindowsUpdate_Click", ex.Message, Erl)
        End Try

    End Sub
End Class
