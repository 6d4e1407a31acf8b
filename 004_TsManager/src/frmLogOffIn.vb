''' <summary>
''' Shows a modal delay picker and returns the chosen delay in seconds and whether the user
''' confirmed it. LoadTheForm preselects entry 3, blocks on ShowDialog, then converts the final
''' selection through ReturnSeconds.
''' </summary>
Public Class frmLogOffIn
    Dim msModuleName As String = "frmLogOffIn"
    ''' <summary>
    ''' Reset before each showing; only OK and Remove set it True, so Cancel or the window's close
    ''' box returns False.
    ''' </summary>
    Dim mbOK As Boolean = False
    Private Sub frmLogOffIn_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Function LoadTheForm(ByRef iSeconds As Integer, ByRef CallingForm As Form) As Boolean
        LoadTheForm = False
        Try

            mbOK = False
            cboDelay.SelectedIndex = 3
            Me.ShowDialog(CallingForm)
            ' Read after the dialog closes, so even a cancelled dialog still reports the seconds
            ' for the selection left in place.
            iSeconds = ReturnSeconds()
            LoadTheForm = mbOK

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function
    Private Function ReturnSeconds() As Integer
        Dim dSeconds As Double = 0
        Try

            ' Any index not listed, including -1, leaves 0; index 3, the default, gives 3600.
            Select Case cboDelay.SelectedIndex
                Case -1
                    dSeconds = 0
                Case 0
                    dSeconds = 60
                Case 1
                    dSeconds = 900
                Case 2
                    dSeconds = 1800
                Case 3
                    dSeconds = 3600
                Case 4
                    dSeconds = 5400
                Case 5
                    dSeconds = 7200
                Case 6
                    dSeconds = 14400
                Case 7
                    dSeconds = 21600
                Case 8
                    dSeconds = 28800
            End Select

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnSeconds", ex.Message, Erl())
        End Try

        ReturnSeconds = CInt(dSeconds)
    End Function
    Private Sub cmdRemove_Click(sender As Object, e As EventArgs) Handles cmdRemove.Click
        ' Clearing the selection makes ReturnSeconds give 0 while the result is still True.
        cboDelay.SelectedIndex = -1
        mbOK = True
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        mbOK = True
        Me.Close()
    End Sub
End Class
