' Lists the Remote Desktop sessions of the server named in txtServer and lets the user disconnect,
' log off or message the selected sessions. On load, the form removes an existing autostart
' scheduled task, gives ListView1 and ListView2 the same columns through SetList, fills ListView1
' with LoadList and starts TimerRefresh. Each refresh tick reloads the sessions into ListView2.
' CompareList then either rebuilds ListView1 or copies cell text across by session id. The menu
' handlers read the session id from the first column of the selected rows. Timer1 keeps the clock,
' the uptime and an optional logoff countdown up to date.
Imports Microsoft.Win32.TaskScheduler
Imports Cassia
Imports Tulpep.NotificationWindow


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Returns True only when the label was updated; otherwise the exception is logged and False
    ''' comes back. Leaving out the color gives Color's default value, which maps to ButtonFace. The
    ''' Refresh call repaints at once, so the text appears even while the UI thread stays busy
    ''' afterwards.
    ''' </summary>
    Public Function SetStatus(sText As String, Optional cBackColor As Color = Nothing) As Boolean
        SetStatus = False
        Try
            lblStatus.Text = sText
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If
            Me.lblStatus.Invalidate()
            Me.Refresh()
            SetStatus = True
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl())
        End Try

    End Function

    ''' <summary>
    ''' Screen.FromControl picks the screen that holds most of the form, and its match in AllScreens
    ''' goes into goActiveScreen. If nothing matches, the previous value stays.
    ''' </summary>
    Public Sub SetActiveScreen(MyForm As Form)
        Try
            Dim sDeviceName = Screen.FromControl(MyForm).DeviceName.ToString
            For Each myScreen In Screen.AllScreens
                If myScreen.DeviceName = sDeviceName Then
                    goActiveScreen = myScreen
                End If
            Next
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "SetActiveScreen", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cboRefreshRate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRefreshRate.SelectedIndexChanged
        ' Maps the dropdown index to a timer interval in milliseconds; for example, index 2 gives
        ' 5000. Any other index, including -1 for no selection, keeps the old interval but still
        ' enables the timer.
        Select Case cboRefreshRate.SelectedIndex
            Case 0
                Me.TimerRefresh.Interval = 1000
            Case 1
                Me.TimerRefresh.Interval = 3000
            Case 2
                Me.TimerRefresh.Interval = 5000
            Case 3
                Me.TimerRefresh.Interval = 10000
            Case 4
                Me.TimerRefresh.Interval = 60000

        End Select
        Me.TimerRefresh.Enabled = True
        ' Interval / 1000 is floating division, so 3000 ms shows as "3 second(s)".
        lblStatus.Text = "Refreshing every " & TimerRefresh.Interval / 1000 & " second(s)"

    End Sub

    ''' <summary>
    ''' Defines 18 columns whose order must match the order in which LoadList adds subitems, because
    ''' CompareList copies cells by index and col_enum reads them by index. Zero-width columns keep
    ''' values for copying and lookup without showing them; the session id in the first column is
    ''' one of these.
    ''' </summary>
    Private Sub SetList(ByRef MyList As ListView)
        Try
            With MyList
                .View = View.Details
                .MultiSelect = True
                .FullRowSelect = True
                ' Clearing first keeps a repeated call from doubling the columns.
                .Columns.Clear()
                .Columns.Add("Session", 0, HorizontalAlignment.Center)
                .Columns.Add("User Name", 120, HorizontalAlignment.Center)
                .Columns.Add("State", 100, HorizontalAlignment.Center)
                .Columns.Add("Idle Time", 120, HorizontalAlignment.Center)
                .Columns.Add("ClientBuildNumber", 0)
                .Columns.Add("ClientDisplay", 0)
                .Columns.Add("Client IP", 100, HorizontalAlignment.Center)
                .Columns.Add("Remote PC", 120, HorizontalAlignment.Center)
                .Columns.Add("Connect Time", 120, HorizontalAlignment.Center)
                .Columns.Add("CurrentTime", 0)
                .Columns.Add("DisconnectTime", 0)
                .Columns.Add("DomainName", 0)
                .Columns.Add("LastInputTime", 0)
                .Columns.Add("Login Time", 120, HorizontalAlignment.Center)
                .Columns.Add("Server", 0)
                .Columns.Add("UserAccount", 0)
                .Columns.Add("WindowStationName", 0)
                .Columns.Add("Memory/Paged", 150, HorizontalAlignment.Right)
            End With
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "SetList", ex.Message, Erl())
        End Try

    End Sub

    ''' <summary>
    ''' Each time the form gains focus, it records the screen it sits on and sets gbMainFormActive.
    ''' </summary>
    Private Sub frmMain_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            Call SetActiveScreen(Me)
            gbMainFormActive = True
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "frmMain_Activated", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Writes position values to the registry under the assembly name. It then aborts moThread if
    ''' that thread is still running, so it does not keep working after the form closes.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            SaveSetting(My.Application.Info.AssemblyName, "Position", Me.Name & "_top", Me.Top)
            SaveSetting(My.Application.Info.AssemblyName, "Position", Me.Name & "_width", Me.Left)
            SaveSetting(My.Application.Info.AssemblyName, "Position", Me.Name & "_Height", Me.Height)
            If moThread Is Nothing Then

            Else
                If moThread.IsAlive Then
                    moThread.Abort()
                End If
            End If
            moThread = Nothing
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "frmMain_FormClosing", ex.Message, Erl())
        End Try
    End Sub

    Public msTime As String = ""
    ''' <summary>
    ''' IntPtr.Size is 8 only in a 64-bit process, so this reports the bitness of the process, not
    ''' of Windows.
    ''' </summary>
    Public Function IsMySystem64Bit() As Boolean
        IsMySystem64Bit = False
        Try
            If IntPtr.Size = 8 Then
                IsMySystem64Bit = True
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Restores the saved height only when it is above 100 pixels; otherwise the current height
    ''' stays. It then centres the form horizontally and sets it iOffSet pixels above the bottom of
    ''' the working area. Example: a 1920x1040 working area, an 800x400 form and an offset of 10
    ''' give Left 560 and Top 630.
    ''' </summary>
    Private Sub PositionMyForm()
        Try
            Dim I As Long = My.Computer.Screen.WorkingArea.Width
            Dim iHeightFromTask As Integer = GetSetting(My.Application.Info.AssemblyName, "Position", Me.Name & "_Height", Me.Height)
            If iHeightFromTask > 100 Then
                Me.Height = iHeightFromTask
            End If
            Dim iOffSet As Integer = 10
            ' One named machine gets a 60-pixel gap at the bottom instead of 10.
            If My.Computer.Name = "WIN10PC" Then
                iOffSet = 60
            End If
            Me.Left = (My.Computer.Screen.WorkingArea.Width - Me.Width) / 2
            Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height - iOffSet
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "PositionMyForm", ex.Message, Erl())
        End Try
    End Sub

    Private msModuleName As String = "frmMain"

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' msTime collects timestamped step markers and sMessage a parallel progress log; both
            ' only ever grow.
            msTime = msTime & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "  Starting" & vbCrLf
            sMessage = sMessage & "Schedule Task Check, " & Format(Now(), "yyyy-MM-dd HH:mm:ss") & vbCrLf

            frmAbout.Timer1.Enabled = True
            Dim sTaskName As String = My.Application.Info.AssemblyName & "_AutoStart"
            Dim foundtask As Task = Nothing
            ' Any task under this name is deleted on each start, so an autostart entry does not
            ' survive a launch.
            If ScheduledTaskExists(sTaskName, foundtask) Then
                Dim sOutput As String = ""
                Call DeleteAutoStartTask(sOutput, My.Application.Info.AssemblyName & "_AutoStart")
            End If

