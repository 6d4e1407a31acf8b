''' <summary>
''' Lets the user choose a local account and set whether it is hidden or shown, stored as a DWORD
''' value named after the account under the Winlogon SpecialAccounts UserList registry key.
''' LoadTheForm fills the account list from WMI, presets the combo box and option buttons from its
''' arguments, then shows the form modally. Save and Cancel set mbOK before closing, and LoadTheForm
''' returns that flag once ShowDialog comes back. When editing an entry whose account is no longer
''' listed, the caller is offered deletion of the registry value instead of the dialog.
''' </summary>
Public Class frmHideUsersEdit

    Private msModuleName As String = "frmHideUsersEdit"

    ''' <summary>
    ''' Only a successful Save sets this True, so closing the dialog any other way makes LoadTheForm
    ''' return False.
    ''' </summary>
    Private mbOK As Boolean = False


    Private Sub frmHideUsersEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Function LoadTheForm(ByRef sUser As String _
                             , ByRef sHide As String _
                             , ByRef CallingForm As Form _
                             , Optional ByVal bNew As Boolean = False) As Boolean

        LoadTheForm = False

        Try

            mbOK = False

            PopulateUsersComboBox()

            ' Setting Text selects the matching item when the name is listed; otherwise
            ' SelectedIndex stays -1, which the check below uses to detect a missing account.
            cboUser.Text = sUser

            If bNew Then
            Else
                ' Applies only to existing entries: deleting the stale value returns True,
                ' declining returns False, and neither path shows the dialog.
                If cboUser.SelectedIndex < 0 Then
                    If MsgBox("User Does Not Exist.
Do you want to remove from the list?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' get users
                        Dim mkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon\SpecialAccounts\UserList", True)
                        mkey.DeleteValue(sUser)
                        mkey.Close()
                        mkey = Nothing
                        LoadTheForm = True
                        Exit Function
                    Else
                        LoadTheForm = False
                        Me.Close()
                        Exit Function
                    End If
                    cboUser.Enabled = True
                Else
                    ' A listed existing account is locked so the edited value name cannot change.
                    cboUser.Enabled = False
                End If
            End If

            ' Any value other than "Show", including empty, selects Hide.
            If sHide = "Show" Then
                optShow.Checked = True
            Else
                optHide.Checked = True
            End If

            Me.ShowDialog(CallingForm)

            LoadTheForm = mbOK

        Catch ex As Exception
            ' LoadTheForm keeps the False set at entry when an exception is logged.
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try

    End Function

    Private Sub PopulateUsersComboBox()

        Try
            cboUser.Items.Clear()

            Dim sDomainName As String = GetDomainName()
            If sDomainName = "" Then
                sDomainName = My.User.Name.Substring(0, InStr(My.User.Name, "\") - 1)
            End If

            ' Only each account's Name is added, so Save writes the bare account name as the
            ' registry value name.
            Using searcher = New Management.ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_UserAccount")
                Using results = searcher.Get
                    For Each QueryObj As Management.ManagementObject In results
                        cboUser.Items.Add(QueryObj("Name").ToString)
                        QueryObj.Dispose()
                    Next
                End Using
            End Using

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PopulateUsersComboBox", ex.Message, Erl())
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        mbOK = False
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        Try
            If cboUser.SelectedIndex >= 0 Then


                ' Hide writes 0 and Show writes 1.
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon\SpecialAccounts\UserList", cboUser.Text, IIf(optHide.Checked = True, 0, 1), Microsoft.Win32.RegistryValueKind.DWord)

                mbOK = True

                Me.Close()
            Else
                ' Without a listed account nothing is written, and the pink label marks the
                ' missing choice until a selection clears it.
                LabelUser.BackColor = Color.LightPink
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSave_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub cboUser_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUser.SelectedIndexChanged
        If cboUser.SelectedIndex >= 0 Then
            LabelUser.BackColor = SystemColors.Control
        End If
    End Sub
End Class
