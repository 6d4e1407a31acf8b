' Shared helpers of the TsManager tests: the stand-in sessions file, the program's own main form,
' and answers to the message boxes and dialogs a job opens.
Public Module TsManagerEnv
    Public ReadOnly Property SessionsFile As String
        Get
            Return If(CommandsLog Is Nothing, Nothing, Environment.GetEnvironmentVariable("TSMANAGER_SESSIONS"))
        End Get
    End Property
    Public ReadOnly Property TasksFolder As String
        Get
            Return If(CommandsLog Is Nothing, Nothing, Environment.GetEnvironmentVariable("TSMANAGER_TASKS"))
        End Get
    End Property
    Private moMain As TsManager.frmMain

    ''' <summary>TsManager's own main form (its default instance, as the modules reach it), shown once
    ''' with two sessions on the stand-in server.</summary>
    Public Function MainForm() As TsManager.frmMain
        If moMain Is Nothing Then
            WriteSessions(Session(2, "alice", "Active"), Session(3, "bob", "Disconnected"))
            moMain = TsManager.My.MyProject.Forms.frmMain
            moMain.Show()
            PumpUntil(Function() False, 1)
        End If
        Return moMain
    End Function

    ''' <summary>A line of the sessions file (see stubs/WindowsStandIns/Cassia.vb).</summary>
    Public Function Session(iId As Integer, sUser As String, sState As String, Optional sPids As String = "") As String
        Dim sTime As String = Format(Now.AddMinutes(-5), "yyyy-MM-dd HH:mm:ss")
        Return String.Join(vbTab, iId, sUser, "DOMAIN", sState, "PC" & iId, "10.0.0." & iId, sTime, sTime, sTime, sPids)
    End Function

    Public Sub WriteSessions(ParamArray asLines() As String)
        File.WriteAllLines(SessionsFile, asLines)
    End Sub

    ''' <summary>Runs the action; each modal form that it opens (a message box, an input box or one of
    ''' the program's dialogs) is handed to the handler, which must close it. The handler runs only
    ''' from the dialog's own modal loop (see InsideDoEvents).</summary>
    Public Sub OnModal(action As Action, handler As Action(Of Form))
        Dim tmr As New Timer With {.Interval = 150}
        Dim bBusy As Boolean = False
        AddHandler tmr.Tick, Sub()
                                 If bBusy OrElse InsideDoEvents() Then Return
                                 bBusy = True
                                 Try
                                     For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
                                         If frm.Modal AndAlso frm.Visible Then handler(frm)
                                     Next
                                 Finally
                                     bBusy = False
                                 End Try
                             End Sub
        tmr.Start()
        Try
            action()
        Finally
            tmr.Stop()
            tmr.Dispose()
        End Try
    End Sub

    ''' <summary>True when this runs inside a DoEvents called below the innermost modal loop, as in
    ''' frmMain's clock tick each second. Under Mono a modal form that disposes itself as it closes
    ''' (frmHideADrive) ends its loop only on the quit message that its disposal posts, and a DoEvents
    ''' takes that message off the queue: closed there, the dialog's loop would never end.</summary>
    Public Function InsideDoEvents() As Boolean
        For Each oFrame As StackFrame In New StackTrace().GetFrames()
            Select Case oFrame.GetMethod()?.Name
                Case "DoEvents" : Return True
                Case "RunLoop" : Return False
            End Select
        Next
        Return False
    End Function

    ''' <summary>Runs the action and answers each message box or input box that it opens by clicking the
    ''' button with the given text, after typing sInput into its text box if given. Returns the title
    ''' and control texts of each box answered (Mono draws a message box's text itself).</summary>
    Public Function Answering(sButton As String, action As Action, Optional sInput As String = Nothing) As List(Of String)
        Dim lsSeen As New List(Of String)
        OnModal(action, Sub(frm)
                            Dim controls As List(Of Control) = AllControls(frm)
                            Dim btn As Button = controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = sButton)
                            If btn Is Nothing Then Return
                            lsSeen.Add(frm.Text & ": " & String.Join(" ", controls.Select(Function(c) c.Text)))
                            If sInput IsNot Nothing Then controls.OfType(Of TextBox).First.Text = sInput
                            btn.PerformClick()
                        End Sub)
        Return lsSeen
    End Function

    ''' <summary>What TsManager's WriteToErrorLog has written so far, from character iFrom on.</summary>
    Public Function ErrorLogText(Optional iFrom As Integer = 0) As String
        Return If(File.Exists(TsManager.sErrorLogFile), File.ReadAllText(TsManager.sErrorLogFile), "").Substring(iFrom)
    End Function

    ''' <summary>Writes an executable shell script (a scratch stand-in for one test).</summary>
    Public Sub WriteScript(sFile As String, sBody As String)
        Directory.CreateDirectory(Path.GetDirectoryName(sFile))
        File.WriteAllText(sFile, "#!/bin/sh" & vbLf & sBody & vbLf)
        Process.Start("chmod", "+x """ & sFile & """").WaitForExit()
    End Sub

    Public Function AllControls(c As Control) As List(Of Control)
        Dim l As New List(Of Control)
        For Each child As Control In c.Controls
            l.Add(child)
            l.AddRange(AllControls(child))
        Next
        Return l
    End Function
End Module

''' <summary>The TsManager tests share one main form; after the last of them every form is disposed
''' here, on the tests' thread, so that Mono does not finalize live controls when the run ends.</summary>
<CollectionDefinition("TsManager")>
Public Class TsManagerCollection
    Implements ICollectionFixture(Of FormsDisposer)
End Class

Public Class FormsDisposer
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
            frm.Dispose()
        Next
        TsManager.My.MyProject.Forms.frmMain.Dispose()
    End Sub
End Class
