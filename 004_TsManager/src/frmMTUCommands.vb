''' <summary>
''' Form whose load handler moves TextBox1's caret to the text's start.
''' </summary>
Public Class frmMTUCommands
    Private Sub frmMTUCommands_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 is the position before the first character.
        TextBox1.SelectionStart = 0
    End Sub

End Class
