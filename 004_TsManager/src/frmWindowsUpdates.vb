' Manages the Windows Update service (wuauserv) from a form. One timer reads its start type from
' the registry and its status from a ServiceController, then enables the buttons that start, stop,
' enable or disable it. Updates can be installed either by a generated VBScript run through
' cscript followed by wuauclt, or by a chain of powershell.exe commands that prepares NuGet and
' PSWindowsUpdate and then runs Get-WindowsUpdate. Each external process runs on a worker thread
' while the UI thread pumps messages with DoEvents until that thread ends, and the results come
' back through the form's fields. A second timer watches the registry for a pending reboot and
' unlocks the restart controls.
Imports Microsoft.Win32
Imports System.IO
Imports System.Threading
Imports System.Management
Imports System.Management.Automation

Public Class frmWindowsUpdates

    Private msModuleName As String = "frmWindowsService"
    ''' <summary>
    ''' The update script is regenerated at this path in the application folder on every run of
    ''' cmdDownloadAndInstallUpdates_Click.
    ''' </summary>
    Private msUpdateScriptFile As String = My.Application.Info.DirectoryPath & "\UShort.vbs"
    ''' <summary>
    ''' Exit code of the last cscript run. RunUpdatesNow writes it on the worker thread and the
    ''' click handler reads it only after that thread has ended.
    ''' </summary>
    Private miReturnedResult As Integer = 0
    ''' <summary>
    ''' These three fields hand data between RunPowerShellScriptAndReturnResult on the UI thread and
    ''' RunAndReturn on the worker thread. They must be set before the thread starts and read only
    ''' after it ends.
    ''' </summary>
    Private msPowerShellResult As String = ""
    Private msPowerShellError As String = ""
    Private msPowerShellScript As String = ""
    Private mbPowerShellShowWindow As Boolean = False
    Private mbPowerShellWindowsIsRunning As Boolean = False
    ''' <summary>
    ''' -1 until the first PowerShell run. It is reset to 0 around each run and holds the
    ''' powershell.exe process id while one is executing.
    ''' </summary>
    Private miCurrentProcessID As Integer = -1
    ''' <summary>
    ''' Re-entrancy guard. The DoEvents loops let the UI handle clicks during a run, so
    ''' cmdWinUpdateViaPowerShell_Click checks this flag and leaves at once while a run is in
    ''' progress.
    ''' </summary>
    Private mbPowerShellUpdateIsRunning As Boolean = False


    Private Sub frmWindowsService_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Try

            'get start mode:
            'https://msdn.microsoft.com/en-us/library/windows/desktop/ms682450(v=vs.85).aspx
            lblStartMode.Text = "Not Available"
            ' Registry.GetValue returns Nothing when the key is missing and the "-1" default when
            ' only the value is missing. The DWORD it returns is converted to its decimal string,
            ' so the Select below compares text.
            Dim sStartValue As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wuauserv", "Start", "-1")
            If sStartValue Is Nothing Then
                'key and/or value not found

            ElseIf sStartValue = "-1" Then
                'key or value not found
            Else
                ' Only 2, 3 and 4 are mapped. Any other value, such as 0 or 1, leaves the label at
                ' "Not Available".
                Select Case sStartValue
                    Case "2"
                        'automatic
                        lblStartMode.Text = "Automatique"
                    Case "3"
                        'manual
                        lblStartMode.Text = "Manual"
                    Case "4"
                        'disabled
                        lblStartMode.Text = "Disabled"
                    Case Else
                        'do nothing
                End Select

            End If

            ServiceController1.Refresh()
            '.Net
            If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then

                lblServiceStatus.Text = "Running"
                lblServiceStatus.BackColor = Color.LightGreen
            Else
                lblServiceStatus.Text = "Not Running"

                lblServiceStatus.BackColor = Color.LightPink

            End If

            ' The button states are driven by the label text, so the "Disabled" string here must
            ' match the one set above. For example, Start=3 with the service stopped shows
            ' "Manual", enables Start and Disable, and disables Stop and Enable.
            If lblStartMode.Text = "Disabled" Then
                cmdStart.Enabled = False
                cmdStop.Enabled = False
                cmdEnable.Enabled = True
                cmdDisable.Enabled = False
            Else
                cmdEnable.Enabled = False
                cmdDisable.Enabled = True
                If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then
                    cmdStart.Enabled = False
                    cmdStop.Enabled = True
                Else
                    cmdStart.Enabled = True
                    cmdStop.Enabled = False
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl)
        End Try

    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        Try
            MouseWait(Me)
            ServiceControl("wuauserv", ServiceFunction_enum.Start_e, Me, "", "", "", "", "")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdStart_Click", ex.Message, Erl)
        Finally
            MouseGo(Me)
        End Try

    End Sub

    Private Sub cmdStop_Click(sender As Object, e As EventArgs) Handles cmdStop.Click
        Try
            MouseWait(Me)
            ServiceControl("wuauserv", ServiceFunction_enum.Stop_e, Me, "", "", "", "", "")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdStop_Click", ex.Message, Erl)
        Finally
            MouseGo(Me)
        End Try

    End Sub

    Private Sub cmdEnable_Click(sender As Object, e As EventArgs) Handles cmdEnable.Click
        Try
            MouseWait(Me)
            SetServiceStartType("wuauserv", "auto")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdEnable_Click", ex.Message, Erl)
        Finally
            MouseGo(Me)
        End Try

    End Sub

    Private Sub cmdDisable_Click(sender As Object, e As EventArgs) Handles cmdDisable.Click
        Try
            MouseWait(Me)
            ' The service is stopped before its start type is set to disabled, so it does not keep
            ' running in the disabled state.
            ServiceControl("wuauserv", ServiceFunction_enum.Stop_e, Me, "", "", "", "", "")
            SetServiceStartType("wuauserv", "disabled")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdDisable_Click", ex.Message, Erl)
        Finally
            MouseGo(Me)
        End Try

    End Sub

    Private Sub cmdOpenWindowsUpdate_Click(sender As Object, e As EventArgs) Handles cmdOpenWindowsUpdate.Click

        ' Systems with a major version above 5 open the Windows Update control panel item by its
        ' canonical name. Older ones launch Wupdmgr instead.
        If Environment.OSVersion.Version.Major > 5 Then
            RunMyProcess(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\control.exe", "/name Microsoft.WindowsUpdate", False, "", True)
        Else
            Shell("Wupdmgr", AppWinStyle.NormalFocus)
        End If


    End Sub

    Private Sub cmdDownloadAndInstallUpdates_Click(sender As Object, e As EventArgs) Handles cmdDownloadAndInstallUpdates.Click
        Try
            ' Any old script is deleted first, so a failed write cannot leave a stale script to be
            ' run. Nothing runs unless WriteTextToFile reports success.
            If File.Exists(msUpdateScriptFile) Then File.Delete(msUpdateScriptFile)
            Dim sScript As String = UpdateScript()
            If WriteTextToFile(sScript, msUpdateScriptFile, True) Then
                Dim thdRunScript As New Thread(AddressOf RunUpdatesNow)
                thdRunScript.Start()

                ' This busy loop keeps the form responsive while cscript runs. It spins until
                ' RunUpdatesNow returns, and only then is miReturnedResult read.
                While thdRunScript.IsAlive
                    My.Application.DoEvents()
                End While
                lblStatus.Text = miReturnedResult.ToString
                ' With Wait set to True, Shell blocks the UI thread until wuauclt exits. No
                ' DoEvents pumping happens during this call.
                Shell("wuauclt.exe /updatenow", AppWinStyle.NormalFocus, True)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdDownloadAndInstallUpdates_Click", ex.Message, Erl)
        End Try

    End Sub
    Private Sub RunUpdatesNow()
        Try

            ' The result is reset first, so if Process.Start throws, the status label shows 0
            ' rather than the previous run's exit code.
            miReturnedResult = 0
            ' WaitForExit blocks until cscript ends, and its exit code is kept for the status label.
            Using scriptProcess As Process = Process.Start("cscript", DoubleQuoteMyPath(msUpdateScriptFile))
                scriptProcess.WaitForExit()
                miReturnedResult = scriptProcess.ExitCode
            End Using

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunUpdatesNow", ex.Message, Erl)
        End Try

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try

            lblRestartRequired.Text = "No Restart Required At This Time"
            ' Timer2 is stopped while the registry is read and turned back on in Finally, even
            ' when the read throws. If the Auto Update key is absent, OpenSubKey returns Nothing
            ' and the exception is logged, leaving the label at its default.
            GroupBox1.Enabled = False
            Timer2.Enabled = False

            Using OpenKey As RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsUpdate\Auto Update")
                Dim SubKeys() As String = OpenKey.GetSubKeyNames()
                For Each subkey As String In SubKeys
                    ' This is a substring match, so any subkey whose name contains RebootRequired
                    ' counts as a pending restart and enables GroupBox1.
                    If subkey.Contains("RebootRequired") Then
                        lblRestartRequired.Text = "A Restart is Required"
                        GroupBox1.Enabled = True
                    End If
                Next
            End Using

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer2_Tick", ex.Message, Erl)
        Finally
            Timer2.Enabled = True
        End Try

    End Sub

    Private Sub cmdRestartNow_Click(sender As Object, e As EventArgs) Handles cmdRestartNow.Click
        If MsgBox("Are you sure?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If MsgBox("Are you REALLY Sure?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The restart is forced (/f) after a 5 second delay. End then terminates this
                ' application at once, without the usual form closing events.
                Shell("shutdown /r /f /t 5", AppWinStyle.MinimizedFocus)
                End
            End If
        End If
    End Sub
    Private Sub RunWindowsUpdatesUsingPowerShell(RunFromTimer As Boolean)

        Try
            ' When started from a timer, auto-reboot is forced on for this run. The user's
            ' original choice is saved here and put back at the end of the Try; an exception skips
            ' that restore.
            Dim bPsAutoRestart As Boolean = chkPsAutoReboot.Checked
            If RunFromTimer Then chkPsAutoReboot.Checked = True

            mbPowerShellUpdateIsRunning = True
            miCurrentProcessID = 0

            txtPowerShellUpdateResults.Text = "===== PowerShell Windows Update started at " & Format(Now, "yyyy-MM-dd HH:mm:ss") & " ===== " & vbNewLine
            Dim sReturnResult As String = ""
            Dim sReturnErrors As String = ""
            ' This initial command text is used by the execution-policy step. Each later step
            ' overwrites psScriptToBeRun before running.
            Dim psScriptToBeRun As String = "Set-ExecutionPolicy Unrestricted -Force"

            ' The service is set to automatic and started before any PowerShell step, because
            ' Get-WindowsUpdate needs wuauserv running.
            SetServiceStartType("wuauserv", "auto")
            ServiceControl("wuauserv", ServiceFunction_enum.Start_e, Me, "", "", "", "", "")
            Wait(1)
            If chkExecutionPolicy.Checked Then
                'set execution policy to allow scripts to run
                mbPowerShellShowWindow = False
                If RunPowerShellScriptAndReturnResult(psScriptToBeRun, sReturnResult, sReturnErrors) Then
                    txtPowerShellUpdateResults.Text &= "Set-ExecutionPolicy Passed: " & vbNewLine & sReturnResult
                Else
                    txtPowerShellUpdateResults.Text &= "Set-ExecutionPolicy Failed: " & vbNewLine & sReturnErrors
                End If
                Wait(1)
            End If

            If chkNuGet.Checked Then
                'register nuget gallery as package source
                mbPowerShellShowWindow = False
                psScriptToBeRun = "Register-PackageSource -provider NuGet -name nugetRepository -location https://www.nuget.org/api/v2"
                If RunPowerShellScriptAndReturnResult(psScriptToBeRun, sReturnResult, sReturnErrors) Then
                    txtPowerShellUpdateResults.Text &= "Register-PackageSource -provider NuGet Passed:" & vbNewLine & sReturnResult
                Else
                    txtPowerShellUpdateResults.Text &= "Register-PackageSource -provider NuGet Failed: " & vbNewLine & sReturnErrors
                End If
                Wait(1)
                'register NuGet package provider
                mbPowerShellShowWindow = False
                psScriptToBeRun = "Install-PackageProvider -Name NuGet -MinimumVersion 2.8.5.201 -Force"
                If RunPowerShellScriptAndReturnResult(psScriptToBeRun, sReturnResult, sReturnErrors) Then
                    txtPowerShellUpdateResults.Text &= "Install-PackageProvider NuGet Passed:" & vbNewLine & sReturnResult
                Else
                    txtPowerShellUpdateResults.Text &= "Install-PackageProvider NuGet Failed: " & vbNewLine & sReturnErrors
                End If
                Wait(1)
            End If
            'WinUpdate
            If chkPSWindowsUpdate.Checked Then
                'register PowerShells WindowsUpdate
                mbPowerShellShowWindow = False
                psScriptToBeRun = "Install-Module PSWindowsUpdate -Force -AllowClobber -Repository PSGallery"

                If RunPowerShellScriptAndReturnResult(psScriptToBeRun, sReturnResult, sReturnErrors) Then
                    txtPowerShellUpdateResults.Text &= "Install-Module PSWindowsUpdate Passed:" & vbNewLine & sReturnResult
                Else
                    txtPowerShellUpdateResults.Text &= "Install-Module PSWindowsUpdate Failed: " & vbNewLine & sReturnErrors
                End If
                Wait(1)
            End If

            If chkWindowsUpdate.Checked Then
                'start Windows Updates
                mbPowerShellShowWindow = True
                ' IIf picks the switch from the checkbox. When it is checked, the command becomes
                ' "Get-WindowsUpdate -AcceptAll -Install -AutoReboot"; otherwise the command ends
                ' with "-Install ".
                psScriptToBeRun = "Get-WindowsUpdate -AcceptAll -Install " & IIf(chkPsAutoReboot.Checked, "-AutoReboot", "")

                If RunPowerShellScriptAndReturnResult(psScriptToBeRun, sReturnResult, sReturnErrors) Then
                    txtPowerShellUpdateResults.Text &= "Get-WindowsUpdate Passed:" & vbNewLine & sReturnResult
                Else
                    txtPowerShellUpdateResults.Text &= "Get-WindowsUpdate Error: " & vbNewLine & sReturnErrors
                End If
                txtPowerShellUpdateResults.Text &= ""
            End If
            'done
            miCurrentProcessID = 0
            txtPowerShellUpdateResults.Text &= vbNewLine & "===== PowerShell Windows Update finished at " & Format(Now, "yyyy-MM-dd HH:mm:ss") & " ===== " & vbNewLine
            ' The whole text box, from the start banner through each step's output, is written to
            ' WinUpdateLog.txt in the application path.
            WriteTextToFile(txtPowerShellUpdateResults.Text, gsAppPath & "\WinUpdateLog.txt", True)

            If RunFromTimer Then chkPsAutoReboot.Checked = bPsAutoRestart

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunWindowsUpdatesUsingPowerShell", ex.Message, Erl)
        Finally
            ' Clearing the guard in Finally means an exception cannot leave
            ' cmdWinUpdateViaPowerShell_Click permanently blocked.
            mbPowerShellUpdateIsRunning = False
        End Try

    End Sub
    ''' <summary>
    ''' Runs one command through RunAndReturn on a worker thread and returns the captured stdout and
    ''' stderr through the ByRef arguments. The Boolean result is True exactly when stderr is empty.
    ''' For example, output "OK" with no errors gives True, and output "OK" with any error text
    ''' gives False.
    ''' </summary>
    Private Function RunPowerShellScriptAndReturnResult(sScriptStringOrFile As String, ByRef sReturnResult As String, ByRef sReturnErrors As String) As Boolean
        Dim bRet As Boolean = False
        Try
            sReturnResult = ""
            sReturnErrors = ""
            msPowerShellResult = ""
            msPowerShellError = ""
            'build thread to run process
            'and show thread is doing something
            msPowerShellScript = sScriptStringOrFile
            ' The window flag is taken from chkPsUpdateShowWindow here, so this value replaces
            ' whatever the caller assigned to mbPowerShellShowWindow just before.
            mbPowerShellShowWindow = Not chkPsUpdateShowWindow.Checked
            Dim thdRunScript As New Thread(AddressOf RunAndReturn)
            thdRunScript.Start()

            ' The UI thread polls the worker and pumps messages until it ends. The worker stays
            ' alive until powershell.exe has closed both of its streams.
            While thdRunScript.IsAlive
                mbPowerShellWindowsIsRunning = True
                My.Application.DoEvents()
            End While
            mbPowerShellWindowsIsRunning = False
            sReturnResult = msPowerShellResult
            sReturnErrors = msPowerShellError
            'if only results contains text and errors is null, a success occured
            'if only results is null , a failure occured: the errors are the only output
            'if only errors is null, a successful run of the service occured
            'if both results and errors have text, a failure occured
            If sReturnResult = "" And sReturnErrors = "" Then
                bRet = True
            Else
                If sReturnResult = "" Then
                    bRet = False
                Else
                    If sReturnErrors <> "" Then
                        bRet = False
                    Else
                        bRet = True
                    End If
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunPowerShellScriptAndReturnResult", ex.Message, Erl)
        End Try

        Return bRet

    End Function
    ''' <summary>
    ''' Worker-thread body. The script text is passed as the command-line arguments of
    ''' powershell.exe, and the captured output lands in the shared fields. Any exception message is
    ''' stored as error text, so the caller reports a failure instead of a false success.
    ''' </summary>
    Private Sub RunAndReturn()
        Try

            Using thisProcess As New Process()
                thisProcess.StartInfo.FileName = "powershell.exe"
                thisProcess.StartInfo.Arguments = msPowerShellScript
                thisProcess.StartInfo.RedirectStandardOutput = True
                thisProcess.StartInfo.RedirectStandardError = True
                thisProcess.StartInfo.UseShellExecute = False
                thisProcess.StartInfo.CreateNoWindow = mbPowerShellShowWindow
                thisProcess.StartInfo.WindowStyle = ProcessWindowStyle.Minimized
                thisProcess.Start()
                ' The id is published for the UI thread while the process runs.
                miCurrentProcessID = thisProcess.Id
                ' Both reads block until powershell.exe closes its streams, so this thread lives as
                ' long as the script runs. The waiting loop in RunPowerShellScriptAndReturnResult
                ' relies on that. The error stream is read alongside the output stream.
                Dim errorReadTask As System.Threading.Tasks.Task(Of String) = thisProcess.StandardError.ReadToEndAsync()
                msPowerShellResult = thisProcess.StandardOutput.ReadToEnd()
                msPowerShellError = errorReadTask.Result
            End Using
        Catch ex As Exception
            msPowerShellError = ex.Message
        End Try

    End Sub

    Private Sub cmdWinUpdateViaPowerShell_Click(sender As Object, e As EventArgs) Handles cmdWinUpdateViaPowerShell.Click

        If mbPowerShellUpdateIsRunning Then Exit Sub
        RunWindowsUpdatesUsingPowerShell(False)

    End Sub


    ''' <summary>
    ''' Runs Get-PackageSource in-process through System.Management.Automation rather than
    ''' powershell.exe. It then reads the $cert variable back from the runspace and prints each
    ''' source's ProviderName to the debug output. Late binding is used for the loop and the
    ''' property access.
    ''' </summary>
    Private Sub RunMyPowerShellScript()
        Try
            'Build Powershell
            Using powerShellPr As PowerShell = System.Management.Automation.PowerShell.Create

                ' Powershell Script
                Dim scriptContents As New System.Text.StringBuilder()

                scriptContents.AppendLine("$cert = (Get-PackageSource)")

                'Add the script to the PowerShell object
                powerShellPr.AddScript(scriptContents.ToString())

                'Execute the script
                powerShellPr.Invoke()

                ' Display the provider names
                Dim Cert As Object = powerShellPr.Runspace.SessionStateProxy.GetVariable("cert")

                For Each f As Object In Cert
                    Debug.Print(f.ProviderName)
                Next
            End Using

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunMyPowerShellScript", ex.Message, Erl())
        End Try

    End Sub

    ''' <summary>
    ''' Diagnostic button that lists the registered package providers through RunMyPowerShellScript.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RunMyPowerShellScript()
    End Sub
End Class
