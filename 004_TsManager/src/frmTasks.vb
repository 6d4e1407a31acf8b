' Shows the processes of one Remote Desktop session on the server named in frmMain's server box,
' using the Cassia library, and lets the user kill them. LoadTheForm stores the session ID, builds
' the columns and fills the list before showing the form modally. LoadList is then run again by
' the refresh buttons, after a kill, and when the Timer1 countdown reaches zero. mbAutoRefresh
' records whether the user wants the timer on, so the kill handler and the context menu pause the
' timer and restart it only while that flag is set. Killing every copy of one process name goes
' through taskkill.exe instead of Cassia.
Imports System.ComponentModel
Public Class frmTasks
    Private msModuleName As String = "frmTasks"
    Private mbAutoRefresh As Boolean = True
    Private mSessionID As Integer = 0
    ''' <summary>
    ''' Ticks left before the next automatic reload; Timer1_Tick sets it back to 5 after each
    ''' reload.
    ''' </summary>
    Private miSeconds As Integer = 5

    Private Sub SetList()
        Try
            With ListView1
                .View = View.Details
                .MultiSelect = True
                .FullRowSelect = True
                .Columns.Clear()
                ' A width of 0 hides the process ID, but it stays in Item.Text, where the kill
                ' handler reads it with CInt.
                .Columns.Add("ID", 0)
                .Columns.Add("ProcessName", 200)
            End With
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetList", ex.Message, Erl())
        End Try
    End Sub

    Private Sub frmTasks_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the user closes the form, so the list has to be filled before it.
    ''' The function returns True only if no exception occurred on the way.
    ''' </summary>
    Public Function LoadTheForm(iSessionID As Integer, CallingForm As Form, sUserName As String) As Boolean
        LoadTheForm = False
        Try
            lblUserName.Text = sUserName
            mSessionID = iSessionID
            SetList()
            LoadList()
            Me.ShowDialog(CallingForm)
            LoadTheForm = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    Private Function LoadList() As Boolean
        LoadList = False
10:     Dim manager As New Cassia.TerminalServicesManager
        Try
            Dim oListView As ListView = ListView1
            ' The remember object is created before Items.Clear, and ReselectOriginal is called
            ' after the reload and sort.
            Dim oListViewRemember As New ListViewRemember_class(oListView) : ListView1 = oListView

            'load ListView with your items
            ListView1.Items.Clear()
            ' Sorting is off while rows are added; the explicit sort by name after the loop sets
            ' the final order.
            ListView1.Sorting = SortOrder.None

