' Lists the BitLocker state of the fixed drives in a ListView and lets the user act on selected
' rows through a context menu, all by running the Manage-bde tool from the system folder.
' LoadTheList runs Manage-bde -status for each fixed drive and slices its text output into seven
' columns whose order ListCol_e mirrors. It runs on load, from the refresh item, and when the
' ten-second countdown kept in miSeconds reaches zero. Four menu actions open a console and return
' at once, so their effect shows only on a later refresh. The timer is paused while the context
' menu is open or an unlock runs, so the list is not cleared under the selection being acted on.
Imports System.ComponentModel
Imports System.IO

Public Class frmEncryptedDriveManager
    Private msModuleName As String = "frmEncryptedDriveManager"

    ''' <summary>
    ''' Column indexes into each row's SubItems. They must match the order in which LoadTheList adds
    ''' sub-items, and Status_e holds the lock status.
    ''' </summary>
    Private Enum ListCol_e
        DriveLetter = 0
        VolumeName = 1
        SizeOfDisk = 2
        Status_e = 3
        ProtectionStatus = 4
        Version_e = 5
        Percentage_c = 6
    End Enum

    ''' <summary>
    ''' Seconds left until the next automatic refresh. Timer1 counts it down and LoadTheList resets
    ''' it to 10, so a manual refresh restarts the countdown.
    ''' </summary>
    Private miSeconds As Integer = 0
    ''' <summary>
    ''' Path to the tool without an extension; every action builds its command line from it.
    ''' </summary>
    Private msEXE As String = gsSystemFolder + "\Manage-bde"

    ''' <summary>
    ''' Returns False only when updating the label throws. An omitted colour arrives as the empty
    ''' Color, which compares equal to Nothing, so the label falls back to ButtonFace.
    ''' </summary>
    Public Function SetStatus(ByVal sText As String, Optional ByVal cBackColor As Color = Nothing) As Boolean

        Dim bRet = False
        Try

            Me.lblStatus.Text = sText
            If cBackColor = Nothing Then
                Me.lblStatus.BackColor = SystemColors.ButtonFace
            Else
                Me.lblStatus.BackColor = cBackColor
            End If

            Me.lblStatus.Invalidate()

            ' Repaints the form at once, because LoadTheList runs on the UI thread and the yellow
            ' message would otherwise not appear until the refresh had finished.
            Me.Refresh()

            bRet = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl())
        End Try

        Return bRet

    End Function

    Private Sub frmEncryptedDriveManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            miSeconds = 10
            LoadTheList()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmEncryptedDriveManager_Load", ex.Message, Erl())
        End Try

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Try
            miSeconds -= 1
            lblRefresh.Text = miSeconds
            ' Only the tick that brings the count to zero reloads. Starting from 10, the tenth
            ' tick shows 0 and calls LoadTheList.
            If miSeconds > 0 Then Exit Sub

            miSeconds = 10
            LoadTheList()

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl())
        End Try

    End Sub

    Private Function LoadTheList() As Boolean

        Dim bRet As Boolean = False

        Try

            SetStatus("Refreshing The List...", Color.Yellow)

            ' Clearing first means that a failure part way through leaves only the drives parsed
            ' so far.
            ListView1.Items.Clear()

            Dim sText As String = ""

            For Each Drive As DriveInfo In DriveInfo.GetDrives()

                ' Only fixed drives are queried, so removable and network drives never appear in
                ' the list.
                If Drive.DriveType = System.IO.DriveType.Fixed Then

                    ' A drive for which this call returns False is skipped and gets no row.
                    If RunMyProcessAndReturnText(msEXE, "-status " + Drive.Name.Replace("\", ""), sText, 4, False, "") Then

                        Dim iStart As Integer = 0
                        Dim iLast As Integer = 0
                        Dim iLength As Integer = 0

                        ' InStr gives a 1-based position, and the match is 9 characters long. If
                        ' it starts at 5, adding 8 gives 13, the 0-based index just after "Volume
                        ' ". The letter runs from there up to the next space.
                        iStart = InStr(sText, vbCrLf + "Volume ") + 8
                        iLast = InStr(iStart + 1, sText, " ")
                        iLength = iLast - iStart

                        Dim sVolumeLetter As String = sText.Substring(iStart, iLast - iStart)

                        ' "[" found at 1-based 20 makes iStart 20, the 0-based index of the first
                        ' name character. A "]" at 23 gives iLast 22, so Substring yields the two
                        ' characters between the brackets.
                        iStart = InStr(iStart + 1, sText, "[")
                        iLast = InStr(iStart + 1, sText, "]") - 1

                        Dim sVolumeName As String = sText.Substring(iStart, iLast - iStart)

                        ' InStr is 1-based, so the label length alone skips the space after the
                        ' colon; the plus 1 of the shorter labels skips one of their padding
                        ' spaces. "Size:" is 5 characters, so the offset is 6.
                        iStart = InStr(iStart + 1, sText, "Size:") + 6
                        ' iLast lands one past the B of GB, so the unit stays in the text and Trim
                        ' drops any trailing space.
                        iLast = InStr(iStart + 1, sText, "GB") + 2
                        Dim sDiskSize As String = sText.Substring(iStart, iLast - iStart).Trim()

                        ' Each search starts after the previous match, so the labels must appear
                        ' in this order: Size, Version, Percentage Encrypted, Protection Status,
                        ' Lock Status. A missing label makes InStr return 0 and the length
                        ' negative, so Substring throws and the whole refresh ends in the Catch.
                        iStart = InStr(iStart + 1, sText, "Version:") + 9
                        iLast = InStr(iStart + 1, sText, vbCrLf)
                        Dim sVersion As String = sText.Substring(iStart, iLast - iStart).Trim()

                        ' "Percentage Encrypted:" is the longest label, with a single space.
                        iStart = InStr(iStart + 1, sText, "Percentage Encrypted:") + 21
                        iLast = InStr(iStart + 1, sText, vbCrLf)
                        Dim sPercentageEncrypted As String = sText.Substring(iStart, iLast - iStart).Trim()

                        iStart = InStr(iStart + 1, sText, "Protection Status:") + 19
                        iLast = InStr(iStart + 1, sText, vbCrLf)
                        Dim sProtectionStatus As String = sText.Substring(iStart, iLast - iStart).Trim()

                        iStart = InStr(iStart + 1, sText, "Lock Status:") + 13
                        iLast = InStr(iStart + 1, sText, vbCrLf)
                        Dim sLockStatus As String = sText.Substring(iStart, iLast - iStart).Trim()

                        ' Sub-items are added in ListCol_e order, and the lock status fills the
                        ' Status_e column.
                        Dim itm As New ListViewItem
                        itm.Text = sVolumeLetter
                        itm.SubItems.Add(sVolumeName)
                        itm.SubItems.Add(sDiskSize)
                        itm.SubItems.Add(sLockStatus)
                        itm.SubItems.Add(sProtectionStatus)
                        itm.SubItems.Add(sVersion)
                        itm.SubItems.Add(sPercentageEncrypted)
                        ListView1.Items.Add(itm)

                    End If

                End If

            Next

            ' Restarts the countdown however the refresh was triggered.
            miSeconds = 10
            lblListCount.Text = ListView1.Items.Count
            SetStatus("List Refreshed")

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl())
            ' Rows added before the failure stay in the list, and the count label is not updated.
            SetStatus("Failed to Refresh the List", Color.LightPink)
        End Try

        Return bRet

    End Function

    Private Sub TurnONBitLockerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TurnONBitLockerToolStripMenuItem.Click

        Try

            If ListView1.SelectedItems.Count > 0 Then

                For Each itm As ListViewItem In Me.ListView1.SelectedItems

                    Dim sVolume As String = itm.SubItems(ListCol_e.DriveLetter).Text

                    ' /k keeps the console open so the user can read the output or answer prompts.
                    ' One console opens per selected drive, and the code does not wait for any of
                    ' them.
                    Process.Start("cmd", "/k " + msEXE + " -on " + sVolume)

                Next

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TurnONBitLockerToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub TurnOFFBitLockerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TurnOFFBitLockerToolStripMenuItem.Click

        Try

            If ListView1.SelectedItems.Count > 0 Then

                For Each itm As ListViewItem In Me.ListView1.SelectedItems

                    Dim sVolume As String = itm.SubItems(ListCol_e.DriveLetter).Text

                    Process.Start("cmd", "/k " + msEXE + " -off " + sVolume)

                Next

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TurnOFFBitLockerToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub LockDriveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LockDriveToolStripMenuItem.Click

        Try

            If ListView1.SelectedItems.Count > 0 Then

                For Each itm As ListViewItem In Me.ListView1.SelectedItems

                    Dim sVolume As String = itm.SubItems(ListCol_e.DriveLetter).Text

                    Process.Start("cmd", "/k " + msEXE + " -lock " + sVolume)

                Next

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LockDriveToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub UnLockDriveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnLockDriveToolStripMenuItem.Click

        Try
            ' Stops automatic refreshes so the list and its selection stay intact while drives are
            ' unlocked.
            Me.Timer1.Enabled = False

            Dim sError As String = ""
            ' Captured before the loop so the same rows can be selected again afterwards.
            Dim Remember As New ListViewRemember_class(Me.ListView1) '<< here we remember what is selected

            If ListView1.SelectedItems.Count > 0 Then

                For Each itm As ListViewItem In Me.ListView1.SelectedItems

                    Dim sVolume As String = itm.SubItems(ListCol_e.DriveLetter).Text

                    Dim sLine As String = ""
                    Dim sOutput As String = ""
                    ' Runs the unlock without a console. The text returned in sLine and sOutput is
                    ' only checked for the word ERROR, in any case.
                    RunAndReturnResultOrError(msEXE, " -unlock " + sVolume, sLine, sOutput, True)

                    If sLine.ToUpper().Contains("ERROR") Or sOutput.ToUpper().Contains("ERROR") Then
                        ' On an error, falls back to an interactive console with -pw so the user
                        ' can type the password.
                        Process.Start("cmd", "/k " + msEXE + " -unlock " + sVolume + " -pw")
                    End If

                Next

            End If

            Remember.ReselectOriginal() 'reselects what was remembered

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "UnLockDriveToolStripMenuItem_Click", ex.Message, Erl())
        Finally
            ' Runs even after an exception, so the timer never stays paused.
            Me.Timer1.Enabled = True
        End Try

    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangePasswordToolStripMenuItem.Click

        Try

            If ListView1.SelectedItems.Count > 0 Then

                For Each itm As ListViewItem In Me.ListView1.SelectedItems

                    Dim sVolume As String = itm.SubItems(ListCol_e.DriveLetter).Text

                    Process.Start("cmd", "/k " + msEXE + " -changepassword " + sVolume)

                Next

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ChangePasswordToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub RefreshTheListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshTheListToolStripMenuItem.Click
        ' Reloads on demand; LoadTheList also resets the countdown.
        LoadTheList()
    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Keeps a refresh from clearing the items while the user is choosing an action for them.
        Me.Timer1.Enabled = False
    End Sub

    Private Sub ContextMenuStrip1_Closed(sender As Object, e As ToolStripDropDownClosedEventArgs) Handles ContextMenuStrip1.Closed
        ' Resumes the countdown from wherever it stopped.
        Me.Timer1.Enabled = True
    End Sub
End Class
