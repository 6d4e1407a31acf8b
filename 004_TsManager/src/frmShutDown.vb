''' <summary>
''' Dialog that shuts down a named computer by running Windows shutdown.exe, with an optional delay
''' and reason, or cancels a pending shutdown; callers open it through LoadTheForm.
''' </summary>
Public Class frmShutDown
    Dim msModuleName As String = "frmShutDown"

    Private Sub frmShutDown_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'NOP
    End Sub

    Public Function LoadTheForm(ByRef ComputerName As String, ByRef CallingForm As Form) As Boolean

        Dim bResult As Boolean = False

        Try

            txtName.Text = ComputerName
            txtReason.Text = "Because Alex said so."

            ' ShowDialog blocks until the dialog closes, so True means the dialog was shown and
            ' closed without an exception.
            ShowDialog(CallingForm)
            bResult = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        End Try

        Return bResult
    End Function

    Private Sub cmdShutDown_Click(sender As Object, e As EventArgs) Handles cmdShutDown.Click

        Dim iDelay As Integer
        ' A non-numeric or negative delay quietly does nothing.
        If Not Integer.TryParse(txtDelay.Text, iDelay) OrElse iDelay < 0 Then Exit Sub
        ' A name containing a space, double quote or tab also quietly does nothing.
        If txtName.Text.IndexOfAny(New Char() {" "c, """"c, ControlChars.Tab}) >= 0 Then Exit Sub

        ' Double quotes in the reason become apostrophes so the /c text stays one quoted argument;
        ' Wait is False, so Shell returns without waiting for shutdown.exe.
        Shell("shutdown /s /f /m " & txtName.Text & " /t " & iDelay.ToString() & " /c """ & txtReason.Text.Replace("""", "'") & """ /d p:0:0", AppWinStyle.NormalFocus, False, -1)

    End Sub

    Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click

        ' /a cancels a shutdown pending on the local machine only, since no /m is passed.
        Shell("shutdown /a", AppWinStyle.NormalFocus, False, -1)

    End Sub
End Class