10:         sMessage = sMessage & "Schedule Task Checked, " & Format(Now(), "yyyy-MM-dd HH:mm:ss") & vbCrLf
            ' Changing the index fires cboRefreshRate_SelectedIndexChanged, which sets a 3000 ms
            ' interval and enables TimerRefresh.
            cboRefreshRate.SelectedIndex = 1

            msTime = msTime & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "  WindowsVersion" & vbCrLf
50:         lblWindowsVersion.Text = My.Computer.Info.OSFullName & ", " & System.Environment.OSVersion.Version.Major & "." & System.Environment.OSVersion.Version.Minor & "." & System.Environment.OSVersion.Version.Revision

            msTime = msTime & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "  Application.Info" & vbCrLf
60:         Me.Text = My.Application.Info.AssemblyName & " v." & My.Application.Info.Version.ToString & ", by Sam Porter"


            msTime = msTime & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "  Computer.Name" & vbCrLf
70:         txtServer.Text = My.Computer.Name

            msTime = msTime & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "  Architecture" & vbCrLf
            lblArchitecture.Text = GetOsBitness() & "bit"

100:        msTime = msTime & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "  Setting Lists" & vbCrLf

            sMessage = sMessage & "Setting up Lists, " & Format(Now(), "yyyy-MM-dd HH:mm:ss") & vbCrLf
            ' Both lists need the same columns before they are loaded, because CompareList copies
            ' cells between them by index.
            Call SetList(ListView1)
