' Reads and writes the Explorer NoDrives policy value under HKEY_LOCAL_MACHINE so that one drive
' letter, or all of them, can be hidden, and shows the current state on a status label.
' ReadRegistry runs on load and after every write. It maps the stored number back to a combo-box
' entry and sets the status text and colour through SetStatus. The two buttons write either the
' number for the chosen letter or 0, then offer a forced restart after two confirmations. Letters
' map to single bits, with A: as 1 and each next letter doubling, so the two lookup functions must
' stay mirror images of each other.
Imports Microsoft.Win32
Public Class frmHideADrive
    ''' <summary>
    ''' Module name passed to WriteToErrorLog so that logged errors name this form.
    ''' </summary>
    Private msModuleName As String = "frmHideADrive"
    ''' <summary>
    ''' Returns True only when the label was updated; any exception is logged and False is returned
    ''' instead of being raised to the caller.
    ''' </summary>
    Public Function SetStatus(sText As String, Optional cBackColor As System.Drawing.Color = Nothing) As Boolean
        SetStatus = False
        Try
            ' 1/17/2013 ensures it never hangs because of an error in updating the status
            lblStatus.Text = sText
            ' An omitted colour arrives as Nothing, the empty Color, which resets the label to the
            ' standard button face.
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If
            ' Invalidate plus Refresh repaints at once, so the text appears even while the caller
            ' keeps the UI thread busy.
            lblStatus.Invalidate()
            Me.Refresh()
            SetStatus = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)
        End Try
    End Function

    Private Sub frmHideADrive_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ReadRegistry()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmHideADrive_Load", ex.Message, Erl)
        End Try
    End Sub
    Private Sub ReadRegistry()
        Try
            Dim sValue As String
            ' The "N/A" default comes back when the NoDrives name does not exist under the key,
            ' which is how an unset policy is told apart from a stored 0.
            sValue = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoDrives", "N/A")
            If sValue = "N/A" Then
                SetStatus("Not Hidding Drives")
            Else
                ' The stored number goes through MakeZeroIfNull and then DriveLetterFromNumber;
                ' for example, 8 shows "D:" and the status becomes "Hidding D:" in yellow.
                cboLetter.Text = DriveLetterFromNumber(MakeZeroIfNull(sValue, ""))
                SetStatus("Hidding " & cboLetter.Text, System.Drawing.Color.Yellow)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReadRegistry", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Matches only exact single-bit values, 0, or the all-letters mask 67108863 (the A: to Z: bits
    ''' summed); any other combination, such as 12 for C: plus D:, matches no line and returns "".
    ''' </summary>
    Private Function DriveLetterFromNumber(ByVal dNumber As Single) As String
        'http://support.microsoft.com/kb/231289
        Dim sReturn As String = ""
        Try
            If dNumber = 0 Then sReturn = "None"
            If dNumber = 1 Then sReturn = "A:"
            If dNumber = 2 Then sReturn = "B:"
            If dNumber = 4 Then sReturn = "C:"
            If dNumber = 8 Then sReturn = "D:"
            If dNumber = 16 Then sReturn = "E:"
            If dNumber = 32 Then sReturn = "F:"
            If dNumber = 64 Then sReturn = "G:"
            If dNumber = 128 Then sReturn = "H:"
            If dNumber = 256 Then sReturn = "I:"
            If dNumber = 512 Then sReturn = "J:"
            If dNumber = 1024 Then sReturn = "K:"
            If dNumber = 2048 Then sReturn = "L:"
            If dNumber = 4096 Then sReturn = "M:"
            If dNumber = 8192 Then sReturn = "N:"
            If dNumber = 16384 Then sReturn = "O:"
            If dNumber = 32768 Then sReturn = "P:"
            If dNumber = 65536 Then sReturn = "Q:"
            If dNumber = 131072 Then sReturn = "R:"
            If dNumber = 262144 Then sReturn = "S:"
            If dNumber = 524288 Then sReturn = "T:"
            If dNumber = 1048576 Then sReturn = "U:"
            If dNumber = 2097152 Then sReturn = "V:"
            If dNumber = 4194304 Then sReturn = "W:"
            If dNumber = 8388608 Then sReturn = "X:"
            If dNumber = 16777216 Then sReturn = "Y:"
            If dNumber = 33554432 Then sReturn = "Z:"
            If dNumber = 67108863 Then sReturn = "ALL"
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DriveLetterFromNumber", ex.Message, Erl)
        End Try
        Return sReturn
    End Function

    ''' <summary>
    ''' Inverse of DriveLetterFromNumber: the combo text is looked up, and the number is held as a
    ''' string and converted to Integer on return.
    ''' </summary>
    Private Function NumberFromDriveLetter(ByVal sReturn As String) As Integer
        'http://support.microsoft.com/kb/231289
        Dim sNumber As String = ""
        Try
            If sReturn = "None" Then sNumber = 0
            If sReturn = "A:" Then sNumber = 1
            If sReturn = "B:" Then sNumber = 2
            If sReturn = "C:" Then sNumber = 4
            If sReturn = "D:" Then sNumber = 8
            If sReturn = "E:" Then sNumber = 16
            If sReturn = "F:" Then sNumber = 32
            If sReturn = "G:" Then sNumber = 64
            If sReturn = "H:" Then sNumber = 128
            If sReturn = "I:" Then sNumber = 256
            If sReturn = "J:" Then sNumber = 512
            If sReturn = "K:" Then sNumber = 1024
            If sReturn = "L:" Then sNumber = 2048
            If sReturn = "M:" Then sNumber = 4096
            If sReturn = "N:" Then sNumber = 8192
            If sReturn = "O:" Then sNumber = 16384
            If sReturn = "P:" Then sNumber = 32768
            If sReturn = "Q:" Then sNumber = 65536
            If sReturn = "R:" Then sNumber = 131072
            If sReturn = "S:" Then sNumber = 262144
            If sReturn = "T:" Then sNumber = 524288
            If sReturn = "U:" Then sNumber = 1048576
            If sReturn = "V:" Then sNumber = 2097152
            If sReturn = "W:" Then sNumber = 4194304
            If sReturn = "X:" Then sNumber = 8388608
            If sReturn = "Y:" Then sNumber = 16777216
            If sReturn = "Z:" Then sNumber = 33554432
            If sReturn = "ALL" Then sNumber = 67108863
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DriveLetterFromNumber", ex.Message, Erl)
        End Try
        Return sNumber
    End Function
    Private Sub cmdHideDrive_Click(sender As Object, e As EventArgs) Handles cmdHideDrive.Click
        Try
            ' Written as a DWord that replaces any earlier mask, so only the one selected letter,
            ' or the whole set for "ALL", stays hidden.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoDrives", NumberFromDriveLetter(cboLetter.Text), Microsoft.Win32.RegistryValueKind.DWord)
            ' Re-reading refreshes both the combo and the status from what was actually stored,
            ' not from what was selected.
            ReadRegistry()
            ' The status holds "Not" only when NoDrives was absent on the re-read, so after a
            ' successful write, even of "None" (0), the restart prompt follows.
            If lblStatus.Text.ToUpper.Contains("NOT") Then
                ' do nothing
            Else
                If MsgBox("Need to Reboot for changes to take effect." & vbNewLine & "Do you want to reboot now?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    If MsgBox("Are you REALLY Sure?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' shutdown -t [time] -r -f
                        Shell("shutdown /r /f /t 5", AppWinStyle.MinimizedFocus)
                    End If
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdHideDrive_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub frmHideADrive_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Releases the form and its controls as it closes.
        Me.Dispose()
    End Sub


    Private Sub cmdDoNotHide_Click(sender As Object, e As EventArgs) Handles cmdDoNotHide.Click
        ' hides only if the value is not 0 then turns to 0
        'pops for reboot
        Try
            ' 1st check the status
            Dim sBeforeValue As Single = MakeZeroIfNull(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoDrives", "N/A"), "")

            ' The old value must be captured before this write, because afterwards 0 is stored
            ' whatever was hidden. Since the value stays present, ReadRegistry then shows "Hidding
            ' None" rather than "Not Hidding Drives".
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoDrives", 0, Microsoft.Win32.RegistryValueKind.DWord)
            ReadRegistry()

            ' Reads back from the registry rather than assuming the write took effect.
            Dim sAfterValue As Single = MakeZeroIfNull(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoDrives", "N/A"), "")
            ' Only a previous value from 1 (A:) to 67108863 (ALL) leads to the reboot prompt. The
            ' value just written is 0, so the after check passes.
            If sBeforeValue >= 1 And sBeforeValue <= 67108863 Then
                If sAfterValue < 1 Or sAfterValue > 33554432 Then
                    If MsgBox("Need to Reboot for changes to take effect." & vbNewLine & "Do you want to reboot now?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        If MsgBox("Are you REALLY Sure?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            ' shutdown -t [time] -r -f
                            Shell("shutdown /r /f /t 5", AppWinStyle.MinimizedFocus)
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any registry or dialog failure is logged here, so the click never raises an error to
            ' the user.
            WriteToErrorLog(msModuleName, "cmdDoNotHide_Click", ex.Message, Erl)
        End Try
    End Sub
End Class
