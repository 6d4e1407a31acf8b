Imports System.Net
Imports Microsoft.Win32.TaskScheduler
Imports Tulpep.NotificationWindow

''' <summary>
''' The constructor does the whole job: deletes the old target if told, downloads the URL to it
''' while the progress bar and label show progress, then runs the file if told, waiting if told.
''' </summary>
Public Class Downloader_class
    Private WithEvents moClient As New WebClient
    Private moProgressBar As ToolStripProgressBar
    Private moLabel As ToolStripStatusLabel
    Private mbDone As Boolean = False
    Private moError As Exception = Nothing

    Public Sub New(sSourceUrl As String, sTargetFile As String, oProgressBar As ToolStripProgressBar, oLabel As ToolStripStatusLabel,
                   bDeleteBefore As Boolean, bRunAfter As Boolean, bWaitRunning As Boolean)
        Try
            moProgressBar = oProgressBar
            moLabel = oLabel
            If bDeleteBefore AndAlso IO.File.Exists(sTargetFile) Then IO.File.Delete(sTargetFile)
            moProgressBar.Value = 0
            moLabel.Text = "Downloading " & sSourceUrl
            moClient.DownloadFileAsync(New Uri(sSourceUrl), sTargetFile)
            ' The progress and completion events arrive through the message queue.
            While Not mbDone
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            ' A failed download throws out of New: each caller's Try logs it.
            If moError IsNot Nothing Then
                moLabel.Text = "Download failed: " & moError.Message
                Throw New Exception(sSourceUrl & ": " & moError.Message, moError)
            End If
            moLabel.Text = "Download complete: " & sTargetFile
            If bRunAfter Then
                Dim oProcess As Process = Process.Start(sTargetFile)
                If bWaitRunning AndAlso oProcess IsNot Nothing Then oProcess.WaitForExit()
            End If
        Finally
            moClient.Dispose()
        End Try
    End Sub

    Private Sub moClient_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles moClient.DownloadProgressChanged
        moProgressBar.Value = Math.Min(Math.Max(e.ProgressPercentage, 0), 100)
        moLabel.Text = "Downloading... " & e.ProgressPercentage & "%"
    End Sub

    Private Sub moClient_DownloadFileCompleted(sender As Object, e As ComponentModel.AsyncCompletedEventArgs) Handles moClient.DownloadFileCompleted
        moError = e.Error
        mbDone = True
    End Sub
End Class

''' <summary> Remembers which rows of a ListView are selected (by their text), to select them again after a reload. </summary>
Public Class ListViewRemember_class
    Private moListView As ListView
    Private moSelected As New List(Of String)

    Public Sub New(oListView As ListView)
        moListView = oListView
        For Each oItem As ListViewItem In oListView.SelectedItems
            moSelected.Add(oItem.Text)
        Next
    End Sub

    Public Sub ReselectOriginal()
        For Each oItem As ListViewItem In moListView.Items
            oItem.Selected = moSelected.Contains(oItem.Text)
        Next
    End Sub
End Class

''' <summary> One row of "query user". </summary>
Public Class QueryUser
    Public LastCheck As Date = Now
    Public UserName As String = ""
    Public SessionName As String = ""
    Public ID As Integer
    Public State As String = ""
    Public IdelTime As String = ""
    Public LogonTime As String = ""
End Class

