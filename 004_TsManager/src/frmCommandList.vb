''' <summary>
''' Finds the search box's trimmed text in the commands box, ignoring case, and selects each match
''' in turn, wrapping back to the start after the last one; pressing Enter in the search box runs
''' the same search.
''' </summary>
Public Class frmCommandList
    Private msModuleName As String = "frmCommandList"
    ''' <summary>
    ''' One-based position of the last match; the next search begins one character after it.
    ''' </summary>
    Dim miStart As Integer = 0
    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        Try
            Dim miPos As Integer = 0
            miPos = InStr(miStart + 1, txtCommands.Text.ToUpper, txtSearch.Text.ToUpper.Trim)
            If miPos > 0 Then
                miStart = miPos
                ' InStr counts from 1 but SelectionStart counts from 0, so a match at 5 selects
                ' from 4.
                txtCommands.SelectionStart = miPos - 1
                txtCommands.SelectionLength = txtSearch.Text.Trim.Length
            Else
                ' Resetting lets the next click search again from the top.
                miStart = 0
                txtCommands.SelectionLength = 0
                MsgBox("Reach the end")
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSearch_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub txtSearch_Click(sender As Object, e As EventArgs) Handles txtSearch.Click

    End Sub

    Private Sub txtSearch_KeyUp(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                ' The handler never reads its arguments, so Nothing is enough.
                cmdSearch_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "txtSearch_KeyUp", ex.Message, Erl())
        End Try
    End Sub
End Class
