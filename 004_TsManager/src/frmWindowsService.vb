''' <summary>
''' Shows the state of the wuauserv service and lets the user start, stop, enable or disable it. A
''' timer polls the start type from the registry and the run status from ServiceController1, then
''' updates two labels and enables only the buttons that fit that state. The four button handlers
''' act on wuauserv through ServiceControl and SetServiceStartType, showing a wait cursor around
''' each call and logging any exception. The handlers do not refresh the display; the next timer
''' tick picks up the new state.
''' </summary>
Public Class frmWindowsService
    Private msModuleName As String = "frmWindowsService"

    Private Sub frmWindowsService_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' Reset on every tick, so the label keeps this text when no case below matches, such
            ' as a missing key (GetValue returns Nothing, which CStr turns into an empty string).
            lblStartMode.Text = "Not Available"
            ' Windows service Start values are 2 for automatic, 3 for manual and 4 for disabled;
            ' other values match no case.
            Select Case CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wuauserv", "Start", "-1"))
                Case "-1"
                Case "2" : lblStartMode.Text = "Automatique"
                Case "3" : lblStartMode.Text = "Manual"
                Case "4" : lblStartMode.Text = "Disabled"
            End Select

            ' ServiceController caches Status until Refresh is called, so without this the label
            ' would never change.
            ServiceController1.Refresh()
            If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then
                lblServiceStatus.Text = "Running"
                lblServiceStatus.BackColor = Color.LightGreen
            Else
                lblServiceStatus.Text = "Not Running"
                lblServiceStatus.BackColor = Color.LightPink
            End If

            ' Compares against label text, so it must match the string set for case "4". For
            ' example, Start = 4 leaves only Enable clickable.
            If lblStartMode.Text = "Disabled" Then
                cmdStart.Enabled = False
                cmdStop.Enabled = False

                cmdEnable.Enabled = True
                cmdDisable.Enabled = False
            Else
                cmdEnable.Enabled = False
                cmdDisable.Enabled = True
                ' For example, Start = 3 with the service stopped enables Start and Disable.
                If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then
                    cmdStart.Enabled = False
                    cmdStop.Enabled = True
                Else
                    cmdStart.Enabled = True
                    cmdStop.Enabled = False
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        Try
            MouseWait(Me)
            ServiceControl("wuauserv", ServiceFunction_enum.Start_e, Me, "", "", "", "", "")

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdStart_Click", ex.Message, Erl())
        Finally
            ' Runs even when the call throws, so the cursor is always restored.
            MouseGo(Me)
        End Try
    End Sub

    Private Sub cmdStop_Click(sender As Object, e As EventArgs) Handles cmdStop.Click
        Try
            MouseWait(Me)

            ServiceControl("wuauserv", ServiceFunction_enum.Stop_e, Me, "", "", "", "", "")

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdStop_Click", ex.Message, Erl())
        Finally
            MouseGo(Me)

        End Try
    End Sub

    Private Sub cmdEnable_Click(sender As Object, e As EventArgs) Handles cmdEnable.Click
        Try
            MouseWait(Me)
            SetServiceStartType("wuauserv", "auto")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdEnable_Click", ex.Message, Erl())
        Finally
            MouseGo(Me)
        End Try
    End Sub

    Private Sub cmdDisable_Click(sender As Object, e As EventArgs) Handles cmdDisable.Click
        Try
            MouseWait(Me)

            ' Stops the service before disabling it, so it is not left running with a disabled
            ' start type.
            ServiceControl("wuauserv", ServiceFunction_enum.Stop_e, Me, "", "", "", "", "")
            SetServiceStartType("wuauserv", "disabled")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdDisable_Click", ex.Message, Erl())
        Finally
            MouseGo(Me)
        End Try
    End Sub
End Class
