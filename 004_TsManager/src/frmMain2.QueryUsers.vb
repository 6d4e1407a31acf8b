' Polls the users signed in to this machine and shows them in ListView1. TimerGetUsers calls
' GetUsers, which runs query.exe with the "user" argument through RunAndReturnResultOrErrorLocal,
' cuts each fixed-width output line into a QueryUser and merges it into moUsers by user name.
' TimerRefreshList rebuilds the list view from moUsers on its own schedule, so the view can lag a
' poll by up to one refresh interval. Nothing here removes entries from moUsers, so a user who
' drops out of the output keeps their last recorded values. TimerTime only updates the clock
' label.
Partial Public Class frmMain2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the process writes nothing to standard error. The output and error
    ''' text come back through the ByRef strings. An exception is logged and the function returns
    ''' False.
    ''' </summary>
    Private Function RunAndReturnResultOrErrorLocal(ByVal sExecutableFullPath As String, ByVal sArguments As String, ByRef sReturnResult As String, ByRef sReturnErrors As String, Optional ByVal bShowWindow As Boolean = True) As Boolean
        Dim funcProc As Boolean = False

        Try
            sReturnResult = ""
            sReturnErrors = ""

            Dim oProcess As New Process
            oProcess.StartInfo.FileName = sExecutableFullPath
            oProcess.StartInfo.Arguments = sArguments
            oProcess.StartInfo.RedirectStandardOutput = True
            oProcess.StartInfo.RedirectStandardError = True
            oProcess.StartInfo.UseShellExecute = False
            oProcess.StartInfo.CreateNoWindow = True
            oProcess.Start()

            ' Standard error is read alongside standard output, so neither pipe fills and stalls
            ' the child.
            Dim tErrors As System.Threading.Tasks.Task(Of String) = oProcess.StandardError.ReadToEndAsync()
            ' ReadToEnd blocks until the child closes its output stream, so this call waits for
            ' query.exe to finish writing.
            sReturnResult = oProcess.StandardOutput.ReadToEnd
            sReturnErrors = tErrors.Result

            ' Any error text, even alongside valid output, gives False, and GetUsers then skips
            ' parsing for this poll.
            If sReturnErrors = "" Then
                funcProc = True
            Else
                funcProc = False
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunAndReturnResultOrErrorLocal", ex.Message, Erl())
        End Try

        Return funcProc
    End Function


    Private Function GetUsers() As Boolean
        Dim functionReturnValue As Boolean = False

        Try
            Dim sResults As String = ""
            Dim sErrors As String = ""
            Dim bQueryUser As Boolean = RunAndReturnResultOrErrorLocal(gsSystemFolder & "\query.exe", "user", sResults, sErrors, True)

            If bQueryUser = True Then
                ' A trailing CRLF leaves an empty last element, which the length check below
                ' drops.
                Dim sFromQuery() As String = sResults.Split({vbCrLf}, StringSplitOptions.None)
                For Each currLine As String In sFromQuery
                    If currLine.Trim.Length > 10 Then
                        ' The header row holds "USERNAME" in the first 23 columns and produces no
                        ' record.
                        If currLine.Substring(0, 23).Trim = "USERNAME" Then
                        Else
                            Dim oQueryUser As New QueryUser
                            With oQueryUser
                                .LastCheck = Now
                                ' Fixed columns: user name 0–22, session 23–41, ID 42–45, state
                                ' 46–53, idle time 54–64, logon time from 65 to the end of the
                                ' line.
                                .UserName = currLine.Substring(0, 23).Trim
                                .SessionName = currLine.Substring(23, 19).Trim
                                .ID = MakeZeroIfNull(currLine.Substring(42, 4).Trim, "")
                                .State = currLine.Substring(46, 8).Trim
                                .IdelTime = currLine.Substring(54, 11).Trim
                                .LogonTime = currLine.Substring(65).Trim
                            End With
                            AddUserQueryToArray(oQueryUser)
                        End If
                    End If
                Next
            End If

            ' Returns True even when the query reported errors; only an exception while parsing
            ' gives False.
            functionReturnValue = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetUsers", ex.Message, Erl())
        End Try

        Return functionReturnValue
    End Function

    ''' <summary>
    ''' Replaces the first entry with the same UserName as a whole record, so LastCheck and all the
    ''' other fields are refreshed. A new name is appended, which keeps one entry per user name.
    ''' </summary>
    Private Sub AddUserQueryToArray(ByRef TempUser As QueryUser)
        Try
            Dim bUserAlreadyInList As Boolean = False

            If moUsers.Count = 0 Then
                moUsers.Add(TempUser)
            Else
                For i As Integer = 0 To moUsers.Count - 1
                    If moUsers.Item(i).UserName = TempUser.UserName Then
                        moUsers.Item(i) = TempUser
                        bUserAlreadyInList = True
                        Exit For
                    End If
                Next

                If bUserAlreadyInList Then
                Else
                    moUsers.Add(TempUser)
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddUserQueryToArray", ex.Message, Erl())
        End Try
    End Sub

    Private Sub TimerTime_Tick(sender As Object, e As EventArgs) Handles TimerTime.Tick
        ' HH gives 24-hour time, for example 2024-01-05 14:03:09.
        lblTime.Text = Format(Now, "yyyy-MM-dd HH:mm:ss")
    End Sub

    Private Sub TimerGetUsers_Tick(sender As Object, e As EventArgs) Handles TimerGetUsers.Tick
        GetUsers()
    End Sub

    ''' <summary> Rebuilds the list from moUsers and shows the counts. </summary>
    Private Sub TimerRefreshList_Tick(sender As Object, e As EventArgs) Handles TimerRefreshList.Tick
        Try
            ' The view is cleared and refilled on every tick, so any selection or scroll position
            ' in ListView1 is lost each time.
            ListView1.Items.Clear()
            For Each oUser As QueryUser In moUsers
                Dim lvi As New ListViewItem(oUser.UserName)
                lvi.SubItems.Add(oUser.SessionName)
                lvi.SubItems.Add(oUser.ID.ToString)
                lvi.SubItems.Add(oUser.State)
                lvi.SubItems.Add(oUser.IdelTime)
                lvi.SubItems.Add(oUser.LogonTime)
                ListView1.Items.Add(lvi)
            Next
            lblUsers.Text = "Users: " & moUsers.Count
            lblList.Text = "List Count: " & ListView1.Items.Count
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TimerRefreshList_Tick", ex.Message, Erl())
        End Try
    End Sub

End Class
