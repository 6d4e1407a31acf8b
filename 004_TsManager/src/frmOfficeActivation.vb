''' <summary>
''' Provides a form that installs, lists, activates and removes product keys by running the ospp.vbs
''' script through cscript in the folder held in txtPath. Every action goes through
''' RunScriptAndReturnResult, which captures the script's output, while SetStatus reports progress
''' on a coloured label. DoTheREading runs /dstatus and parses each license block into ListView1 as
''' the key's last characters plus its status. It reruns after install and remove so the list
''' reflects the change. Timer1_Tick polls the list and text box to enable Activate only for exactly
''' one unlicensed key, and Remove only when a row is selected.
''' </summary>
Public Class frmOfficeActivation

	Private msModuleName As String = "frmOfficeActivation"
	Public Function SetStatus(sText As String, Optional cBackColor As Color = Nothing) As Boolean
		Dim lReturnVal As Boolean = False

		Try
			lblStatus.Text = sText
			' A Color left at its default compares equal to Nothing, so omitting cBackColor
			' restores ButtonFace.
			If cBackColor = Nothing Then
				lblStatus.BackColor = SystemColors.ButtonFace
			Else
				lblStatus.BackColor = cBackColor
			End If
			' Forces an immediate repaint because callers then block the UI thread on a script
			' run, and the label would otherwise not update until the script finished.
			lblStatus.Invalidate()
			Me.Refresh()
			lReturnVal = True

		Catch ex As System.Exception
			WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)
		End Try
		Return lReturnVal
	End Function

	Private Sub frmOfficeActivation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Try
			Dim sPath As String = ""
			' The 64-bit Program Files folder is checked before the x86 one; if neither holds
			' ospp.vbs, txtPath keeps whatever text it already had.
			If System.IO.File.Exists("C:\Program Files\Microsoft Office\Office16\ospp.vbs") = True Then
				sPath = "C:\Program Files\Microsoft Office\Office16"
			Else
				If System.IO.File.Exists("C:\Program Files (x86)\Microsoft Office\Office16\ospp.vbs") = True Then
					sPath = "C:\Program Files (x86)\Microsoft Office\Office16"
				End If
			End If
			If sPath.Trim <> "" Then txtPath.Text = sPath
			' Showing the form first keeps it on screen while the blocking /dstatus read runs
			' during Load.
			Me.Show()
			DoTheREading()
		Catch ex As System.Exception
			WriteToErrorLog(msModuleName, "frmOfficeActivation_Load", ex.Message, Erl)
		End Try
	End Sub

	Private Sub cmdBrowse_Click(sender As Object, e As EventArgs) Handles cmdBrowse.Click
		Try
			BrowseMyFolder(FolderBrowserDialog1, txtPath.Text)
		Catch ex As System.Exception
			WriteToErrorLog(msModuleName, "cmdBrowse_Click", ex.Message, Erl)
		End Try
	End Sub


	Private Sub cmdInstall_Click(sender As Object, e As EventArgs) Handles cmdInstall.Click
		Try
			Dim sKey As String = txtNewKey.Text.Trim
			' Requires five groups of five letters or digits joined by dashes, 29 characters in
			' all, the same length Timer1_Tick requires before enabling this button.
			If Not System.Text.RegularExpressions.Regex.IsMatch(sKey, "^[A-Za-z0-9]{5}(-[A-Za-z0-9]{5}){4}$") Then
				SetStatus("Invalid Key Format", Color.LightPink)
				Exit Sub
			End If
			SetStatus("Installing Key",Color.Yellow)
			Dim sResult As String = ""
			Dim sError As String = ""
			If RunScriptAndReturnResult("ospp.vbs /inpkey:" & sKey, sResult, sError,true, txtPath.Text) = True Then
				SetStatus("Script Ran Successfully", Color.LightGreen)
			Else
				SetStatus("Script Failed", Color.LightPink)
			End If
			MsgBox(sResult)

		Catch ex As System.Exception
            WriteToErrorLog(msModuleName, "cmdInstall_Click", ex.Message, Erl)
		Finally
			' The reread runs even after a failure or exception, so the list follows whatever keys
			' the script actually left, and a second key is flagged before activation.
			DoTheREading()
			If ListView1.Items.Count > 1 Then
				MsgBox("There is more then one key." & vbCrLf & "Try removing the bad one before activating")
			End If
			
		End Try
	End Sub

	Private Function RunScriptAndReturnResult(sScriptStringOrFile As String, ByRef sReturnResult As String,ByRef  sReturnErrors As String, Optional bShowWindow As Boolean = False, Optional sWorkingDir As String = "") As Boolean
		Dim lReturnVal As Boolean = False
		Try
			sReturnResult = ""
			' The working directory is set to the chosen folder, so the bare name ospp.vbs in the
			' arguments resolves there.
			Using oChildProcess As New Process()
				oChildProcess.StartInfo.FileName = "cscript"
				If sWorkingDir <> "" Then
					oChildProcess.StartInfo.WorkingDirectory = sWorkingDir
				End If
				oChildProcess.StartInfo.Arguments = sScriptStringOrFile
				oChildProcess.StartInfo.RedirectStandardOutput = True
				oChildProcess.StartInfo.RedirectStandardError = True
				oChildProcess.StartInfo.UseShellExecute = False
				oChildProcess.StartInfo.CreateNoWindow = bShowWindow
				oChildProcess.Start()
				' Stderr is drained asynchronously while stdout is read to the end, so neither
				' pipe can fill and stall the child while the other is being read.
				Dim tErrors As System.Threading.Tasks.Task(Of String) = oChildProcess.StandardError.ReadToEndAsync()
				sReturnResult = oChildProcess.StandardOutput.ReadToEnd
				sReturnErrors = tErrors.Result
				oChildProcess.WaitForExit()
			End Using

			' The result is False when stderr is non-empty or an exception occurs. Output with
			' no errors counts as success.
			If sReturnResult = "" And sReturnErrors = "" Then
				lReturnVal = True
			Else
				If sReturnResult = "" Then
					lReturnVal = False
				Else
					If sReturnErrors <> "" Then
						lReturnVal = False
					Else
						lReturnVal = True
					End If
				End If
			End If
		Catch ex As System.Exception
			WriteToErrorLog(msModuleName, "RunPowerShellScriptAndReturnResult", ex.Message, Erl)
		End Try
		Return lReturnVal
	End Function

	Private Sub cmdActivate_Click(sender As Object, e As EventArgs) Handles cmdActivate.Click
		Try
			' Activation runs only after the user confirms.
			If ConfirmYesOrNo("") = True Then
				SetStatus("Attempting to Activate", Color.Yellow)
				Dim sResults As String = ""
				Dim sErrors As String = ""

				If RunScriptAndReturnResult("ospp.vbs /act", sResults, sErrors, True, txtPath.Text) Then
					SetStatus("Script Ran Successfully", Color.LightGreen)
					MsgBox(sResults)
				Else
					SetStatus("Script Failed", Color.LightPink)
					MsgBox(sResults)
				End If
			End If
		Catch ex As System.Exception
			WriteToErrorLog(msModuleName, "cmdInstall_Click", ex.Message, Erl)
		End Try
	End Sub

	Private Sub DoTheREading()
		Dim sReturnResult As String = ""
		Dim sReturnErrors As String = ""
		Dim iStartPos As Integer
		Dim iEndPos As Integer
		Dim iLen As Integer
		Try
			ListView1.Items.Clear()
			SetStatus("Reading Present Keys...", Color.Yellow)

			sReturnResult = ""
			sReturnErrors = ""

			If RunScriptAndReturnResult("ospp.vbs /dstatus", sReturnResult, sReturnErrors, True, txtPath.Text) Then
				SetStatus("Script Ran Successfully", Color.LightGreen)
				If chkViewFullReadout.Checked = True Then
					MsgBox(sReturnResult)
				End If
				' The loop bound comes from ReturnWordCount applied to the lowercased output with
				' "last", and the loop makes one more pass than that count.
				Dim iCounts As Integer = ReturnWordCount(sReturnResult.ToLower, "last")
				If iCounts > 0 Then
					' iStartPos is not reset between passes, so each search starts just after the
					' previous match and the blocks are visited in order. Passes that find no
					' further "LICENSE STATUS" add nothing.
					For i = 0 To iCounts
						iStartPos = InStr(iStartPos + 1, sReturnResult, "LICENSE STATUS")
						If iStartPos > 0 Then
							iStartPos = InStr(iStartPos + 1, sReturnResult, "---")
							iEndPos = InStr(iStartPos + 1, sReturnResult, vbCrLf)
							iLen = iEndPos - iStartPos
							' InStr is 1-based but Substring is 0-based. If "---" starts at
							' position 10, Substring(10, …) begins on its second dash and runs
							' through the CR before the line break. Trim and Replace then leave
							' just the status text.
							Dim sStatus As String = sReturnResult.Substring(iStartPos, iLen).Trim.Replace("-", "")
							' Adding 4 to the 1-based position p of "key: " gives the 0-based
							' index of the first character after the space, so the substring holds
							' just the key's trailing characters.
							iStartPos = InStr(iStartPos + 1, sReturnResult, "key: ") + 4
							iEndPos = InStr(iStartPos + 1, sReturnResult, vbCrLf)
							iLen = iEndPos - iStartPos
							' When no "key: " follows, InStr returns 0 and the +4 turns it into 4,
							' so that block is skipped without adding a row.
							If iStartPos = 4 Then
								Continue For

							End If
							Dim sLastFive As String = sReturnResult.Substring(iStartPos, iLen).Trim
							Dim oLsi As New ListViewItem
							oLsi.Text = sLastFive
							oLsi.SubItems.Add(sStatus)
							ListView1.Items.Add(oLsi)
						End If
					Next
				End If
			Else
				SetStatus("Script Failed", Color.LightPink)
				MsgBox(sReturnResult)
			End If
		Catch ex As Exception
			WriteToErrorLog(msModuleName, "cmdRead_Click", ex.Message, Erl)
		Finally
		End Try

	End Sub
	Private Sub cmdRemove_Click(sender As Object, e As EventArgs) Handles cmdRemove.Click
		Try
			If ConfirmYesOrNo("") = True Then
				' Removal needs two separate confirmations.
				If ConfirmYesOrNo("Are you absolutaly sure?") = True Then
					SetStatus("Attempting to Remove the Key", Color.Yellow)
					Dim sReturnResult As String = ""
					Dim sReturnErrors As String = ""
					' Every selected row is passed to /unpkey using its displayed trailing key
					' characters.
					For i = 0 To ListView1.Items.Count - 1
						If ListView1.Items(i).Selected = True Then
							Dim sLastFive As String = ListView1.Items(i).Text.ToString.Trim
							If RunScriptAndReturnResult("ospp.vbs /unpkey:" & sLastFive, sReturnResult, sReturnErrors, True, txtPath.Text) Then
								SetStatus("Script Ran Successfully", Color.LightGreen)
							Else
								SetStatus("Script Failed", Color.LightPink)
							End If
						End If
					Next
					' sReturnResult is overwritten for each key, so only the last removal's output
					' is shown, and the status label likewise reflects only the last run.
					MsgBox(sReturnResult)
				End If
			End If
		Catch ex As Exception
			WriteToErrorLog(msModuleName, "cmdRemove_Click", ex.Message, Erl)
		Finally
			' The reread runs whether or not removal succeeded, so the list and the button states
			' match the remaining keys.
			DoTheREading()
		End Try
	End Sub

	Private Sub cmdRead_Click(sender As Object, e As EventArgs) Handles cmdRead.Click
		DoTheREading()

	End Sub

	Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
		Try
			' 29 characters is five groups of five plus four dashes; the regex in cmdInstall_Click
			' still checks the exact format.
			If txtNewKey.Text.Trim.Length = 29 Then
				cmdInstall.Enabled = True
			Else
				cmdInstall.Enabled = False
			End If


			If ListView1.Items.Count > 0 Then
				If ListView1.SelectedItems.Count > 0 Then
					cmdRemove.Enabled = True
				Else
					cmdRemove.Enabled = False
				End If
			Else
				cmdRemove.Enabled = False
			End If

			' Any row with status LICENSED disables activation regardless of how many keys exist.
			' Otherwise exactly one key is required.
			If ListView1.Items.Count > 0 Then
				Dim bLicensed As Boolean = False
				For Each oLsi As ListViewItem In ListView1.Items
					If oLsi.SubItems.Item(1).Text.Trim.ToUpper = "LICENSED" Then
						bLicensed = True
						Exit For
					End If
				Next

				If bLicensed = True Then
					cmdActivate.Enabled = False
					lblTooManyKeys.Text = "Already Licensed"
					lblTooManyKeys.Visible = True
				Else
					If ListView1.Items.Count = 1 Then
						cmdActivate.Enabled = True
						lblTooManyKeys.Visible = False
					Else
						cmdActivate.Enabled = False
						lblTooManyKeys.Text = "Must Have 1 Key Only"
						lblTooManyKeys.Visible = True
					End If
				End If
			Else
				cmdActivate.Enabled = False
				lblTooManyKeys.Visible = False
			End If
		Catch ex As Exception
			WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl)
		End Try
	End Sub

	
End Class
