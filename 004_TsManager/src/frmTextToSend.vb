Public Class frmTextToSend

    Private msModuleName As String = "frmTextToSend"
    Private mbOK As Boolean = False

    ''' <summary>
    ''' Shows the text box modally over CallingForm. Returns True and the text in sMessage on OK,
    ''' False on Cancel.
    ''' </summary>
    Public Function LoadTheForm(ByRef sMessage As String, CallingForm As Form) As Boolean
        LoadTheForm = False
        Try
            mbOK = False
            txtMessage.Text = sMessage
            Me.ShowDialog(CallingForm)
            If mbOK Then sMessage = txtMessage.Text
            LoadTheForm = mbOK
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        mbOK = True
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        mbOK = False
        Me.Close()
    End Sub
End Class
