''' <summary>
''' Shows whether this process runs as 64-bit, and launches an external program with optional
''' arguments, capturing what it writes. On load, a first command-line argument names the program
''' and a second supplies its arguments. The form then runs it through the button handler and closes
''' itself. The run path redirects the child's output and error streams, and prints the captured
''' output to the console only when nothing reached standard error.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = My.Application.Info.AssemblyName & ", v." & My.Application.Info.Version.ToString
            ' IntPtr.Size reflects the running process, so a 32-bit process on 64-bit Windows
            ' still shows "32 bit".
            If IsMySystem64Bit() = True Then
                lblArchitecture.Text = "64 bit"
            Else
                lblArchitecture.Text = "32 bit"
            End If
            If My.Application.CommandLineArgs.Count > 0 Then
                txtRun.Text = My.Application.CommandLineArgs.Item(0).ToString
                If My.Application.CommandLineArgs.Count > 1 Then
                    txtArguments.Text = My.Application.CommandLineArgs.Item(1).ToString
                End If
                ' The handler reads neither sender nor e, so Nothing is passed for both.
                btnRun_Click(Nothing, Nothing)
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Function IsMySystem64Bit() As Boolean
        Dim bResults As Boolean = False
        Try
            If IntPtr.Size = 8 Then bResults = True
        Catch ex As Exception

        End Try
        Return bResults
    End Function

    Private Sub btnRun_Click(sender As Object, e As EventArgs) Handles btnRun.Click
        Try
            Dim sResult As String
            Dim sErrors As String

            If RunProcessWithArgumentsAndReturnResults(txtRun.Text, txtArguments.Text, sResult, sErrors) Then
                Console.WriteLine(sResult)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function RunProcessWithArgumentsAndReturnResults(FilePathToRun As String, sArguments As String, ByRef sReturnResult As String, ByRef sReturnErrors As String, Optional bShowWindow As Boolean = False) As Boolean
        Dim bResults As Boolean = False
        Try
            sReturnResult = ""
            Using objProcess As New Process()
                objProcess.StartInfo.FileName = FilePathToRun
                objProcess.StartInfo.Arguments = sArguments
                objProcess.StartInfo.RedirectStandardOutput = True
                objProcess.StartInfo.RedirectStandardError = True
                objProcess.StartInfo.UseShellExecute = False
                objProcess.StartInfo.CreateNoWindow = Not bShowWindow
                objProcess.Start()
                ' Reading stderr asynchronously while stdout is read to the end stops the child
                ' from blocking on a full error pipe.
                Dim tErrors As System.Threading.Tasks.Task(Of String) = objProcess.StandardError.ReadToEndAsync()
                sReturnResult = objProcess.StandardOutput.ReadToEnd
                sReturnErrors = tErrors.Result
                ' Success means only that stderr stayed empty; the exit code is not checked.
                If sReturnErrors = "" Then
                    bResults = True
                Else
                    bResults = False
                End If
                If sReturnResult = "" Then sReturnResult = "None"
                If sReturnErrors = "" Then sReturnErrors = "None"
            End Using
        Catch ex As Exception

        End Try
        ' Any exception, such as Start failing on a missing file, leaves the result False.
        Return bResults
    End Function
End Class
