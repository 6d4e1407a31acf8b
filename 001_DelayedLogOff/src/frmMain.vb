''' <summary>
''' A countdown form that runs a Windows command when a number of seconds has passed: log off, lock
''' the session, shut down or restart. Load reads optional "seconds=" and "command=" arguments. When
''' seconds is above zero, it fills the form and starts the countdown itself; otherwise the user
''' starts it with the button. The button's caption holds the state: a click starts the countdown,
''' stops it, or aborts a pending shutdown. Timer2 counts miSeconds down and calls DoTheVooDoo at
''' zero.
''' </summary>
Public Class frmMain

    ' change log
    ' 20.07.17  - first version, I just needed it

    Private msModuleName As String = "frmMain"
    ''' <summary>
    ''' Remaining seconds. The command line sets it, each button click reloads it from txtSeconds,
    ''' and each timer tick lowers it by one.
    ''' </summary>
    Private miSeconds As Long
    ''' <summary>
    ''' 0 log off, 1 lock, 2 shut down, 3 restart; any other value leaves the option buttons as they
    ''' are.
    ''' </summary>
    Private miCommand As Integer

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' did we get instructions on the command line?
            ' i.e DelayedLogOff.exe seconds=xxx command=0-1-2-3
            If My.Application.CommandLineArgs.Count > 0 Then
                For Each s As String In My.Application.CommandLineArgs
                    ' Set any passed value from commandline if it is not zero
                    ' If zero value is not passed, then the ToolStrips value will be used
                    If s.ToUpper.Contains("SECONDS") Then
                        ' InStr is 1-based, so handing it to the 0-based Substring skips the "=":
                        ' for "seconds=30" InStr gives 8 and Substring(8) gives "30". With no "=",
                        ' the whole word is non-numeric and the result is 0.
                        miSeconds = MakeZeroIfNull(s.Substring(InStr(s, "=")).Trim)
                    End If
                    If s.ToUpper.Contains("COMMAND") Then
                        miCommand = MakeZeroIfNull(s.Substring(InStr(s, "=")).Trim)
                    End If
                Next
            End If
            ' Only a positive seconds value starts things automatically; a command argument alone
            ' just leaves the form waiting.
            If miSeconds > 0 Then
                txtSeconds.Text = miSeconds
                Select Case miCommand
                    Case 0
                        optLogOff.Checked = True
                    Case 1
                        optLockSession.Checked = True
                    Case 2
                        optShutDown.Checked = True
                    Case 3
                        optRestart.Checked = True
                End Select
                ' The handler rereads txtSeconds, so the value must be written there first. It
                ' starts the timer only if the caption still reads "Start Count Down".
                cmdStartCountDown_Click(Nothing, Nothing)
                SetStatus("Auto - Started")
            Else
                SetStatus("Waiting...")
            End If
            Me.Text = "Delayed Log Off, v." & My.Application.Info.Version.ToString
            ' Places the form 20 pixels in from the left and bottom edges of the screen's working
            ' area.
            Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height - 20
            Me.Left = 20
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmMain_Load", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' The caption decides the action: "Stop Count Down" stops the timer, "Start Count Down" starts
    ''' it, and any other caption ("Cancel Restart" or "Cancel Shutdown") runs shutdown /a.
    ''' </summary>
    Private Sub cmdStartCountDown_Click(sender As Object, e As EventArgs) Handles cmdStartCountDown.Click
        ' This is read before the branch, so a stopped countdown restarts from the textbox value,
        ' not from where it paused.
        miSeconds = MakeZeroIfNull(txtSeconds.Text)
        If cmdStartCountDown.Text = "Stop Count Down" Then
            Timer2.Enabled = False
            cmdStartCountDown.Text = "Start Count Down"
            SetStatus("Timer Stopped", Color.LightPink)
        Else
            If cmdStartCountDown.Text = "Start Count Down" Then
                Timer2.Enabled = True
                cmdStartCountDown.Text = "Stop Count Down"
                SetStatus("Timer Started", Color.Yellow)
            Else
                Shell("shutdown /a", AppWinStyle.Hide)
                cmdStartCountDown.Text = "Start Count Down"
            End If
        End If
    End Sub

    ''' <summary>
    ''' An omitted Color is Color.Empty, which sends the label back to the system control color.
    ''' Returns False only if an exception was logged.
    ''' </summary>
    Public Function SetStatus(sText As String, Optional cBackColor As Color = Nothing) As Boolean
        Dim bReturn As Boolean = False
        Try
            ' If provided with a Color use that color to background
            ' Otherwise return to default system button color for both label and the form
            lblStatus.Text = sText
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.Control
            Else
                lblStatus.BackColor = cBackColor
            End If
            lblStatus.Invalidate()
            ' Repaints at once, so the status shows even while Load is still running.
            Me.Refresh()
            bReturn = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Returns 0 for Nothing or for non-numeric text unless a non-empty ValueIfNull is given; for
    ''' example "1,345.00" gives 1345.
    ''' </summary>
    Public Function MakeZeroIfNull(ByVal oValue As Object, Optional ByVal ValueIfNull As Object = "") As Double
        Dim returnValue As Double = 0
        Try
            If oValue Is Nothing Then
                ' no changes, return zero
            Else
                'strip possible long numbers from , and " " chars that can be mistaken as strings, i.e. "1,345.00" > "1345.00"
                oValue = oValue.ToString().Replace(",", "").Replace(" ", "")
                If IsNumeric(oValue) Then
                    returnValue = oValue
                Else
                    'if value is not numeric then assign ValueIfNull, unless it is the empty string
                    If ValueIfNull <> "" Then returnValue = ValueIfNull
                End If
            End If
        Catch ex As System.Exception
            WriteToErrorLog(msModuleName, "MakeZeroIfNull", ex.Message, Erl)
        End Try
        Return returnValue
    End Function

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try
            miSeconds = miSeconds - 1
            ' After N ticks from a start of N, the count reaches zero.
            lblSeconds.Text = miSeconds
            If miSeconds <= 0 Then
                ' The timer is turned off before the action so that the command runs only once.
                Timer2.Enabled = False
                DoTheVooDoo()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer2_Tick", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Later checks overwrite earlier ones. Restart and shut down use a 10-second grace period and
    ''' set a "Cancel" caption, so the next button click aborts them.
    ''' </summary>
    Private Sub DoTheVooDoo()
        Try
            Dim sCommand As String = ""
            If optLockSession.Checked Then
                sCommand = "rundll32.exe user32.dll,LockWorkStation"
                cmdStartCountDown.Text = "Start Count Down"
            End If
            If optLogOff.Checked Then sCommand = "shutdown /l"
            If optRestart.Checked Then
                sCommand = "shutdown /r /f /t 10 /c ""Restart In 10 Seconds"""
                cmdStartCountDown.Text = "Cancel Restart"
            End If
            If optShutDown.Checked Then
                sCommand = "shutdown /s /f /t 10 /c ""Shutdown In 10 Seconds"""
                cmdStartCountDown.Text = "Cancel Shutdown"
            End If
            Shell(sCommand, AppWinStyle.Hide)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DoTheVooDoo", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' End stops the whole process immediately, timer included.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            End
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmMain_FormClosing", ex.Message, Erl)
        End Try
    End Sub
End Class
