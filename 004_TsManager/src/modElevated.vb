Imports System.Security.Principal

Module modElevated
    Private Declare Auto Function LogonUser Lib "advapi32.dll" (ByVal un As String, _
                ByVal domain As String, _
                ByVal pw As String, _
                ByVal LogonType As Integer, _
                ByVal LogonProvider As Integer, _
                ByRef Token As IntPtr) As Boolean

    Public Declare Auto Function CloseHandle Lib "kernel32.dll" (ByVal handle As System.IntPtr) As Boolean


    Private msModuleName As String = "modElevated"

    Public gbRunningElevated As Boolean = False

    Public Function RunAsOtherUser(sUserName As String, sPassword As String, sDomainOrPcName As String, sCommandToRun As String) As Boolean

        Dim bRetVal As Boolean = False

        Try
            Dim TokenHandle As New IntPtr(0)
            Const LOGON32_PROVIDER_DEFAULT As Integer = 0
            Const LOGON32_LOGON_INTERACTIVE As Integer = 2

            If LogonUser(sUserName, sDomainOrPcName, sPassword, LOGON32_LOGON_INTERACTIVE, LOGON32_PROVIDER_DEFAULT, TokenHandle) Then
                Dim newId As New WindowsIdentity(TokenHandle)
                Dim impersonatedUser As WindowsImpersonationContext = newId.Impersonate()
                Using impersonatedUser
                    ' The impersonation covers this thread only: a new process would take this
                    ' process's own token, so it is started with the other user's credentials.
                    Process.Start(sCommandToRun, sUserName, New Net.NetworkCredential("", sPassword).SecurePassword, sDomainOrPcName)
                    bRetVal = True

                End Using
                CloseHandle(TokenHandle)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunAsOtherUser", ex.Message, Erl())

        End Try

        Return bRetVal
    End Function


    Public Function IAmElevated() As Boolean
        Dim bRetVal As Boolean = False

        Try
            Dim identity = WindowsIdentity.GetCurrent()
            Dim principal = New WindowsPrincipal(identity)

            bRetVal = principal.IsInRole(WindowsBuiltInRole.Administrator)

            gbRunningElevated = bRetVal
        Catch ex As Exception

        End Try

        Return bRetVal
    End Function

    Public Sub RunThisElevated(sPath As String, sArguments As String, Optional bCloseMainForm As Boolean = False, Optional bHide As Boolean = False)

        Try
            Dim psi As New ProcessStartInfo
            psi.FileName = sPath
            psi.Arguments = sArguments
            psi.UseShellExecute = True
            psi.WorkingDirectory = Environment.CurrentDirectory

            If bHide Then
                psi.WindowStyle = ProcessWindowStyle.Hidden
            End If
            psi.Verb = "runas"


            Dim p As Process
            p = Process.Start(psi)

            If bCloseMainForm Then
                ''close myself...we are not needed anymore

                End
            Else
                p.WaitForExit()

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunThisElevated", ex.Message, Erl())

        End Try

    End Sub


End Module
