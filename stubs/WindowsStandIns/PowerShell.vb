' Stands in for System.Management.Automation (Windows PowerShell), which is not here.
' Invoke appends "powershell <script>" as one line to the file named by WINDOWS_COMMANDS_LOG
' and returns no output; no variable is ever set.
Imports System.Collections.ObjectModel
Imports System.Management.Automation.Runspaces

Namespace System.Management.Automation

    Public Class PSObject
    End Class

    Public Class PowerShell
        Implements IDisposable

        Private ReadOnly moCommands As New List(Of String)

        Public ReadOnly Property Runspace As New Runspace

        Public Shared Function Create() As PowerShell
            Return New PowerShell
        End Function

        Public Function AddScript(script As String) As PowerShell
            moCommands.Add(script)
            Return Me
        End Function

        Public Function AddCommand(cmdlet As String) As PowerShell
            moCommands.Add(cmdlet)
            Return Me
        End Function

        Public Function Invoke() As Collection(Of PSObject)
            Return Invoke(Of PSObject)()
        End Function

        Public Function Invoke(Of T)() As Collection(Of T)
            Dim sLog As String = Environment.GetEnvironmentVariable("WINDOWS_COMMANDS_LOG")
            Dim sScript As String = String.Join(" | ", moCommands).Replace(vbCr, " ").Replace(vbLf, " ").Trim
            If Not String.IsNullOrEmpty(sLog) Then IO.File.AppendAllText(sLog, "powershell " & sScript & vbLf)
            Return New Collection(Of T)
        End Function

        ' No runspace of its own is kept open, so there is nothing to release.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace

Namespace System.Management.Automation.Runspaces

    Public Class Runspace
        Public ReadOnly Property SessionStateProxy As New SessionStateProxy
    End Class

    Public Class SessionStateProxy
        Public Function GetVariable(name As String) As Object
            Return Nothing
        End Function
    End Class

End Namespace
