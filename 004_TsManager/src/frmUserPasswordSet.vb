Public Class frmUserPasswordSet

    Private msModuleName As String = "frmUserPasswordSet"

    ''' <summary> Runs net user NAME PASSWORD and shows what it printed. </summary>
    Private Sub cmdSet_Click(sender As Object, e As EventArgs) Handles cmdSet.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim sResult As String = ""
            Dim sErrors As String = ""
            RunAndReturnResultOrError("net", "user """ & txtUser.Text & """ """ & txtPassword.Text & """", sResult, sErrors, True)
            txtResult.Text = (sResult & sErrors).Trim
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSet_Click", ex.Message, Erl())
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