110:        Call SetList(ListView2)

            sMessage = sMessage & "Loading up Lists, " & Format(Now(), "yyyy-MM-dd HH:mm:ss") & vbCrLf

            ' Only ListView1 is filled here; ListView2 is first filled on a refresh tick.
            Call LoadList(ListView1)

120:        TimerRefresh.Enabled = True
130:        msTime = msTime & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "  CreateDesktopShortcut" & vbCrLf
            sMessage = sMessage & "Checking Command Line, " & Format(Now(), "yyyy-MM-dd HH:mm:ss") & vbCrLf
            ' Each argument that contains "install", in any case, calls CreateDesktopShortcut, so
            ' two such arguments call it twice.
            If My.Application.CommandLineArgs.Count > 0 Then
                For Each sArg As String In My.Application.CommandLineArgs
                    If sArg.ToString.ToLower.Contains("install") Then
                        Call CreateDesktopShortcut("ExtractFromRunningEXE", "Desktop", "ExtractFromAssemblyName", "ExtractFromAssemblyName", "", "Ctrl+Alt+F3", "")
                    End If
                Next
            End If
            msTime = msTime & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "  Done" & vbCrLf

            sMessage = sMessage & "Showing Main Form, " & Format(Now(), "yyyy-MM-dd HH:mm:ss") & vbCrLf
            Me.Show()
            Call PositionMyForm()
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "frmMain_Load", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the given list from the live sessions on the server in txtServer. It adds one row
    ''' per session that has a user name and skips sessions without one. TimerRefresh is off during
    ''' the rebuild and is turned back on in Finally on every path, including after an error.
    ''' </summary>
    Private Sub LoadList(ByRef MyList As ListView)
        Const msModule As String = "LoadList"
        Dim oServer As New TerminalServicesManager
        Try
            sMessage = sMessage & "Loading up List " & MyList.Name & ", " & Format(Now(), "yyyy-MM-dd HH:mm:ss") & vbCrLf

            TimerRefresh.Enabled = False
            MyList.Items.Clear()
            ' Turning sorting off keeps the rows in the order the server returns them while they
            ' are added.
            MyList.Sorting = SortOrder.None
            Using server As ITerminalServer = oServer.GetRemoteServer(txtServer.Text)
                server.Open()
                MyList.SuspendLayout()
                For Each session As ITerminalServicesSession In server.GetSessions()
                    If Not String.IsNullOrEmpty(session.UserName) Then
                        Dim oItem As ListViewItem = MyList.Items.Add(session.SessionId.ToString)
                        oItem.SubItems.Add(ReturnString(session.UserName.ToUpper))
                        oItem.SubItems.Add(ReturnString(session.ConnectionState))
                        ' Idle time becomes text through SecondsToText, with days as the largest
                        ' unit.
                        oItem.SubItems.Add(SecondsToText(session.IdleTime.TotalSeconds, UpToUnit.Days))
                        oItem.SubItems.Add(ReturnString(session.ClientBuildNumber))
                        oItem.SubItems.Add(ReturnString(session.ClientDisplay))
                        oItem.SubItems.Add(ReturnString(session.ClientIPAddress))
                        oItem.SubItems.Add(ReturnString(session.ClientName))
                        ' Date columns use a fixed year-first format; most other values pass
                        ' through ReturnString.
                        oItem.SubItems.Add(Format(session.ConnectTime, "yyyy-MM-dd HH:mm:ss"))
                        oItem.SubItems.Add(Format(session.CurrentTime, "yyyy-MM-dd HH:mm:ss"))
                        oItem.SubItems.Add(ReturnString(session.DisconnectTime))
                        oItem.SubItems.Add(ReturnString(session.DomainName))
                        oItem.SubItems.Add(ReturnString(session.LastInputTime))
                        oItem.SubItems.Add(Format(session.LoginTime, "yyyy-MM-dd HH:mm:ss"))
                        oItem.SubItems.Add(ReturnString(session.Server))
                        oItem.SubItems.Add(ReturnString(session.UserAccount))
                        oItem.SubItems.Add(ReturnString(session.WindowStationName))
                        ' The memory subitem is added only when mbShowMemoryUsage is set, so rows
                        ' then have 18 subitems instead of 17.
                        If mbShowMemoryUsage Then
                            Dim urmNonPaged As Long = 0
                            Dim urmPaged As Long = 0
                            If User_Memory_Usage(session.SessionId, urmNonPaged, urmPaged) Then
                                ' Convert in Mb
                                urmNonPaged = urmNonPaged / (1024 * 1024)
                                ' The result is stored in a Long, so it is rounded. For example,
                                ' 3,670,016 bytes is 3.5 MB and is stored as 4, so the ".0" in the
                                ' format always shows a zero.
                                urmPaged = urmPaged / (1024 * 1024)
                            End If
                            ' With "#" placeholders, a value of 0 formats as ".0".
                            oItem.SubItems.Add(Format(urmNonPaged, "###,###,###,###.0") & " / " & Format(urmPaged, "###,###,###,###.0"))
                        End If
                    End If
                Next
                MyList.ResumeLayout()

                lblListCount.Text = "List Count: " & MyList.Items.Count
                server.Dispose()
            End Using
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, msModule, ex.Message, Erl())
        Finally
            oServer = Nothing
            TimerRefresh.Enabled = True
        End Try
    End Sub


    ''' <summary>
    ''' Runs on every Timer1 tick. When mbLogOffIn is off, the three countdown labels are hidden.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        lblTime.Text = Format(Now, "yyyy-MM-dd HH:mm:ss")
        ' DoEvents handles pending window messages so the updated labels can repaint during the
        ' tick.
        My.Application.DoEvents()
        Dim numSeconds As Long = SecondsSinceLastBoot()
        lblUpTime.Text = SecondsToText(numSeconds, UpToUnit.Weeks)

        lblLogOffIn_Label.Visible = mbLogOffIn
        lblLogOffIn_Seperator.Visible = mbLogOffIn
        lblLogOffIn_Text.Visible = mbLogOffIn
        If mbLogOffIn Then
            ' Counts down by one per tick; at zero the countdown ends, so shutdown /l runs once.
            miLogOffInSeconds -= 1
            lblLogOffIn_Text.Text = SecondsToText(miLogOffInSeconds, UpToUnit.Hours)
            If miLogOffInSeconds <= 0 Then
                mbLogOffIn = False
                Shell("shutdown /l")
            End If
        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
        Call LoadList(ListView1)
    End Sub

    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' Header clicks sort ListView1 by the clicked column.
        SortMyListViewByColumn(ListView1, e.Column, False, False)
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs)
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' After one confirmation, disconnects the selected sessions in list order, using the hidden
    ''' session id. The first failure ends the loop, so later selections are left untouched.
    ''' </summary>
    Private Sub DisconnectUsersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisconnectUsersToolStripMenuItem.Click
        Try
            If ConfirmYesOrNo("") Then
                If ListView1.SelectedItems.Count > 0 Then
                    For Each oItem As ListViewItem In ListView1.Items
                        If oItem.Selected Then
                            If DisconnectUser(oItem.SubItems.Item(col_enum.Session_e).Text, txtServer.Text) Then

                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "DisconnectUsersToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    ''' <summary>
    ''' Works like the disconnect handler but logs the sessions off. It also stops at the first
    ''' failure.
    ''' </summary>
    Private Sub LogUserOFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogUserOFFToolStripMenuItem.Click
        Try
            If ConfirmYesOrNo("") Then
                If ListView1.SelectedItems.Count > 0 Then
                    For Each oItem As ListViewItem In ListView1.Items
                        If oItem.Selected Then
                            If LogOffUser(oItem.SubItems.Item(col_enum.Session_e).Text, txtServer.Text) Then

                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "DisconnectUsersToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub SendMessageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendMessageToolStripMenuItem.Click
        Dim sMessageToSend As String
        Try
            If ListView1.SelectedItems.Count > 0 Then
                sMessageToSend = ""
                ' frmTextToSend returns the message text through sMessageToSend. If it returns
                ' False, nothing is sent.
                If frmTextToSend.LoadTheForm(sMessageToSend, Me) Then
                    For Each oItem As ListViewItem In ListView1.Items
                        If oItem.Selected Then
                            If SendMessageToUser(oItem.SubItems.Item(col_enum.Session_e).Text, txtServer.Text, sMessageToSend) Then

                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "DisconnectUsersToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub ShowRunningTasksToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowRunningTasksToolStripMenuItem.Click
        Try
            ' Uses only the first selected row. With no selection, SelectedItems(0) throws and the
            ' error is logged.
            If frmTasks.LoadTheForm(ListView1.SelectedItems(0).Text, Me, ListView1.SelectedItems(0).SubItems(col_enum.UserName_e).Text) Then

            End If
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "ShowRunningTasksToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Turns the timer off while CompareList runs and back on in Finally. Exceptions from the
    ''' comparison are ignored here.
    ''' </summary>
    Private Sub TimerRefresh_Tick(sender As Object, e As EventArgs) Handles TimerRefresh.Tick
        Try
            TimerRefresh.Enabled = False
            Call CompareList()
        Catch ex As Exception

        Finally
            TimerRefresh.Enabled = True
        End Try

    End Sub

    Private Sub LoadList2()
        Call LoadList(ListView2)
    End Sub

    ''' <summary>
    ''' Reloads ListView2 from the server, then updates ListView1 from it. When both lists hold the
    ''' same session ids, each ListView1 row is updated in place from the ListView2 row with the
    ''' same id.
    ''' </summary>
    Private Sub CompareList()
        Try

            Call LoadList(ListView2)

            ' A different row count, or a session id that ListView1 lacks, means sessions came or
            ' went; ListView1 is rebuilt instead of patched, which also clears its selection.
            If ListView2.Items.Count <> ListView1.Items.Count OrElse
                ListView2.Items.Cast(Of ListViewItem).Any(Function(o2) Not ListView1.Items.Cast(Of ListViewItem).Any(Function(o1) o1.Text = o2.Text)) Then
                Call LoadList(ListView1)
                Exit Sub
            End If

            For Each myItem2 As ListViewItem In ListView2.Items
                For Each myItem1 As ListViewItem In ListView1.Items
                    ' Rows are matched on the hidden session id.
                    If myItem1.Text = myItem2.Text Then
                        ' The upper bound includes the memory column only when rows have it. With
                        ' 18 columns, minus 1 gives index 17 when memory usage is on; minus 2
                        ' gives index 16 when rows end at 17 subitems.
                        For I = 0 To ListView1.Columns.Count - IIf(mbShowMemoryUsage, 1, 2)
                            myItem1.SubItems.Item(I).Text = myItem2.SubItems.Item(I).Text
                        Next
                    End If
                Next
            Next


        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "CompareList", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Deletes msTargetForDownloadUpdateFile, or sFile when one is given, and then calls Wait(1). A
    ''' missing file does nothing, and errors are ignored.
    ''' </summary>
    Private Sub DeleteUpdateFile(Optional sFile As String = "")
        Try
            Dim updateFile As New System.IO.FileInfo(msTargetForDownloadUpdateFile)
            If sFile <> "" Then
                updateFile = New System.IO.FileInfo(sFile)
            End If
            If updateFile.Exists Then
                updateFile.Delete()
                Wait(1)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Call LoadList(ListView1)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmAbout.ShowDialog()
    End Sub

    Private Sub EventViewerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EventViewerToolStripMenuItem.Click
        ' Opens Event Viewer through mmc.exe in gsSystemFolder.
        Call RunMyProcess(gsSystemFolder & "\mmc.exe", "eventvwr.msc /s", False, "", True)
    End Sub
End Class
