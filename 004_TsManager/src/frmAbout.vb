Public Class frmAbout

    Private msModuleName As String = "frmAbout"

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            lblName.Text = My.Application.Info.ProductName
            lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmAbout_Load", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Shows the form modally over CallingForm. With iSeconds above 0, Timer1 closes it after that
    ''' many seconds; 0 leaves it open until OK.
    ''' </summary>
    Public Sub LoadTheForm(ByVal iSeconds As Integer, ByVal CallingForm As Form)
        Try
            If iSeconds > 0 Then
                Timer1.Interval = iSeconds * 1000
                Timer1.Enabled = True
            End If
            Me.ShowDialog(CallingForm)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary> Ticks once: the timer stops and the form closes if it is being shown. </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        If Me.Visible Then Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
