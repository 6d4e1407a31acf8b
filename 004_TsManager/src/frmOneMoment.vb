Public Class frmOneMoment

    ''' <summary>
    ''' Callers show this notice and then load a slow form on the same thread, so it paints itself
    ''' as soon as it is visible.
    ''' </summary>
    Private Sub frmOneMoment_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then Me.Refresh()
    End Sub
End Class