Module modMy_functions
    Private msModuleName As String = "modMy_functions"

    Private Declare Auto Function GetShortPathNameApi Lib "kernel32" Alias "GetShortPathName" (sLongPath As String, sbShortPath As Text.StringBuilder, iBuffer As Integer) As Integer

    ''' <summary> Starts a program; True when it started (and, if bWait, ended). </summary>
    Public Function RunMyProcess(sProgram As String, sParameters As String, bWait As Boolean, sWorkingDirectory As String, bShowWindow As Boolean) As Boolean
        Try
            Dim oInfo As New ProcessStartInfo(sProgram, sParameters)
            If sWorkingDirectory <> "" Then oInfo.WorkingDirectory = sWorkingDirectory
            If Not bShowWindow Then oInfo.WindowStyle = ProcessWindowStyle.Hidden
            Dim oProcess As Process = Process.Start(oInfo)
            If bWait AndAlso oProcess IsNot Nothing Then oProcess.WaitForExit()
            Return True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunMyProcess", sProgram & " " & sParameters & ": " & ex.Message, Erl())
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Runs a console program with its output captured; True only when it ran and wrote nothing to
    ''' standard error. Both ByRef outputs are cleared first.
    ''' </summary>
    Public Function RunAndReturnResultOrError(ByVal sExecutableFullPath As String, ByVal sArguments As String, ByRef sReturnResult As String, ByRef sReturnErrors As String, Optional ByVal bShowWindow As Boolean = True) As Boolean
        Dim funcProc As Boolean = False
        Try
            sReturnResult = ""
            sReturnErrors = ""
            Dim oProcess As New Process
            oProcess.StartInfo.FileName = sExecutableFullPath
            oProcess.StartInfo.Arguments = sArguments
            oProcess.StartInfo.RedirectStandardOutput = True
            oProcess.StartInfo.RedirectStandardError = True
            oProcess.StartInfo.UseShellExecute = False
            oProcess.StartInfo.CreateNoWindow = True
            oProcess.Start()
            Dim tErrors As Threading.Tasks.Task(Of String) = oProcess.StandardError.ReadToEndAsync()
            sReturnResult = oProcess.StandardOutput.ReadToEnd
            sReturnErrors = tErrors.Result
            funcProc = (sReturnErrors = "")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunAndReturnResultOrError", sExecutableFullPath & ": " & ex.Message, Erl())
        End Try
        Return funcProc
    End Function

    ''' <summary> Starts a System32 program as 64-bit Windows has it, also from a 32-bit process. </summary>
    Public Function Run64BitApp(sExe As String, sArguments As String, ByRef sError As String) As Boolean
        Try
            ' A 32-bit process sees SysWOW64 in place of System32; Sysnative is the way to the real one.
            If Environment.Is64BitOperatingSystem AndAlso Not Environment.Is64BitProcess Then
                sExe = Environment.GetEnvironmentVariable("WINDIR") & "\Sysnative\" & IO.Path.GetFileName(sExe)
            End If
            Process.Start(sExe, sArguments)
            Return True
        Catch ex As Exception
            sError = ex.Message
            WriteToErrorLog(msModuleName, "Run64BitApp", sExe & ": " & ex.Message, Erl())
        End Try
        Return False
    End Function

    ''' <summary> Starts a program in its own folder. </summary>
    Public Sub RunThis(sPath As String)
        Try
            Process.Start(New ProcessStartInfo(sPath) With {.WorkingDirectory = IO.Path.GetDirectoryName(sPath)})
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunThis", sPath & ": " & ex.Message, Erl())
        End Try
    End Sub

    ''' <summary> Starts a program without elevation. </summary>
    Public Sub RunAsUser(sPath As String)
        Try
            UACHelper.UACHelper.StartLimited(New ProcessStartInfo(sPath))
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunAsUser", sPath & ": " & ex.Message, Erl())
        End Try
    End Sub

    ''' <summary> Kills the child processes of a process, and theirs, leaving the process itself. </summary>
    Public Sub killChildrenProcessesOf(iParentId As UInteger)
        Try
            Dim oSearcher As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_Process WHERE ParentProcessId = " & iParentId)
            For Each oChild As System.Management.ManagementObject In oSearcher.Get
                Dim iChild As UInteger = CUInt(oChild("ProcessId"))
                killChildrenProcessesOf(iChild)
                Process.GetProcessById(CInt(iChild)).Kill()
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "killChildrenProcessesOf", ex.Message, Erl())
        End Try
    End Sub

    Public Function ConfirmYesOrNo(sQuestion As String) As Boolean
        Return MsgBox(If(sQuestion = "", "Are you sure?", sQuestion), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes
    End Function

    ''' <summary> Waits the given seconds while the forms stay responsive. </summary>
    Public Sub Wait(iSeconds As Integer)
        Dim dEnd As Date = Now.AddSeconds(iSeconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < dEnd
    End Sub

    ''' <summary> Lets the user pick a file of the given filter ("*.exe"); sPath gets it. </summary>
    Public Function BrowseMeAFile(ByRef sPath As String, sFilter As String, sTitle As String) As Boolean
        Using oDialog As New OpenFileDialog With {.Filter = sFilter & "|" & sFilter, .FileName = sPath, .Title = sTitle}
            If oDialog.ShowDialog = DialogResult.OK Then
                sPath = oDialog.FileName
                Return True
            End If
        End Using
        Return False
    End Function

    Public Function BrowseMyFolder(oDialog As FolderBrowserDialog, ByRef sPath As String) As Boolean
        oDialog.SelectedPath = sPath
        If oDialog.ShowDialog = DialogResult.OK Then
            sPath = oDialog.SelectedPath
            Return True
        End If
        Return False
    End Function

    ''' <summary> A desktop popup with the program's name as its title. </summary>
    Public Sub ToastMessage(sText As String)
        Try
            Dim oPopup As New PopupNotifier
            oPopup.TitleText = My.Application.Info.AssemblyName
            oPopup.ContentText = sText
            oPopup.Popup()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ToastMessage", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary> The object's text; "" for Nothing. </summary>
    Public Function ReturnString(oObject As Object) As String
        If oObject Is Nothing Then Return ""
        Return oObject.ToString
    End Function

    Public Function DoubleQuoteMyPath(sPath As String) As String
        Return Chr(34) & sPath & Chr(34)
    End Function

    ''' <summary> The 8.3 form of a path; the path itself when Windows gives none. </summary>
    Public Function GetShortPathName(sLongPath As String) As String
        Try
            Dim sbShort As New Text.StringBuilder(260)
            If GetShortPathNameApi(sLongPath, sbShort, sbShort.Capacity) > 0 Then Return sbShort.ToString
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetShortPathName", ex.Message, Erl())
        End Try
        Return sLongPath
    End Function

    ''' <summary> How many times sWord occurs in sText. </summary>
    Public Function ReturnWordCount(sText As String, sWord As String) As Integer
        If sWord = "" Then Return 0
        Return (sText.Length - sText.Replace(sWord, "").Length) \ sWord.Length
    End Function

    Public Function ReadTextFile(sPath As String, ByRef sText As String) As Boolean
        Try
            sText = IO.File.ReadAllText(sPath)
            Return True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReadTextFile", sPath & ": " & ex.Message, Erl())
        End Try
        Return False
    End Function

    ''' <summary> Bytes in the folder's files (and its subfolders' if told); 0 for no folder. </summary>
    Public Function DirSize(sPath As String, bIncludeSubFolders As Boolean) As Long
        Dim lSize As Long = 0
        Try
            If IO.Directory.Exists(sPath) Then
                For Each sFile As String In IO.Directory.GetFiles(sPath, "*", If(bIncludeSubFolders, IO.SearchOption.AllDirectories, IO.SearchOption.TopDirectoryOnly))
                    lSize += New IO.FileInfo(sFile).Length
                Next
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DirSize", sPath & ": " & ex.Message, Erl())
        End Try
        Return lSize
    End Function

    ''' <summary> True when sDir names a folder whose files can be deleted. </summary>
    Public Function BuildDeleteString(sDir As String) As Boolean
        Return sDir <> "" AndAlso IO.Directory.Exists(sDir)
    End Function

    ''' <summary> Deletes the files (sPattern, or all) in a folder and its subfolders; files in use stay. </summary>
    Public Function DeleteMyFiles(sDir As String, oCallingForm As Form, sPattern As String) As Boolean
        Try
            oCallingForm.Cursor = Cursors.WaitCursor
            For Each sFile As String In IO.Directory.GetFiles(sDir, If(sPattern = "", "*", sPattern), IO.SearchOption.AllDirectories)
                Try
                    IO.File.Delete(sFile)
                Catch ex As Exception
                End Try
            Next
            Return True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteMyFiles", sDir & ": " & ex.Message, Erl())
        Finally
            oCallingForm.Cursor = Cursors.Default
        End Try
        Return False
    End Function

    ''' <summary>
    ''' The date as Windows' short date of this locale, with two-digit day and month and a
    ''' four-digit year, as schtasks /SD wants it; bWithTime adds " HH:mm".
    ''' </summary>
    Public Function FormatDateToWindowsAsString(dDate As Date, bWithTime As Boolean) As String
        Dim sPattern As String = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        sPattern = Text.RegularExpressions.Regex.Replace(sPattern, "d+", "dd")
        sPattern = Text.RegularExpressions.Regex.Replace(sPattern, "M+", "MM")
        sPattern = Text.RegularExpressions.Regex.Replace(sPattern, "y+", "yyyy")
        Return dDate.ToString(sPattern & If(bWithTime, " HH:mm", ""))
    End Function

    Public Function GetDownloadsPath() As String
        Dim sPath As String = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "{374DE290-123F-4565-9164-39C4925E467B}", ""))
        If sPath = "" Then sPath = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Downloads"
        Return sPath
    End Function

    ''' <summary> A VBScript (for cscript) that searches, downloads and installs the pending Windows updates. </summary>
    Public Function UpdateScript() As String
        Return "Set oSession = CreateObject(""Microsoft.Update.Session"")" & vbCrLf &
            "WScript.Echo ""Searching for updates...""" & vbCrLf &
            "Set oResult = oSession.CreateUpdateSearcher().Search(""IsInstalled=0 and Type='Software' and IsHidden=0"")" & vbCrLf &
            "If oResult.Updates.Count = 0 Then" & vbCrLf &
            "    WScript.Echo ""No updates to install.""" & vbCrLf &
            "    WScript.Quit" & vbCrLf &
            "End If" & vbCrLf &
            "Set oUpdates = CreateObject(""Microsoft.Update.UpdateColl"")" & vbCrLf &
            "For Each oUpdate In oResult.Updates" & vbCrLf &
            "    WScript.Echo oUpdate.Title" & vbCrLf &
            "    If Not oUpdate.EulaAccepted Then oUpdate.AcceptEula" & vbCrLf &
            "    oUpdates.Add oUpdate" & vbCrLf &
            "Next" & vbCrLf &
            "WScript.Echo ""Downloading...""" & vbCrLf &
            "Set oDownloader = oSession.CreateUpdateDownloader()" & vbCrLf &
            "oDownloader.Updates = oUpdates" & vbCrLf &
            "oDownloader.Download" & vbCrLf &
            "WScript.Echo ""Installing...""" & vbCrLf &
            "Set oInstaller = oSession.CreateUpdateInstaller()" & vbCrLf &
            "oInstaller.Updates = oUpdates" & vbCrLf &
            "Set oInstall = oInstaller.Install()" & vbCrLf &
            "WScript.Echo ""Result code: "" & oInstall.ResultCode & "", reboot required: "" & oInstall.RebootRequired" & vbCrLf
    End Function

    ''' <summary> Registers a task that starts the program at every logon, at the highest level. </summary>
    Public Function ScheduleMyTaskToStartAtLogon(sExePath As String, sTaskName As String) As Boolean
        Try
            Using oService As New TaskService()
                Dim oTask As TaskDefinition = oService.NewTask()
                oTask.Principal.RunLevel = TaskRunLevel.Highest
                oTask.RegistrationInfo.Description = "Start " & sTaskName & " on Logon"
                oTask.Actions.Add(New ExecAction(sExePath))
                oTask.Triggers.Add(New LogonTrigger)
                oService.RootFolder.RegisterTaskDefinition(sTaskName, oTask)
            End Using
            Return True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ScheduleMyTaskToStartAtLogon", ex.Message, Erl())
        End Try
        Return False
    End Function
End Module
