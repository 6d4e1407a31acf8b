Public Class frmHideUsers

    Private msModuleName As String = "frmHideUsers"
    ' Each value under this key is an account name: DWORD 0 hides it from the sign-in screen, 1 shows it.
    Private Const msUserListKey As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon\SpecialAccounts\UserList"

    Private Sub frmHideUsers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadList()
    End Sub

    Private Sub LoadList()
        Try
            ListView1.Items.Clear()
            Dim mkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(msUserListKey)
            If mkey IsNot Nothing Then
                For Each sName As String In mkey.GetValueNames
                    Dim lvi As New ListViewItem(sName)
                    lvi.SubItems.Add(IIf(CInt(mkey.GetValue(sName, 1)) = 0, "Hide", "Show"))
                    ListView1.Items.Add(lvi)
                Next
                mkey.Close()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadList", ex.Message, Erl())
        End Try
    End Sub

    ' frmHideUsersEdit writes the value itself and returns True when it did.
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Dim oEdit As New frmHideUsersEdit
        If oEdit.LoadTheForm("", "Hide", Me, True) Then LoadList()
    End Sub

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim oEdit As New frmHideUsersEdit
            If oEdit.LoadTheForm(ListView1.SelectedItems(0).Text, ListView1.SelectedItems(0).SubItems(1).Text, Me) Then LoadList()
        End If
    End Sub

    Private Sub cmdRemove_Click(sender As Object, e As EventArgs) Handles cmdRemove.Click
        Try
            If ListView1.SelectedItems.Count > 0 Then
                Dim mkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(msUserListKey, True)
                mkey.DeleteValue(ListView1.SelectedItems(0).Text)
                mkey.Close()
                LoadList()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdRemove_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
