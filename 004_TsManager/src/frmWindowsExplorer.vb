''' <summary>
''' Lets the user choose whether Explorer opens to This PC or Quick Access and whether that choice
''' is stored under the current user or the local machine. Loading reads the existing LaunchTo value
''' and sets the radio buttons. Saving deletes LaunchTo from both roots, writes the new value to the
''' chosen root, opens Explorer and closes the form.
''' </summary>
Public Class frmWindowsExplorer
    Private msModuleName As String = "frmWindowsExplorer"

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try
            ' Clearing both roots first leaves LaunchTo only under the root written below, so
            ' loading, which checks HKLM first, reads this choice back.
            DeleteOtherLocation()

            ' LaunchTo 1 means This PC and 2 means Quick Access.
            Dim ivalue As Integer = IIf(rbThisPC.Checked, 1, 2)
            Dim sRegRoot As String = IIf(rbCurrentUser.Checked, "HKEY_CURRENT_USER", "HKEY_LOCAL_MACHINE")

            My.Computer.Registry.SetValue(sRegRoot & "\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "LaunchTo", ivalue)
            Shell("explorer", AppWinStyle.NormalFocus)
            Me.Close()

        Catch ex As Exception
            ' Write error to error log
            WriteToErrorLog(msModuleName, "cmdSave_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub DeleteOtherLocation()
        Try
            ' Each deletion has its own Try, so a missing key or value, or denied access, under
            ' one root still lets the other root be cleared.
            Try
                Using rkey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True)
                    rkey.DeleteValue("LaunchTo")
                End Using
            Catch ex As Exception

            End Try

            Try

                ' and here is local machine
                Using lkey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True)
                    lkey.DeleteValue("LaunchTo")
                End Using
            Catch ex As Exception

            End Try

        Catch ex As Exception
            ' Write error to error log
            WriteToErrorLog(msModuleName, "DeleteOtherLocation", ex.Message, Erl)
        End Try
    End Sub

    Private Sub frmWindowsExplorer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            rbQuickAccess.Checked = True
            rbCurrentUser.Checked = True

            ' get current setting
            Dim blocalmachine As Boolean = False
            ' The default -1 marks a missing value, and HKLM is read first, so a machine-wide
            ' value overrides the per-user one.
            Dim itarget As Integer = CInt(MakeZeroIfNull(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "LaunchTo", -1), ""))
            If itarget = -1 Then
                itarget = CInt(MakeZeroIfNull(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "LaunchTo", -1), ""))
            Else
                blocalmachine = True
            End If

            ' For example, with HKLM empty and HKCU holding 1, itarget is 1, so This PC is checked
            ' and Current User stays selected.
            If itarget = -1 Then
                rbQuickAccess.Checked = True
            Else
                rbThisPC.Checked = (itarget = 1)
                rbLocalMachine.Checked = blocalmachine
            End If

        Catch ex As Exception
            ' Write error to error log
            WriteToErrorLog(msModuleName, "frmWindowsExplorer_Load", ex.Message, Erl)
        End Try
    End Sub
End Class