20:         Using server As Cassia.ITerminalServer = manager.GetRemoteServer(frmMain.txtServer.Text)
30:             server.Open()
40:             For Each session As Cassia.ITerminalServicesSession In server.GetSessions()
50:                 If session.SessionId = mSessionID Then
60:                     For Each process As Cassia.ITerminalServicesProcess In session.GetProcesses()
70:
75:                         Dim lvi As ListViewItem = ListView1.Items.Add(ReturnString(process.ProcessId))
80:                         lvi.SubItems.Add(ReturnString(process.ProcessName))
                        Next process
                    End If
                Next session
            End Using

            ' Counts only the processes of the matching session, because rows are added for that
            ' session alone.
            lblListCount.Text = ListView1.Items.Count

            SortMyListViewByColumn(ListView1, 1, False, False)
            oListViewRemember.ReselectOriginal() : oListViewRemember = Nothing

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        Finally
            ' The manager reference is released in Finally, so it is dropped on failure as well.
            manager = Nothing
        End Try

    End Function

    Private Sub RefreshListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshListToolStripMenuItem.Click
        LoadList()
    End Sub

    Private Sub KillProcessToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KillProcessToolStripMenuItem.Click
        Try
            If ListView1.SelectedItems.Count > 0 Then
                ' The timer is paused while the user confirms, because a reload clears Items and
                ' would empty SelectedItems before the loop reads them.
                If mbAutoRefresh Then Timer1.Enabled = False
                If ConfirmYesOrNo("") Then
                    Using server As Cassia.ITerminalServer = New Cassia.TerminalServicesManager().GetRemoteServer(frmMain.txtServer.Text)
                        server.Open()
                        For Each Item As ListViewItem In ListView1.SelectedItems
                            ' Each selected row's hidden ID column gives the process ID that is
                            ' looked up on the server.
                            Dim processToKill As Cassia.ITerminalServicesProcess = server.GetProcess(CInt(Item.Text))
                            processToKill.Kill()
                        Next
                    End Using
                    Wait(1)
                    LoadList()
                End If
                If mbAutoRefresh Then Timer1.Enabled = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "KillProcessToolStripMenuItem_Click", ex.Message, Erl())
            ' The timer is also restarted on the error path; without this, auto refresh would stay
            ' off after a failed kill.
            If mbAutoRefresh Then Timer1.Enabled = True
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' From 5, the fifth tick brings the count to 0. That tick reloads the list and resets
            ' the count to 5, so a reload happens every fifth tick.
            miSeconds = miSeconds - 1
            lblSeconds.Text = miSeconds
            If miSeconds <= 0 Then
                Timer1.Enabled = False
                miSeconds = 5
                LoadList()
                Timer1.Enabled = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdAutoRefresh_Click(sender As Object, e As EventArgs) Handles cmdAutoRefresh.Click
        ' The flag and the timer are switched together, so the later pause and resume calls
        ' respect the user's choice.
        If Timer1.Enabled Then
            mbAutoRefresh = False
            Timer1.Enabled = False
            cmdAutoRefresh.Text = "Auto Refresh OFF"
        Else
            mbAutoRefresh = True
            Timer1.Enabled = True
            cmdAutoRefresh.Text = "Auto Refresh ON"
        End If
    End Sub

    Private Sub cmdKill_Click(sender As Object, e As EventArgs) Handles cmdKill.Click
        ' The menu handler does not use sender or e, so passing Nothing is harmless.
        KillProcessToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        LoadList()
    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Opening the menu pauses the refresh so the selection stays fixed;
        ' ContextMenuStrip1_Closed restarts it.
        If mbAutoRefresh Then Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables the kill-all item only if the first selected row's name appears in more than one
    ''' row. For example, two "notepad.exe" rows give 2 and enable it, a unique name gives 1, and no
    ''' selection gives 0.
    ''' </summary>
    Private Sub EnableIterationIfMoreThanOne()
        Try
            Dim iMatchingItems As Integer = 0
            Dim sProcess As String
            If ListView1.SelectedItems.Count > 0 Then
                sProcess = ListView1.SelectedItems.Item(0).SubItems(1).Text
                For Each oItem As ListViewItem In ListView1.Items
                    If sProcess = oItem.SubItems(1).Text Then
                        iMatchingItems = iMatchingItems + 1
                    End If
                Next oItem
            End If
            KillAllIterationToolStripMenuItem.Enabled = iMatchingItems > 1
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "EnableIterationIfMoreThanOne", ex.Message, Erl())
        End Try
    End Sub

    Private Sub ContextMenuStrip1_Closed(sender As Object, e As ToolStripDropDownClosedEventArgs) Handles ContextMenuStrip1.Closed
        If mbAutoRefresh Then Timer1.Enabled = True
    End Sub

    Private Sub KillAllIterationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KillAllIterationToolStripMenuItem.Click
        Try
            ' Quotes are stripped from the values so they cannot end the quoted taskkill
            ' arguments early. The USERNAME filter limits the kill to this user's copies.
            Dim sParms As String = If(frmMain.txtServer.Text.Trim() = "", "", "/S """ & frmMain.txtServer.Text.Replace("""", "") & """ ") & "/F /T /IM """ & ListView1.SelectedItems.Item(0).SubItems(1).Text.Replace("""", "") & """ /FI ""USERNAME eq " & lblUserName.Text.Replace("""", "") & """"

            Dim sResults As String = ""
            ' /S is added only when the server box is not blank, so a blank box makes taskkill run
            ' against the local machine. /F forces the kill and /T also ends child processes. For
            ' example, server "TS01", process "app.exe" and user "user1" give: /S "TS01" /F /T /IM
            ' "app.exe" /FI "USERNAME eq user1".
            If RunMyProcessAndReturnText("C:\Windows\System32\taskkill.exe", sParms, sResults, 5, False, "") Then
                LoadList()
                MsgBox(sResults)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "KillAllIterationToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub ListView1_MouseUp(sender As Object, e As MouseEventArgs) Handles ListView1.MouseUp
        ' The kill-all item's state is recalculated after each mouse release on the list, so it
        ' follows selections made with the mouse.
        EnableIterationIfMoreThanOne()
    End Sub

End Class
