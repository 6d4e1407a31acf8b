<Collection("TsManager")>
Public Class TsManagerSmokeTests
    <Fact>
    Public Sub Smoke()
        Dim frm As TsManager.frmMain = MainForm()
        Assert.Equal(2, frm.ListView1.Items.Count)
        Assert.Single(Answering("Yes", Sub() MsgBox("Really?", MsgBoxStyle.YesNo)))
        ClearLog()
        frm.LockSessionToolStripMenuItem.PerformClick()
        Assert.True(WaitForLog("rundll32.exe user32.dll,LockWorkStation", 5))
    End Sub
End Class
