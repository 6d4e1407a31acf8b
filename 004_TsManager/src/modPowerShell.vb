' Runs PowerShell work for the application in three ways: as a batch file started through Shell,
' as a script file launched elevated through modElevated, or in-process through
' System.Management.Automation and as a child powershell.exe with captured output. WriteTextToFile
' is the shared helper that turns generated script text into a file before it is launched.
' Failures are logged through WriteToErrorLog under this module's name, and callers see an empty
' string or False rather than an exception.
Option Explicit On

Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Management.Automation
Imports System.Text


Module modPowerShell
    ''' <summary>
    ''' Module name passed to WriteToErrorLog so logged errors can be traced to this module.
    ''' </summary>
    Private msModuleName As String = "modPowerShell"

    Public Sub PowerShellSetExecutionPolicy()

        Try
            Dim sMyBat, sMyBatPath As String
            sMyBat = ""
            sMyBat = sMyBat & vbCrLf
            ' The batch runs PowerShell's Set-ExecutionPolicy with RemoteSigned, so later local
            ' .ps1 files such as AllowLAS.ps1 can run unsigned.
            sMyBat = sMyBat & "powershell Set-ExecutionPolicy RemoteSigned  | echo $shell.sendkeys(""Y"")" & vbCrLf

            sMyBatPath = My.Application.Info.DirectoryPath & "\SetRight.bat"
            If WriteTextToFile(sMyBat, sMyBatPath) = True Then
                ' Wait is True, so this call blocks until the batch window closes. Nothing runs if
                ' the file could not be written.
                Shell(sMyBatPath, AppWinStyle.NormalFocus, True)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetExecutionPolicy", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the whole write finished. Any failure is logged and returns False, so
    ''' callers use the result to decide whether to launch the file.
    ''' </summary>
    Private Function WriteTextToFile(ByVal sText As String, ByVal sFile As String) As Boolean
        Dim bResult As Boolean = False
        Try
            Dim objWrFile As StreamWriter

            Dim fInfo As New FileInfo(sFile)
            ' Any earlier file is deleted first so the new text fully replaces it rather than
            ' mixing with old content.
            If fInfo.Exists Then fInfo.Delete()
            fInfo = Nothing

            objWrFile = File.CreateText(sFile)
            ' An extra CRLF is appended, so the file always ends with a blank line after the text.
            objWrFile.Write(sText & vbCrLf)
            objWrFile.Flush()
            objWrFile.Close()
            objWrFile = Nothing

            bResult = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "WriteTextToFile", ex.Message, Erl())
            bResult = False
        End Try

        Return bResult

    End Function



    ''' <summary>
    ''' Builds a PowerShell script that grants an account the "Log on as a service" right, writes it
    ''' to AllowLAS.ps1 and launches it elevated with the user name as its argument. It returns the
    ''' script text, not the outcome of running it.
    ''' </summary>
    Public Function AllowLogOnAsServiceText(ByVal sUserName As String) As String
        Dim sMyText As String = ""

        Try

            Dim sScript As String = ""
            sScript = sScript & vbCrLf
            sScript = sScript & "param($accountToAdd)" & vbCrLf
            sScript = sScript & "" & vbCrLf
            sScript = sScript & "if( [string]::IsNullOrEmpty($accountToAdd) ) {" & vbCrLf
            sScript = sScript & vbTab & "Write-Host ""no account specified""" & vbCrLf
            sScript = sScript & vbTab & "exit" & vbCrLf
            sScript = sScript & "}" & vbCrLf
            sScript = sScript & "" & vbCrLf
            ' The name is translated to a SID because secedit stores privilege holders as "*SID"
            ' entries. A name that cannot be resolved leaves $sidstr null and the script exits
            ' with -1.
            sScript = sScript & "$sidstr = $null" & vbCrLf
            sScript = sScript & "try {" & vbCrLf
            sScript = sScript & vbTab & "$ntprincipal = new-object System.Security.Principal.NTAccount ""$accountToAdd""" & vbCrLf
            sScript = sScript & vbTab & "$sid = $ntprincipal.Translate([System.Security.Principal.SecurityIdentifier])" & vbCrLf
            sScript = sScript & vbTab & "$sidstr = $sid.Value.ToString()" & vbCrLf
            sScript = sScript & "} catch {" & vbCrLf
            sScript = sScript & vbTab & "$sidstr = $null" & vbCrLf
            sScript = sScript & "}" & vbCrLf
            sScript = sScript & "" & vbCrLf
            sScript = sScript & "Write-Host ""Account: $($accountToAdd)"" -ForegroundColor DarkCyan" & vbCrLf
            sScript = sScript & "" & vbCrLf
            sScript = sScript & "if( [string]::IsNullOrEmpty($sidstr) ) {" & vbCrLf
            sScript = sScript & vbTab & "Write-Host ""Account not found!"" -ForegroundColor Red" & vbCrLf
            sScript = sScript & vbTab & "exit -1" & vbCrLf
            sScript = sScript & "}" & vbCrLf
            sScript = sScript & "" & vbCrLf
            sScript = sScript & "Write-Host ""Account SID: $($sidstr)"" -ForegroundColor DarkCyan" & vbCrLf
            sScript = sScript & "" & vbCrLf
            sScript = sScript & "$tmp = [System.IO.Path]::GetTempFileName()" & vbCrLf
            sScript = sScript & "" & vbCrLf
            sScript = sScript & "Write-Host ""Export current Local Security Policy"" -ForegroundColor DarkCyan" & vbCrLf
            ' secedit exports the current policy to a temp INF file. The loop then keeps the text
            ' after "=" on the SeServiceLogonRight line.
            sScript = sScript & "secedit.exe /export /cfg ""$($tmp)""" & " " & vbCrLf
            sScript = sScript & "" & vbCrLf
            sScript = sScript & "$c = Get-Content -Path $tmp " & vbCrLf
            sScript = sScript & "" & vbCrLf
            sScript = sScript & "$currentSetting = """" " & vbCrLf
            sScript = sScript & "" & vbCrLf
            sScript = sScript & "foreach($s in $c) {" & vbCrLf
            sScript = sScript & vbTab & "if( $s -like ""SeServiceLogonRight*"") {" & vbCrLf
            sScript = sScript & vbTab & vbTab & "$x = $s.split(""="",[System.StringSplitOptions]::RemoveEmptyEntries)" & vbCrLf
            sScript = sScript & vbTab & vbTab & "$currentSetting = $x[1].Trim()" & vbCrLf
            sScript = sScript & vbTab & "}" & vbCrLf
            sScript = sScript & "}" & vbCrLf
            sScript = sScript & "" & vbCrLf
            ' The policy is changed only when the SID is not already listed. For example, an
            ' existing "*A,*B" with SID C becomes "*C,*A,*B", and an empty setting becomes just
            ' "*C".
            sScript = sScript & "if( $currentSetting -notlike ""*$($sidstr)*"" ) {" & vbCrLf
            sScript = sScript & vbTab & "Write-Host ""Modify Setting """"Logon as a Service"""""" -ForegroundColor DarkCyan" & vbCrLf
            sScript = sScript & vbTab & "" & vbCrLf
            sScript = sScript & vbTab & "if( [string]::IsNullOrEmpty($currentSetting) ) {" & vbCrLf
            sScript = sScript & vbTab & vbTab & "$currentSetting = ""*$($sidstr)""" & vbCrLf
            sScript = sScript & vbTab & "} else {" & vbCrLf
            sScript = sScript & vbTab & vbTab & "$currentSetting = ""*$($sidstr),$($currentSetting)""" & vbCrLf
            sScript = sScript & vbTab & "}" & vbCrLf
            sScript = sScript & vbTab & "" & vbCrLf
            sScript = sScript & vbTab & "Write-Host ""$currentSetting""" & vbCrLf
            sScript = sScript & vbTab & "" & vbCrLf
            ' The closing "@ of a PowerShell here-string must begin its line, which is why these
            ' INF lines are added without a tab. The backticks keep $CHICAGO$ literal instead of
            ' expanding it as a variable.
            sScript = sScript & vbTab & "$outfile = @""" & vbCrLf
            sScript = sScript & "[Unicode]" & vbCrLf
            sScript = sScript & "Unicode=yes" & vbCrLf
            sScript = sScript & "[Version]" & vbCrLf
            sScript = sScript & "signature=""`$CHICAGO`$""" & vbCrLf
            sScript = sScript & "Revision=1" & vbCrLf
            sScript = sScript & "[Privilege Rights]" & vbCrLf
            sScript = sScript & "SeServiceLogonRight = $($currentSetting)" & vbCrLf
            sScript = sScript & """@" & vbCrLf
            sScript = sScript & "" & vbCrLf
            sScript = sScript & vbTab & "$tmp2 = [System.IO.Path]::GetTempFileName()" & vbCrLf
            sScript = sScript & vbTab & "" & vbCrLf
            sScript = sScript & vbTab & "" & vbCrLf
            sScript = sScript & vbTab & "Write-Host ""Import new settings to Local Security Policy"" -ForegroundColor DarkCyan" & vbCrLf
            sScript = sScript & vbTab & "$outfile | Set-Content -Path $tmp2 -Encoding Unicode -Force" & vbCrLf
            sScript = sScript & "" & vbCrLf
            sScript = sScript & vbTab & "#notepad.exe $tmp2" & vbCrLf
            ' The location is changed to the temp folder so the relative secedit.sdb database is
            ' created there. Pop-Location in finally restores it even if secedit fails.
            sScript = sScript & vbTab & "Push-Location (Split-Path $tmp2)" & vbCrLf
            sScript = sScript & vbTab & "" & vbCrLf
            sScript = sScript & vbTab & "try {" & vbCrLf
            ' /areas USER_RIGHTS limits the import to privilege rights, so the other sections of
            ' the policy are not reapplied.
            sScript = sScript & vbTab & vbTab & "secedit.exe /configure /db ""secedit.sdb"" /cfg ""$($tmp2)"" /areas USER_RIGHTS " & vbCrLf
            sScript = sScript & vbTab & vbTab & "#write-host ""secedit.exe /configure /db ""secedit.sdb"" /cfg ""$($tmp2)"" /areas USER_RIGHTS """ & vbCrLf
            sScript = sScript & vbTab & "} finally {" & vbTab & vbCrLf
            sScript = sScript & vbTab & vbTab & "Pop-Location" & vbCrLf
            sScript = sScript & vbTab & "}" & vbCrLf
            sScript = sScript & "} else {" & vbCrLf
            sScript = sScript & vbTab & "Write-Host ""NO ACTIONS REQUIRED! Account already in """"Logon as a Service"""""" -ForegroundColor DarkCyan" & vbCrLf
            sScript = sScript & "}" & vbCrLf
            sScript = sScript & "" & vbCrLf
            sScript = sScript & "Write-Host ""Done."" -ForegroundColor DarkCyan" & vbCrLf
            sScript = sScript & "" & vbCrLf

            sMyText = sScript
            MakeMyTempFolder()
            ' The script goes to this user's own temp folder, which no other user can write, so it
            ' can't be swapped before the elevated run.
            Dim sFile As String = gsTempFolder & "\" & "AllowLAS.ps1"
            If WriteTextToFile(sScript, sFile) = True Then
                Dim sCmd, sPath As String

                ' The user name is wrapped in single quotes with each embedded quote doubled,
                ' which PowerShell reads as a literal string. For example, O'Neil becomes
                ' 'O''Neil'.
                sCmd = DoubleQuoteMyPath(sFile) & " '" & Replace(sUserName, "'", "''") & "'"

                sPath = "C:\Windows\System32\WindowsPowerShell\v1.0\powershell.exe"
                ' The fixed Windows PowerShell path must exist. Otherwise nothing is launched and
                ' no error is logged.
                If File.Exists(sPath) Then
                    modElevated.RunThisElevated(sPath, sCmd, False, False)
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LogOnAsServiceText", ex.Message, Erl())
        End Try

        Return sMyText
    End Function

    ''' <summary>
    ''' Creates a fixed folder path. CreateDirectory also creates any missing parent folders.
    ''' </summary>
    Private Sub MakeMyTempFolder()
        Try
            ' This does nothing if the folder already exists. Errors are ignored here.
            Directory.CreateDirectory("c:\zaldatia\temp")
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs the script in-process and pipes its output through Out-String, so objects come back
    ''' formatted as console-style text. Each returned string is appended with a newline. Any
    ''' exception is logged and the result is "".
    ''' </summary>
    Public Function RunMyPowerShell(ByVal MyScript As String) As String

        Dim sMyResult As String = ""
        Try

            Dim Results As New StringBuilder

            Dim PSOutput As Collection(Of String) = PowerShell.Create().AddScript(MyScript).AddCommand("out-String").Invoke(Of String)()
            For Each line As String In PSOutput
                Results.AppendLine(line)
            Next
            sMyResult = Results.ToString

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunMyPowerShell", ex.Message, Erl())
        End Try

        Return sMyResult
    End Function

    ''' <summary>
    ''' Starts powershell.exe with sScriptStringOrFile as its complete, unmodified argument string,
    ''' so the caller supplies any switches such as -File or -Command. It returns True only when
    ''' nothing was written to standard error.
    ''' </summary>
    Public Function RunPowerShellScriptAndReturnResult(ByVal sScriptStringOrFile As String, ByRef sReturnResult As String, ByRef sReturnErrors As String, _
            Optional ByVal bCreateNoWindow As Boolean = False) As Boolean
        Dim bResult As Boolean = False

        Try
            ' sReturnErrors is not reset here. If an exception happens before it is assigned, it
            ' keeps whatever value the caller passed in.
            sReturnResult = ""

            Dim proc As New System.Diagnostics.Process()

            proc.StartInfo.FileName = "powershell.exe"
            proc.StartInfo.Arguments = sScriptStringOrFile
            proc.StartInfo.RedirectStandardOutput = True

            proc.StartInfo.RedirectStandardError = True
            proc.StartInfo.UseShellExecute = False
            proc.StartInfo.CreateNoWindow = bCreateNoWindow

            proc.Start()

            ' Standard error is read in the background while standard output is read to its end.
            ' Reading both synchronously could deadlock if the child filled the error pipe while
            ' waiting.
            Dim tErrors As System.Threading.Tasks.Task(Of String) = proc.StandardError.ReadToEndAsync()
            sReturnResult = proc.StandardOutput.ReadToEnd()
            sReturnErrors = tErrors.Result

            ' Success is decided before the "None" substitution below. A run that writes only
            ' warnings to standard error therefore still counts as failed.
            If sReturnErrors = "" Then
                bResult = True
            Else
                bResult = False
            End If

            ' Empty streams are reported as "None", so callers never receive an empty string after
            ' a completed run.
            If sReturnResult = "" Then sReturnResult = "None"
            If sReturnErrors = "" Then sReturnErrors = "None"

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunPowerShellScriptAndReturnResult", ex.Message, Erl())
        End Try

        Return bResult
    End Function


End Module
