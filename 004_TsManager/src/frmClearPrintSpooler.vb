Public Class frmClearPrintSpooler

    Private msModuleName As String = "frmClearPrintSpooler"

    Private Sub cmdClear_Click(sender As Object, e As EventArgs) Handles cmdClear.Click
        Try
            Cursor = Cursors.WaitCursor
            lstSteps.Items.Clear()
            AddStep("Stopping the Spooler service...")
            If ServiceControl("Spooler", ServiceFunction_enum.Stop_e, Me) Then
                AddStep("Spooler service stopped.")
                DeleteSpoolFiles(gsSystemFolder & "\spool\PRINTERS")
                ' The service is started again whether or not every file could be deleted.
                AddStep("Starting the Spooler service...")
                If ServiceControl("Spooler", ServiceFunction_enum.Start_e, Me) Then
                    AddStep("Spooler service started.")
                Else
                    AddStep("Could not start the Spooler service.")
                End If
            Else
                AddStep("Could not stop the Spooler service.")
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdClear_Click", ex.Message, Erl())
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub DeleteSpoolFiles(ByVal sFolder As String)
        Try
            Dim iCount As Integer = 0
            For Each sFile As String In IO.Directory.GetFiles(sFolder)
                IO.File.Delete(sFile)
                iCount += 1
            Next
            AddStep("Deleted " & iCount & " file(s) from " & sFolder)
        Catch ex As Exception
            AddStep("Could not delete the files in " & sFolder & ": " & ex.Message)
            WriteToErrorLog(msModuleName, "DeleteSpoolFiles", ex.Message, Erl())
        End Try
    End Sub

    Private Sub AddStep(ByVal sText As String)
        lstSteps.Items.Add(sText)
        lstSteps.Refresh()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
