''' <summary>
''' Lets the user end a named process for one chosen user by running taskkill.exe. The user combo
''' box is filled from the second column of frmMain.ListView1, and the task list is built by parsing
''' tasklist.exe output; picking a task copies its name into txtTask. The Kill button is enabled
''' only when both a real user and a non-blank task name are set. A timer counts iSeconds down and
''' reloads both lists at zero, keeping the current selections where they still exist.
''' </summary>
Public Class frmKillTaskByName

    Private msModuleName As String = "frmKillTaskByName"
    ''' <summary>
    ''' Countdown shown in lblSeconds; it starts at 10, restarts at 5 after each timed reload and at
    ''' 10 after a manual refresh.
    ''' </summary>
    Private iSeconds As Integer = 10
    Private Sub frmKillTaskByName_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Showing first puts the form on screen before the two external-list loads run.
        Me.Show()
        LoadComboBox()
        LoadList()
    End Sub

    Private Sub LoadComboBox()
        Try
            Dim iIndex As Integer = -1
            Dim sUser As String = ""

            ' Only a reload finds items already present, so only then is the old selection saved.
            If cboUserName.Items.Count > 0 Then
                iIndex = cboUserName.SelectedIndex
                sUser = CStr(cboUserName.SelectedItem)
                cboUserName.Items.Clear()
            End If

            ' The placeholder sits at index 0, which EnableButton treats as no user chosen.
            cboUserName.Items.Add("_Select_One_")
            cboUserName.SelectedIndex = 0
            For Each anItem As ListViewItem In frmMain.ListView1.Items
                cboUserName.Items.Add(anItem.SubItems(1).Text)
            Next
            ' Restores only a real user; if that user has gone, IndexOf gives -1 and Math.Max
            ' falls back to the placeholder at 0.
            If iIndex > 0 Then
                cboUserName.SelectedIndex = Math.Max(0, cboUserName.Items.IndexOf(sUser))
            End If
            Refresh()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadComboBox", ex.Message, Erl)
        End Try
    End Sub

    Private Sub EnableButton()
        Try
            cmdKill.Enabled = False
            Dim bEnable1 As Boolean, bEnable2 As Boolean
            If cboUserName.SelectedIndex > 0 Then
                bEnable1 = True
            End If

            If txtTask.Text.Trim.Length > 0 Then
                bEnable2 = True
            End If

            ' Both conditions must hold: a user past index 0 and text that is not all spaces.
            If bEnable1 And bEnable2 Then
                cmdKill.Enabled = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "EnableButton", ex.Message, Erl)
        End Try
    End Sub

    Private Sub txtTask_TextChanged(sender As Object, e As EventArgs) Handles txtTask.TextChanged
        EnableButton()
    End Sub

    Private Sub cboUserName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUserName.SelectedIndexChanged
        EnableButton()
    End Sub

    Private Sub cmdKill_Click(sender As Object, e As EventArgs) Handles cmdKill.Click
        'taskkill /F /T /IM notepad.exe /FI "USERNAME eq <user>"

        Try

            ' Quotes are stripped so neither input can close its quoted argument early; task
            ' notepad.exe and user user1 give /F /T /IM "notepad.exe" /FI "USERNAME eq user1".
            Dim sArguments As String = "/F /T /IM " & Chr(34) & txtTask.Text.Trim.Replace(Chr(34), "") & Chr(34) & " /FI " & Chr(34) & "USERNAME eq " & cboUserName.Text.Replace(Chr(34), "") & Chr(34)
            Dim sResult As String = ""
            ' The output is shown only when the helper reports success.
            If RunMyProcessAndReturnText("C:\Windows\System32\taskkill.exe", sArguments, sResult, 5, False, "") Then
                MsgBox(sResult)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdKill_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            iSeconds = iSeconds - 1
            lblSeconds.Text = iSeconds
            ' The timer is stopped during the reload and restarted afterward, with the next
            ' countdown set to 5.
            If iSeconds <= 0 Then
                Timer1.Enabled = False
                LoadComboBox()
                LoadList()
                iSeconds = 5
                Timer1.Enabled = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl)
        End Try
    End Sub


    'Function to read tasklist from the windows command and put all task names
    'that we do not already have into the listbox1

    Private Sub LoadList()
        Try

            Dim sTaskToLoad As String = ""
            'Disable
            ListBox1.SuspendLayout()

            Dim bIndexSelected As Boolean = False
            ' The selected name is remembered so it can be reselected after the list is rebuilt.
            If ListBox1.Items.Count > 0 AndAlso ListBox1.SelectedItem IsNot Nothing Then
                bIndexSelected = True
                sTaskToLoad = ListBox1.SelectedItem.ToString
            End If

            ListBox1.Items.Clear()
            Dim sResults As String = ""
            RunMyProcessAndReturnText("c:\windows\system32\tasklist.exe", "", sResults, 5, False, "")
            If sResults <> "" Then
                Dim sLineArray() As String = sResults.Split(vbCrLf)
                Dim bIsValid As Boolean = False
                For Each sline As String In sLineArray
                    ' Substring(1, 25) needs at least 26 characters, so shorter lines are skipped.
                    If sline.Length > 25 Then
                        Dim sTaskName As String = sline.Substring(1, 25).Trim
                        ' Header lines are ignored until the row of '=' characters; every
                        ' qualifying line after it is read as a task name.
                        If bIsValid = True Then
                            AddToList(sTaskName)
                        Else
                            If sTaskName.Substring(0, 10) = "==========" Then
                                bIsValid = True
                            End If
                        End If
                    End If
                Next
            End If
            If bIndexSelected Then
                ListBox1.SelectedItem = sTaskToLoad
            End If
            ListBox1.ResumeLayout()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadList", ex.Message, Erl)
        End Try
    End Sub

    Private Sub AddToList(ByVal sName As String)
        Try
            ' tasklist prints one line per process, so names repeat; several svchost.exe lines
            ' become a single entry.
            For Each aListItem As Object In ListBox1.Items
                If aListItem.ToString = sName Then
                    Exit Sub
                End If
            Next
            ListBox1.Items.Add(sName)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddToList", ex.Message, Erl)
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            If ListBox1.SelectedItem IsNot Nothing Then
                ' Setting the text fires txtTask_TextChanged, which re-evaluates the Kill button.
                txtTask.Text = ListBox1.SelectedItem.ToString
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ListBox1_SelectedIndexChanged", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdRefreshListNow_Click(sender As Object, e As EventArgs) Handles cmdRefreshListNow.Click
        LoadComboBox()
        LoadList()
        ' A manual refresh restarts the countdown at the full 10 seconds.
        iSeconds = 10
    End Sub
End Class
