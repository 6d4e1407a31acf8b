Imports System.Net
Imports System.Threading

Module modDownload
    Private msModuleName As String = "modDownload"

    Private msSourceURL As String
    Private msTargetFile As String
    Private wc As WebClient
    Private moDownloadThread As Thread = Nothing
    Public Function DownloadMyFile(sSourceURL As String, sTargetFile As String, Optional ExecuteAfter As Boolean = False, Optional WaitToExit As Boolean = False, Optional RunAsUserLevel As Boolean = False) As Boolean
        Dim bRetVal As Boolean = False

        Try
            msSourceURL = sSourceURL
            msTargetFile = sTargetFile
            wc = New WebClient

            frmMain.Cursor = Cursors.WaitCursor
            frmMain.lblStatus.Text = "Downloading Program..."
            frmMain.lblStatus.Invalidate()
            frmMain.Refresh()

            DeleteMyFile(sTargetFile)
            moDownloadThread = New Thread(AddressOf DownloadNow)
            moDownloadThread.Start()

            While moDownloadThread.IsAlive
                My.Application.DoEvents()
            End While

            wc.Dispose()
            wc = Nothing

            Wait(1) 'give it a little time

            Dim fileWorking As New IO.FileInfo(sTargetFile)
            If fileWorking.Exists Then

                frmMain.lblStatus.Text = "Download complete, executing ..."
                frmMain.lblStatus.Invalidate()

                If ExecuteAfter Then
                    If RunAsUserLevel Then
                        RunAsUser(fileWorking.FullName)
                    Else
                        RunMyProcess(fileWorking.FullName, "", WaitToExit, "", True)
                    End If
                End If
            End If
            bRetVal = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DownloadMyFile", ex.Message, Erl())

        Finally
            frmMain.Cursor = Cursors.Default
        End Try

        Return bRetVal
    End Function
    Private Sub DownloadNow()

        Try
            wc.DownloadFile(msSourceURL, msTargetFile)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DownloadNow", ex.Message, Erl())
        End Try

    End Sub
    Private Sub DeleteMyFile(sFile As String)
        Try
            IO.File.Delete(sFile)
        Catch ex As Exception

        End Try
    End Sub

End Module
