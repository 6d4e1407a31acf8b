Public Class frmAppDPI

    Private msModuleName As String = "frmAppDPI"
    ' Each value under this key is a program path holding its compatibility layer text.
    Private Const msLayersKey As String = "Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers"

    Private Sub frmAppDPI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadList()
    End Sub

    Private Sub LoadList()
        Try
            ListView1.Items.Clear()
            Dim mkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(msLayersKey)
            If mkey IsNot Nothing Then
                For Each sName As String In mkey.GetValueNames
                    Dim lvi As New ListViewItem(sName)
                    lvi.SubItems.Add(mkey.GetValue(sName, "").ToString)
                    ListView1.Items.Add(lvi)
                Next
                mkey.Close()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadList", ex.Message, Erl())
        End Try
    End Sub

    ' frmAppDPIEdit writes the value itself and returns True when it did.
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Dim oEdit As New frmAppDPIEdit
        If oEdit.LoadTheForm("", Me) Then LoadList()
    End Sub

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim oEdit As New frmAppDPIEdit
            If oEdit.LoadTheForm(ListView1.SelectedItems(0).Text, Me) Then LoadList()
        End If
    End Sub

    Private Sub cmdRemove_Click(sender As Object, e As EventArgs) Handles cmdRemove.Click
        Try
            If ListView1.SelectedItems.Count > 0 Then
                Dim mkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(msLayersKey, True)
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
