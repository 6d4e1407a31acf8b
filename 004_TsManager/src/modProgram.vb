''' <summary>
''' The program's globals. Each is set where it is declared, because field initialisers of
''' forms (frmEncryptedDriveManager, frmMain) read them before any Load runs.
''' </summary>
Module modProgram
    ''' <summary> Windows' System32 folder, without a trailing backslash. </summary>
    Public gsSystemFolder As String = Environment.GetEnvironmentVariable("WINDIR") & "\System32"
    ''' <summary> The temp folder, without a trailing separator. </summary>
    Public gsTempFolder As String = IO.Path.GetTempPath.TrimEnd(IO.Path.DirectorySeparatorChar)
    ''' <summary> The program's folder, where its result files are written. </summary>
    Public gsAppPath As String = My.Application.Info.DirectoryPath
    ''' <summary> Host prefix of the download server; Help > Go to SugarCRM2 switches it. </summary>
    Public gsSugarCrmUrl As String = "sugarcrm"
    ''' <summary> Default task (under Zaldatia\) that the schedule-shutdown form creates and deletes. </summary>
    Public gsTaskName As String = "Scheduled_Restart_Or_ShutDown"
    Public gbMainFormActive As Boolean = False
End Module
