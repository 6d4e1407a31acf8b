' Reports and toggles the SearchUI.exe file under the Windows SystemApps folder, and runs a system
' file check with live output. Toggling works by writing a temporary batch file, running it,
' rechecking the file and deleting the batch. The scan runs sfc /scannow on a worker thread, with
' its output redirected to SfcResult.txt in the app folder, while the click handler pumps UI
' messages until the thread ends. Timers read the pid and running flag the worker shares, and
' re-read the output file. The click handler's Finally restores the controls and shows the final
' output.
Imports System.IO
Imports System.Threading

Public Class frmServerMaintenance
    Private msModuleName As String = "frmServerMaintenance"
    Private miSfcProcessID As Integer = 0    '0 is a way to say it is not running, because 0 is the pid of system, and does not make sense
    ''' <summary>
    ''' Set True and back to False by the worker thread, and read on the UI thread by the click
    ''' handler and by DisplaySfcTimer.
    ''' </summary>
    Private mbSfcScanIsRunning As Boolean = False

    Public Function SetStatus(sText As String, Optional cBackColor As Color = Nothing) As Boolean
        Dim bRet As Boolean = False

        Try

            lblStatus.Text = sText

            ' An omitted colour arrives as the default Color, which is Color.Empty, so a plain
            ' status call resets the label to the ButtonFace background.
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If

            ' Forces a repaint at once, because callers often go on to do more work on the UI
            ' thread before it is free to paint.
            lblStatus.Invalidate()
            Me.Refresh()


            bRet = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)
        End Try

        Return bRet
    End Function

    Private Sub frmServerMaintenance_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CheckSearchui()
        Try
            Dim sPath As String = "%windir%\SystemApps\Microsoft.Windows.Cortana_cw5n1h2txyewy"

            ' The path is built from the real Windows folder, because File.Exists does not expand
            ' %windir%.
            sPath = Environment.GetFolderPath(Environment.SpecialFolder.Windows) & "\SystemApps\Microsoft.Windows.Cortana_cw5n1h2txyewy"

            Dim sEnableFile As String = sPath & "\SearchUI.exe"
            Dim sDisableFile As String = sPath & "\SearchUI.exe.001"

            ' The enabled name is checked first, so if both SearchUI.exe and SearchUI.exe.001
            ' exist the label reads enabled.
            If File.Exists(sEnableFile) Then
                lblSearchUI.Text = "Exists And Enabled"
            ElseIf File.Exists(sDisableFile) Then
                lblSearchUI.Text = "Exists And Disabled"
            Else
                lblSearchUI.Text = "Does Not Exists"
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CheckSearchui", ex.Message, Erl)
            lblStatus.Text = ex.Message
        End Try
    End Sub

    Private Sub cmdSearchUi_Check_Click(sender As Object, e As EventArgs) Handles cmdSearchUi_Check.Click
        CheckSearchui()
    End Sub

    Private Sub cmdSearchUi_Enable_Click(sender As Object, e As EventArgs) Handles cmdSearchUi_Enable.Click
        MakeSearchUiBatchFileEnable()
    End Sub

    Private Sub cmdSearchUi_Disable_Click(sender As Object, e As EventArgs) Handles cmdSearchUi_Disable.Click
        MakeSearchUiBatchFileDisable()
    End Sub

    Private Function MakeSearchUiBatchFileEnable() As Boolean
        Dim bRet As Boolean = False

        Try
            ' The batch is written to the InternetCache folder and removed after it runs; cd
            ' relies on cmd expanding %windir% when it runs.
            Dim spath_Search_Enable_BatchFile As String = Environment.GetFolderPath(Environment.SpecialFolder.InternetCache) & "\searchuie.bat"
            Dim sBatchFileText As String = ""

            sBatchFileText &= "@echo off" & vbCrLf
            sBatchFileText &= "cd %windir%\SystemApps\Microsoft.Windows.Cortana_cw5n1h2txyewy" & vbCrLf
            sBatchFileText &= "" & vbCrLf

            sBatchFileText &= "rename SearchUI.exe.001 SearchUI.exe " & vbCrLf


            If WriteTextToFile(sBatchFileText, spath_Search_Enable_BatchFile, True) Then
                ' Shell with Wait True blocks for up to 5000 ms, so CheckSearchui usually sees the
                ' renamed file.
                Shell(spath_Search_Enable_BatchFile, AppWinStyle.NormalFocus, True, 5000)
                CheckSearchui()


                File.Delete(spath_Search_Enable_BatchFile)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MakeSearchUiBatchFile", ex.Message, Erl)
        End Try

        Return bRet
    End Function

    Private Function MakeSearchUiBatchFileDisable() As Boolean
        Dim bRet As Boolean = False

        Try
            Dim spath_Search_Disable_BatchFile As String = Environment.GetFolderPath(Environment.SpecialFolder.InternetCache) & "\searchuik.bat"
            Dim sBatchFileText As String = ""

            sBatchFileText &= "@echo off" & vbCrLf
            sBatchFileText &= "cd %windir%\SystemApps\Microsoft.Windows.Cortana_cw5n1h2txyewy" & vbCrLf
            sBatchFileText &= "" & vbCrLf
            ' Taking ownership and granting administrators full control lets the later rename
            ' change a file that belongs to the system.
            sBatchFileText &= "takeown /f SearchUI.exe" & vbCrLf
            sBatchFileText &= "icacls SearchUI.exe /grant administrators:F" & vbCrLf
            sBatchFileText &= "" & vbCrLf
            ' Each pair stops any running SearchUI.exe and then renames the file. After a
            ' successful rename no SearchUI.exe is left, so the later pairs only act if an earlier
            ' rename failed.
            sBatchFileText &= "taskkill /f /im SearchUI.exe" & vbCrLf
            sBatchFileText &= "rename SearchUI.exe SearchUI.exe.001" & vbCrLf
            sBatchFileText &= "" & vbCrLf
            sBatchFileText &= "taskkill /f /im SearchUI.exe" & vbCrLf
            sBatchFileText &= "rename SearchUI.exe SearchUI.exe.001" & vbCrLf
            sBatchFileText &= "" & vbCrLf
            sBatchFileText &= "taskkill /f /im SearchUI.exe" & vbCrLf
            sBatchFileText &= "rename SearchUI.exe SearchUI.exe.001" & vbCrLf
            sBatchFileText &= "" & vbCrLf
            sBatchFileText &= "taskkill /f /im SearchUI.exe" & vbCrLf
            sBatchFileText &= "rename SearchUI.exe SearchUI.exe.001" & vbCrLf

            If WriteTextToFile(sBatchFileText, spath_Search_Disable_BatchFile, True) Then
                Shell(spath_Search_Disable_BatchFile, AppWinStyle.NormalFocus, True, 5000)
                CheckSearchui()
                File.Delete(spath_Search_Disable_BatchFile)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MakeSearchUiBatchFile", ex.Message, Erl)
        End Try

        Return bRet
    End Function



    Private Sub cmdSfcKill_Click(sender As Object, e As EventArgs) Handles cmdSfcKill.Click
        Try
            ' The label holds the pid the timer copied from miSfcProcessID. Text that is not a
            ' number makes CUInt throw, and the message then shows in red.
            killChildrenProcessesOf(CUInt(lblSfcProcessID.Text))
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSfcKill_Click", ex.Message, Erl)
            SetStatus(ex.Message, Color.Red)
        End Try

    End Sub

    ''' <summary>
    ''' Handles Scan Now. When a scan is already running, a second click only updates the timer
    ''' label; the Finally cleanup runs only for the click that started the scan.
    ''' </summary>
    Private Sub cmdSfcScanNow_Click(sender As Object, e As EventArgs) Handles cmdSfcScanNow.Click
        Dim bStarted As Boolean = False
        Try

            If mbSfcScanIsRunning Then
                lblSfcTimer.Text = "Running Now..."
            Else
                bStarted = True


                ' Times are shown in UTC to match the file time that ReadSfcResult shows later.
                lblSfcLastRun.Text = Format(Now.ToUniversalTime, "yyyy-MM-dd HH:mm:ss")
                txtSfcResult.Text = "Scan started @ " & Format(Now.ToUniversalTime, "yyyy-MM-dd HH:mm:ss") & " (ut)" & vbCrLf & "Scanning..."

                Sfc_Wait.Visible = True

                TimerSfc3Seconds.Enabled = True

                ' The scan runs on a thread, and DoEvents keeps the form responsive while the
                ' thread runs. That also means this handler can be entered again during the loop.
                Dim th As New Thread(AddressOf RunSfcScanNowAndReturnResult)
                th.Start()


                Do While th.IsAlive = True
                    My.Application.DoEvents()
                Loop

                Debug.Print("")


            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSfcScanNow_Click", ex.Message, Erl)
        Finally
            If bStarted Then
                lblSfcProcessID.Text = 0
                cmdSfcKill.Enabled = False

                ' Reading comes before the finish stamp is added, because ReadSfcResult replaces
                ' the text box contents and would wipe out the stamp.
                ReadSfcResult()

                txtSfcResult.Text &= vbCrLf & vbCrLf & "Scan Finished @ " & Format(Now.ToUniversalTime, "yyyy-MM-dd HH:mm:ss") & " (ut)" & vbCrLf & ""

                Sfc_Wait.Visible = False
                TimerSfc3Seconds.Enabled = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. The Finally resets the pid to 0 and clears the flag, so the
    ''' timers show not running even if starting or waiting fails.
    ''' </summary>
    Private Sub RunSfcScanNowAndReturnResult()
        Try

            mbSfcScanIsRunning = True
            Dim ps As New ProcessStartInfo()
            ps.FileName = gsSystemFolder & "\cmd.exe"
            ' cmd /c is needed for the > redirection, which writes sfc's output over SfcResult.txt
            ' in the application folder.
            ps.Arguments = "/c sfc /scannow > """ & gsAppPath & "\SfcResult.txt"""
            ps.WindowStyle = ProcessWindowStyle.Normal
            ps.CreateNoWindow = False

            Dim p As Process = Process.Start(ps)
            ' The pid is published for TimerSfc_Tick, which shows it and enables the kill button
            ' while it is above zero.
            miSfcProcessID = p.Id

            ' The wait is capped at 3,600,000 ms, which is one hour. After that the thread goes on
            ' even if sfc is still running.
            p.WaitForExit(3600000)
            p.Dispose()
            p = Nothing


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunSfcScanNowAndReturnResult", ex.Message, Erl)
        Finally
            miSfcProcessID = 0
            mbSfcScanIsRunning = False
        End Try
    End Sub


    Private Sub ReadSfcResult()
        Try


            SetStatus("Reading...", Color.Yellow)

            ' ReadSfcResult is called both while the scan runs (by TimerSfc3Seconds) and once it
            ' ends, so the file may still be growing.
            Dim fi As New FileInfo(gsAppPath & "\SfcResult.txt")

            If fi.Exists Then
                ' The file's last write time in UTC stands in as the last-run time.
                lblSfcLastRun.Text = Format(fi.LastWriteTimeUtc, "yyyy-MM-dd HH:mm:ss")

                ' The text box is cleared first so that earlier output does not stay behind the
                ' new read. The caret is then moved to the end to show the latest lines.
                txtSfcResult.Text = ""

                If ReadTextFile(fi.FullName, txtSfcResult.Text) Then
                    txtSfcResult.SelectionStart = txtSfcResult.Text.Length
                    txtSfcResult.ScrollToCaret()
                End If

            Else
                txtSfcResult.Text = "No File Found"
                ' A zeroed timestamp marks that no result file exists.
                lblSfcLastRun.Text = "0000-00-00 00:00:00"
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReadSfcResult", ex.Message, Erl)
            txtSfcResult.Text = "Error Reading Sfc Result"
        Finally
            SetStatus("Done")
        End Try
    End Sub

    Private Sub TimerSfc_Tick(sender As Object, e As EventArgs) Handles TimerSfc.Tick
        Try

            ' Zero means no scan process, matching the field's convention. The wait image, pid
            ' label and kill button all follow it.
            If miSfcProcessID > 0 Then
                PictureBoxSfcWait.Visible = True
                lblSfcProcessID.Text = miSfcProcessID
                cmdSfcKill.Enabled = True
            Else
                PictureBoxSfcWait.Visible = False
                lblSfcProcessID.Text = 0
                cmdSfcKill.Enabled = False
            End If

            DisplaySfcTimer()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub DisplaySfcTimer()
        Try

            ' A second click on Scan Now can also write this label while the scan runs.
            If mbSfcScanIsRunning Then
                lblSfcTimer.Text = "Running Now"
            Else
                lblSfcTimer.Text = "Not Running"

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This timer is enabled only between the start and the end of a scan, so that sfc's output
    ''' keeps showing while it is written.
    ''' </summary>
    Private Sub TimerSfc3Seconds_Tick(sender As Object, e As EventArgs) Handles TimerSfc3Seconds.Tick

        ReadSfcResult()

    End Sub

End Class
