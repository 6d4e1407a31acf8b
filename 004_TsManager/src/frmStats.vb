''' <summary>
''' Shows a live system-statistics window. On load it reads the page file size, adds a label and a
''' progress bar for each ready fixed drive to the status strip, and places itself near the
''' bottom-right of the screen's working area. A one-second timer then polls performance counters
''' and machine info to refresh CPU, memory, page file, network, disk-activity and drive-space
''' readouts. The timer finds each drive's status-strip items by the names SetDriveBar gives them, a
''' prefix plus the drive letter, so both naming schemes must stay in step.
''' </summary>
Public Class frmStats
    Private msModuleName As String = "frmStats"
    ''' <summary>
    ''' Read once at load. Each tick scales it by 1048576 and multiplies it by the page file
    ''' counter's percentage to show used against total.
    ''' </summary>
    Private PageFileSize As Long = 0
    Private msLogFilePath As String = ""

    Private Sub frmStats_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PageFileSize = GetPageFileSize()
        SetDriveBar()
        ' Keeps a 20-pixel gap from the bottom and right edges of the working area. For example, a
        ' working height of 1040 and a form height of 300 give Top = 720.
        Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height - 20
        Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width - 20

        frmOneMoment.Close()
    End Sub

    Private Sub SetDriveBar()
        Try

            For Each oDrive As IO.DriveInfo In IO.DriveInfo.GetDrives()
                If oDrive.DriveType = IO.DriveType.Fixed Then
                    If oDrive.IsReady Then
                        Dim slLabel As New ToolStripStatusLabel
                        ' Names are keyed on the first character of the drive root, so "C:\" gives
                        ' "DriveLabel-C". The timer matches items against exactly this string.
                        slLabel.Name = "DriveLabel-" & oDrive.Name.Substring(0, 1)
                        slLabel.Text = oDrive.Name

                        StatusStrip.Items.Add(slLabel)

                        Dim pb As New ToolStripProgressBar
                        pb.Name = "ProgressBar-" & oDrive.Name.Substring(0, 1)
                        ' The maximum is 100 because the timer writes the drive's used space as a
                        ' whole percentage.
                        pb.Maximum = 100
                        pb.Value = 0

                        StatusStrip.Items.Add(pb)
                    End If
                    ' Polling starts only once a fixed drive has been seen.
                    Timer1Second.Enabled = True
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetDriveBar", ex.Message, Erl())
        End Try
    End Sub

    Private Sub Timer1Second_Tick(sender As Object, e As EventArgs) Handles Timer1Second.Tick
        ' Declared outside the Try so the Catch block can still print them.
        Dim lngTotalSpace As Long = 0
        Dim lngSpaceLeft As Long = 0
        Dim lngSpaceUsed As Long = 0

        ' One Try covers the whole tick, so a failing counter skips the rest of that tick's
        ' updates. Erl reports the last numeric label that was reached.
        Try

10:         Dim fCPU As Single = Math.Round(PerformanceCPU.NextValue, 2)

20:         Dim networkDownload = pcNetworkDownload.NextValue()

30:         Dim networkUpload = pcNetworkUpload.NextValue()
            Dim lDiskTransferPerSec = pcHddActivity.NextValue
            ' Truncated to Long and shown directly as a percentage. A value of 25 with a
            ' PageFileSize of 4294967296 gives the label "1024 / 4096".
            Dim lPageFile = CLng(pcPageFile.NextValue())

40:         Dim networkUploaded As Single = pcNetworkUpload.NextValue()
50:         Dim networkDownLoaded As Single = pcNetworkDownload.NextValue()

60:
70:         lblCpu.Text = "Cpu Usage: " & fCPU
80:         ProgCpu.Value = fCPU

90:         Dim lSystemMemory = Math.Round(My.Computer.Info.TotalPhysicalMemory / 1073741824, 2)

