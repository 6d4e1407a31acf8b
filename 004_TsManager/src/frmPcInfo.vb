' Fills a read-only information form with user, operating system, uptime, hardware, CPU, memory
' and network details, and shows progress in a status label. RefreshNow reads everything in one
' pass inside a single Try. A failure at any step skips the remaining fields and puts the error in
' the status label. It runs on load and when the refresh label is clicked. A timer updates only
' the uptime, and the external address can be fetched again on its own.
Option Explicit On

Imports System.Drawing

Public Class frmPcInfo

    ' Attributes
    '-----------
    Private msModuleName As String = "frmPcInfo"

#Region "Trace"

    ''' <summary>
    ''' Shows the text in the status label with the given color, or the button-face system color
    ''' when none is passed. Returns False only when an exception was caught and logged.
    ''' </summary>
    Public Function SetStatus(ByVal sText As String, Optional ByVal cBackColor As Color = Nothing) As Boolean

        Dim bReturnCode As Boolean = False

        Try

            lblStatus.Text = sText
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If

            ' Forces an immediate repaint so the status shows while the slow reads that follow
            ' still hold the UI thread.
            lblStatus.Invalidate()
            Me.Refresh()

            bReturnCode = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl())
        End Try

        Return bReturnCode

    End Function

#End Region

#Region "UI"

    Private Sub frmPcInfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        RefreshNow()
        cmdClose.Focus()
    End Sub

    Private Sub RefreshNow()
        Try
            SetStatus("Reading...")

            Dim oHardwriteData As New SystemInfo_Class
            txtUserName.Text = My.User.Name
10:         txtOperatingSystem.Text = My.Computer.Info.OSFullName

60:         Dim lSeconds As Long = SecondsSinceLastBoot()
70:         txtUpTime.Text = SecondsToText(lSeconds, UpToUnit.Weeks)

250:        txtComputerName.Text = My.Computer.Name.ToString
260:        txtComputerModel.Text = oHardwriteData.Model
270:        txtManufacturer.Text = oHardwriteData.Manufacturer

            ' The name, identifier and clock come from processor key 0, and the core count is the
            ' number of subkeys under the parent key. For example, eight subkeys and a ~mhz value
            ' of 3400 give "3.40 GHz, on 8 cores."
            Using oCpuKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0"), oCpusKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor")
280:            Dim sValue As String = oCpuKey.GetValue("ProcessorNameString").ToString.Trim
                txtCpuName.Text = sValue

290:            Dim sValue2 As String = oCpuKey.GetValue("Identifier").ToString.Trim
                txtCpuIdentifier.Text = sValue2

300:            Dim dMhz As Double = MakeZeroIfNull(oCpuKey.GetValue("~mhz").ToString.Trim)
310:            Dim dCores As Double = MakeZeroIfNull(oCpusKey.SubKeyCount)
320:            txtCpuSpeed.Text = FormatNumber(dMhz / 1000, 2, TriState.UseDefault, TriState.UseDefault, TriState.True) & " GHz, on " & dCores & " cores."
            End Using

330:        txtTotalMemory.Text = FormatNumber(MakeZeroIfNull(My.Computer.Info.TotalPhysicalMemory), 0, TriState.UseDefault, TriState.UseDefault, TriState.True)
340:        txtFreeMemory.Text = FormatNumber(MakeZeroIfNull(My.Computer.Info.AvailablePhysicalMemory), 0, TriState.UseDefault, TriState.UseDefault, TriState.True)

390:        txtInternalIP.Text = GetIPv4Addresses()
            txtExternalIP.Text = GetExternalIPFromZaldatia()

            ' The status is set before the product key query, so if that query throws, the catch
            ' replaces "Last Read" with the error text.
            SetStatus("Last Read: " & Format(Now, "yyyy-MM-dd HH:mm:ss"))

            Dim sWinKey As String = ""
            RunMyProcessAndReturnText(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\wbem\WMIC.exe", "path SoftwareLicensingService get OA3xOriginalProductKey", sWinKey, 5)
            ' The command output holds the column name and line breaks around the key. Removing
            ' both leaves only the key value.
            txtOriginalWindowsKey.Text = sWinKey.Replace(vbCrLf, "").Replace(vbCr, "").Replace("OA3xOriginalProductKey", "").Trim

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "lblRefresh_Click", ex.Message, Erl())
            SetStatus("Error: " & ex.Message)
        End Try
    End Sub

    Private Sub lblRefresh_Click(sender As Object, e As EventArgs) Handles lblRefresh.Click
        RefreshNow()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Updates only the uptime text. Exceptions are swallowed, so a failed tick leaves the previous
    ''' value shown.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Dim lSeconds As Long = SecondsSinceLastBoot()
70:         txtUpTime.Text = SecondsToText(lSeconds, UpToUnit.Weeks)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Repeats just the external address lookup and logs any failure without changing the status
    ''' label.
    ''' </summary>
    Private Sub cmdGetExternalIP_Click(sender As Object, e As EventArgs) Handles cmdGetExternalIP.Click
        Try
            txtExternalIP.Text = GetExternalIPFromZaldatia()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdGetExternalIP_Click", ex.Message, Erl())
        End Try
    End Sub

#End Region

End Class
