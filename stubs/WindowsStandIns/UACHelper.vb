' Stands in for the UACHelper library (starting a process without elevation).
' There are no elevation levels here, so the process is started as it is.
Namespace UACHelper
    Public Class UACHelper
        Public Shared Function StartLimited(startInfo As ProcessStartInfo) As Process
            Return Process.Start(startInfo)
        End Function
    End Class
End Namespace
