' Stands in for Tulpep.NotificationWindow (PopupNotifier): a small topmost window at the
' bottom right of the screen with a title and a text, which closes itself after 5 seconds.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Tulpep.NotificationWindow
    Public Class PopupNotifier
        Public Property TitleText As String
        Public Property ContentText As String

        Public Sub Popup()
            Dim oForm As New Form With {.FormBorderStyle = FormBorderStyle.None, .TopMost = True,
                .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual, .Size = New Size(320, 100)}
            Dim oTitle As New Label With {.Text = TitleText, .Dock = DockStyle.Top, .Height = 24,
                .Font = New Font(oForm.Font, FontStyle.Bold)}
            Dim oText As New Label With {.Text = ContentText, .Dock = DockStyle.Fill}
            oForm.Controls.Add(oText)
            oForm.Controls.Add(oTitle)
            Dim oArea As Rectangle = Screen.PrimaryScreen.WorkingArea
            oForm.Location = New Point(oArea.Right - oForm.Width, oArea.Bottom - oForm.Height)
            Dim oTimer As New Timer With {.Interval = 5000}
            AddHandler oTimer.Tick, Sub()
                                        oTimer.Dispose()
                                        oForm.Close()
                                    End Sub
            oForm.Show()
            oTimer.Start()
        End Sub
    End Class
End Namespace
