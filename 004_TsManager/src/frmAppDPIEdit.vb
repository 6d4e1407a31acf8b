' Edits one per-user entry under the registry's AppCompatFlags\Layers key, where the value name is
' an executable path and the data is the chosen setting. A caller uses LoadTheForm, which fills
' the path and current data, shows the form modally and returns the mbOK flag once it closes. Save
' writes the entry and closes the form. Cancel closes without writing. Browse clears mbOkToClose,
' so FormClosing vetoes the next close attempt.
Imports Microsoft.Win32

Public Class frmAppDPIEdit

    Private msModuleName As String = "frmAppDPIEdit"
    Private mbOK As Boolean = False
    Private mbOkToClose As Boolean = True

    Private Sub frmAppDPIEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Function LoadTheForm(ByRef ValueName As String, ByRef CallingForm As Form) As Boolean
        Dim bRetValue As Boolean = False

        Try
            mbOK = False

            ' With no name given, a new entry starts with the first list item selected and an
            ' empty path.
            If ValueName = "" Then
                cboValue.SelectedIndex = 0
            Else
                txtPath.Text = ValueName

                ' If the value does not exist, the "" default is returned, so the combo box shows
                ' empty text.
                Dim cValue As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers", ValueName, "")
                cboValue.Text = cValue
            End If

            Me.ShowDialog(CallingForm)
            ' Holds whatever Save, Cancel or Browse last set, read after the modal dialog returns.
            bRetValue = mbOK

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try

        Return bRetValue
    End Function

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        If SaveTheForm() Then
            mbOK = True
            mbOkToClose = True
            Me.Close()
        End If


    End Sub

    Private Function SaveTheForm() As Boolean
        Dim bRetValue As Boolean = False

        Try
            ' An empty path writes nothing and returns False, so cmdSave_Click leaves the form
            ' open.
            If txtPath.Text <> "" Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers", txtPath.Text, cboValue.Text)
                bRetValue = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveTheForm", ex.Message, Erl())
        End Try
        Return bRetValue
    End Function

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        mbOK = False
        mbOkToClose = True
        Me.Close()

    End Sub

    Private Sub cmdBrowse_Click(sender As Object, e As EventArgs) Handles cmdBrowse.Click
        mbOkToClose = False
        mbOK = BrowseMeAFile(txtPath.Text, "*.exe", "")
    End Sub

    Private Sub frmAppDPIEdit_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If mbOkToClose Then

        Else
            ' Cancels exactly one close after Browse, then re-arms the flag so the following close
            ' goes through.
            e.Cancel = True
            mbOkToClose = True
        End If
    End Sub
End Class
