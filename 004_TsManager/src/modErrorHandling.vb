Module modErrorHandling

    ' probably want to either have one per month or compact/clear it on launch
    ' it gets huge really quick
    Public sErrorLogFile As String = BackSlashMyPath(My.Application.Info.DirectoryPath) & "ErrorLog.txt"
    Public Function WriteToErrorLog(sModulemName As String, sRoutine As String, sText As String, Optional ERL As Long = 0) As Boolean
        Dim bRetval As Boolean = False

        Try
            Dim sIn As String = ""

            sIn += "Date/Time: " & Format(Now, "yyyy-MM-dd HH:mm:ss") & vbNewLine
            sIn += "Module Name: " & sModulemName & vbNewLine
            sIn += "Routine: " & sRoutine & vbNewLine
            sIn += "Line Number: " & ERL & vbNewLine
            sIn += "Message: " & sText & vbNewLine
            sIn += "----------------------------------------------" & vbNewLine & vbNewLine
            Debug.Print(sIn)

            ' Append the text file and feed it with text :) 
            Dim fWriteFile As IO.StreamWriter

            Dim objFile As New IO.FileInfo(sErrorLogFile)

            If objFile.Exists Then
                fWriteFile = IO.File.AppendText(sErrorLogFile)
            Else
                fWriteFile = IO.File.CreateText(sErrorLogFile)
            End If
            fWriteFile.Write(sIn & vbNewLine)
            fWriteFile.Flush()
            fWriteFile.Close()
            fWriteFile = Nothing
            bRetval = True

        Catch ex As Exception
            bRetval = False
            'we failed because we just couldn't write to the log file, so don't bother trying again.
            'just ignore it.
        End Try

        Return bRetval
    End Function
    Private Function BackSlashMyPath(sPath As String) As String
        Dim sRetval As String

        Try
            Dim sTemp As String = ""
            If sPath.Substring(sPath.Length - 1, 1) = "\" Then
                sTemp = sPath
            Else
                sTemp = sPath & "\"
            End If

            sRetval = sTemp

        Catch ex As Exception
            Debug.Print(ex.Message)

            sRetval = ""
        End Try

        Return sRetval
    End Function

End Module