100:        Dim lAvailableMemory = Math.Round(My.Computer.Info.AvailablePhysicalMemory / 1073741824, 1)
110:        lblMemory.Text = "Memory: " & (lSystemMemory - lAvailableMemory) & " / " & lSystemMemory
120:        ProgMemory.Maximum = lSystemMemory
130:        ProgMemory.Value = (lSystemMemory - lAvailableMemory)


160:        lblVirtual.Text = "Page File: " & Math.Round((lPageFile / 100) * Math.Round(PageFileSize / 1048576, 2), 2) & " / " & (Math.Round(PageFileSize / 1048576, 2))
170:        ProgVirtual.Maximum = 100
180:        ProgVirtual.Value = lPageFile


190:        lblNetworkDownload.Text = "Network Download: " & Math.Round(networkDownload, 1)
200:        If networkDownload > ProgNetworkDownload.Maximum Then
210:            ProgNetworkDownload.Maximum = networkDownload
220:
            End If
230:        ProgNetworkDownload.Value = networkDownload

240:        lblNetworkUpload.Text = "Network Upload: " & Math.Round(networkUpload, 1)
250:        If networkUpload > ProgNetworkUpload.Maximum Then
260:            ProgNetworkUpload.Maximum = networkUpload
270:
            End If
280:        ProgNetworkUpload.Value = networkUpload


281:        lblHddActivity.Text = "Hard Drive Activity: " & Math.Round(lDiskTransferPerSec, 1)
282:        If lDiskTransferPerSec > ProgHddActivity.Maximum Then
283:            ProgHddActivity.Maximum = lDiskTransferPerSec
284:
            End If
285:        ProgHddActivity.Value = lDiskTransferPerSec

290:        For Each oDrive As IO.DriveInfo In IO.DriveInfo.GetDrives()
300:            If oDrive.DriveType = IO.DriveType.Fixed Then
310:                If oDrive.IsReady Then

320:                    For Each pb In StatusStrip.Items

330:                        lngTotalSpace = Math.Round(oDrive.TotalSize / 1000000000)
340:                        lngSpaceLeft = Math.Round(oDrive.TotalFreeSpace / 1000000000)
350:                        lngSpaceUsed = lngTotalSpace - lngSpaceLeft
360:                        Dim sDriveName As String = oDrive.Name & ": " & lngSpaceUsed & " / " & lngTotalSpace

370:                        If pb.Name = "DriveLabel-" & oDrive.Name.Substring(0, 1) Then
380:                            pb.text = sDriveName
390:
                            End If

400:                        If pb.Name = "ProgressBar-" & oDrive.Name.Substring(0, 1) Then
                                ' Guards the division when a drive rounds to 0 GB. For example,
                                ' 500 total and 120 free give 380 used, which is 76%.
                                If lngTotalSpace > 0 Then
410:                                Dim lPercentageUsed As Integer = (lngSpaceUsed / lngTotalSpace) * 100
420:                                pb.Value = lPercentageUsed
                                End If
                            End If

                        Next
                    End If
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TimerDrives_Tick", ex.Message, Erl())
            ' Prints the sum of the drive figures reached so far, to help trace which drive was
            ' being processed.
            Debug.Print(lngTotalSpace + lngSpaceLeft + lngSpaceUsed)

        Finally
            ' Runs whether or not the tick failed, forcing a repaint so all updated values show
            ' together.
            Me.Refresh()
        End Try
    End Sub

    Private Sub cmdOpenLog_Click(sender As Object, e As EventArgs) Handles cmdOpenLog.Click

    End Sub

    Private Sub cmdLog_Click(sender As Object, e As EventArgs) Handles cmdLog.Click
        Try

            ' Opens a file browser filtered to CSV files, starting from the stored log path.
            If BrowseMeAFile(msLogFilePath, "*.csv", "") Then

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdLog_Click", ex.Message, Erl())
        End Try
    End Sub

End Class
