''' <summary>
''' Lists Active Directory users by running a PowerShell Get-ADUser query and turning its
''' column-aligned text output into ListView rows of full name and account name. Loading puts the
''' raw output into txtResults, where FormatResultText replaces column gaps with a "\" separator,
''' and then splits each line into the two columns. Save and copy both rebuild the shared msList
''' string from the ListView first, so the text always matches the rows on screen.
''' </summary>
Public Class frmActiveDirectoryUsers
    Dim msModuleName As String = "frmActiveDirectoryUsers"
    Dim msList As String = ""

    Public Function SetStatus(sText As String, Optional cBackColor As System.Drawing.Color = Nothing) As Boolean
        SetStatus = Nothing
        Try
            lblStatus.Text = sText
            ' An omitted colour arrives as the default Color, which equals Nothing, so the label
            ' goes back to ButtonFace.
            If cBackColor = Nothing Then lblStatus.BackColor = SystemColors.ButtonFace Else lblStatus.BackColor = cBackColor
            lblStatus.Invalidate()
            ' Repainting now lets the status show before the query that follows blocks the form.
            Me.Refresh()
            SetStatus = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)
        End Try
    End Function

    Private Sub frmActiveDirectoryUsers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form is shown first so it stays visible while the list loads.
        Me.Show()
        LoadListOfUsers()
    End Sub

    Private Function LoadListOfUsers() As Boolean
        LoadListOfUsers = Nothing
        Dim sScript, sResult, sErr As String

        Try
            MouseWait(Me)
            SetStatus("Reading...", Drawing.Color.Yellow)
            sScript = "Get-ADUser -Filter * -Properties * | Select-Object name, SamAccountName"

            sResult = ""
            sErr = ""
            ' The output is a table: a header line, a line of dashes, then one aligned row per
            ' user.
            If RunPowerShellScriptAndReturnResult(sScript, sResult, sErr, True) Then
                'Parse into TextBox
                txtResults.Text = sResult
                FormatResultText()
                txtResults.Visible = False
                ' Lines are split only on CRLF pairs.
                Dim ResultArray() As String = txtResults.Text.Split({vbCrLf}, StringSplitOptions.None)
                If ResultArray.Length > 0 Then
                    ListView1.Items.Clear()
                    For Each sLine In ResultArray
                        ' This skips blank lines, the dashed underline and the header row.
                        If sLine.Trim = "" Or sLine.Contains("----") Or sLine.Contains("SamAccountName") Then
                        Else
                            ' A full name that fills its column leaves a single space, and no "\",
                            ' before the account name, which holds no space: the line splits at
                            ' its last space.
                            Dim sResultsItem() As String = sLine.Split("\")
                            ' For example, "Jo Smith\jsmith" gives "Jo Smith" and "jsmith". A line
                            ' with neither "\" nor a space makes Substring throw, and the error is
                            ' logged. Rows added before that line stay in the list.
                            If sResultsItem.Length = 1 Then sResultsItem = {sLine.Substring(0, sLine.LastIndexOf(" ")), sLine.Substring(sLine.LastIndexOf(" ") + 1)}
                            Dim itemX As New ListViewItem
                            itemX.Text = sResultsItem(0)
                            itemX.SubItems.Add(sResultsItem(1))
                            ListView1.Items.Add(itemX)
                        End If
                    Next
                End If
            Else
                txtResults.Visible = True
                txtResults.Text = "Error:" & vbCrLf & sErr
            End If
            ' On failure the list is not cleared, so the count shows whatever rows remain.
            lblListCount.Text = ListView1.Items.Count
            SortMyListViewByColumn(Me.ListView1, 0, True, False)
            SetStatus("Done.")

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadListOfUsers", ex.Message, Erl)
        Finally
            MouseGo(Me)
        End Try
    End Function

    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        LoadListOfUsers()
    End Sub

    Private Sub cmdResults_Click(sender As Object, e As EventArgs) Handles cmdResults.Click
        ' This shows or hides the raw PowerShell output.
        If txtResults.Visible = True Then txtResults.Visible = False Else txtResults.Visible = True
    End Sub

    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click
        If BuildListOfUsersInTextFormat() = True Then
            Dim SFD As New SaveFileDialog
            ' If the dialog is cancelled, nothing is written.
            If SFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                WriteTextToFile(msList, SFD.FileName, True)
                MsgBox("List Saved to " & SFD.FileName)
            End If
            SFD = Nothing
        End If
    End Sub

    Private Function BuildListOfUsersInTextFormat() As Boolean
        BuildListOfUsersInTextFormat = Nothing
        Try
            msList = ""
            For i As Integer = 0 To ListView1.Items.Count - 1
                ' Each row becomes "name,<tab>account" followed by CRLF. An empty ListView leaves
                ' msList empty.
                msList &= ListView1.Items(i).SubItems(0).Text & "," & vbTab & ListView1.Items(i).SubItems(1).Text & vbCrLf
            Next
            BuildListOfUsersInTextFormat = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "BuildListOfUsersInTextFormat", ex.Message, Erl)
        End Try
    End Function

    Private Sub CopyToolStripButton_Click(sender As Object, e As EventArgs) Handles CopyToolStripButton.Click
        ' The clipboard takes no empty text, so an empty list copies nothing.
        If BuildListOfUsersInTextFormat() = True AndAlso msList <> "" Then
            My.Computer.Clipboard.SetText(msList)
            MsgBox("List copied to Clipboard")
        End If
    End Sub

    Private Sub FormatResultText()
        ' Each pair of spaces becomes "\", so a gap of 6 spaces becomes "\\\". Each later pass
        ' roughly halves a run of backslashes: 3 becomes 2, then 1. Seven passes reduce runs of up
        ' to 128 backslashes, which come from gaps of up to 256 spaces.
        txtResults.Text = txtResults.Text.Replace("  ", "\")
        txtResults.Text = txtResults.Text.Replace("\\", "\")
        txtResults.Text = txtResults.Text.Replace("\\", "\")
        txtResults.Text = txtResults.Text.Replace("\\", "\")
        txtResults.Text = txtResults.Text.Replace("\\", "\")
        txtResults.Text = txtResults.Text.Replace("\\", "\")
        txtResults.Text = txtResults.Text.Replace("\\", "\")
        txtResults.Text = txtResults.Text.Replace("\\", "\")
    End Sub
End Class
