''' <summary>
''' The form offers desktop shortcuts for four Office programs and shows which ones are installed.
''' On load, each program's path is looked up and the result sets its checkbox: a box is enabled and
''' ticked only when the file exists, and the path is stored in that box's Tag. The create button
''' turns each ticked box into a shortcut by writing a VBScript to the temp folder and running it
''' hidden through cscript, waiting for it to finish. Every method catches its own exceptions and
''' logs them under msModuleName, so one failure does not stop the form.
''' </summary>
Public Class frmOfficeIcons
    ''' <summary>
    ''' Module name passed to every WriteToErrorLog call in this form, so log entries can be traced
    ''' back here.
    ''' </summary>
    Dim msModuleName As String = "frmOfficeIcons"


    Private Sub frmOfficeIcons_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try
            ' Each call is independent, so a missing program only disables its own box and the
            ' user cannot ask for a shortcut to it.
            EnableIfExists("excel.exe", chkExcel)
            EnableIfExists("outlook.exe", chkOutlook)
            EnableIfExists("powerpnt.exe", chkPowerPoint)
            EnableIfExists("winword.exe", chkWord)


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmOfficeIcons_Load", ex.Message, Erl())
        End Try

    End Sub

    ''' <summary>
    ''' The Tag holds the resolved path that cmdCreateIcons_Click later uses as the shortcut target.
    ''' Setting it to empty when the file is missing keeps an old path from staying on a disabled
    ''' box.
    ''' </summary>
    Private Sub EnableIfExists(sEXE As String, ByRef MyCheck As CheckBox)
        Try
            Dim sPath As String = AppPathFromRegistry(sEXE, "")
            If System.IO.File.Exists(sPath) Then
                MyCheck.Enabled = True
                MyCheck.Checked = True
                MyCheck.Tag = sPath
            Else
                MyCheck.Enabled = False
                MyCheck.Checked = False
                MyCheck.Tag = ""
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "EnableIfExists", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdCreateIcons_Click(sender As System.Object, e As System.EventArgs) Handles cmdCreateIcons.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Boxes are handled one after another, and each call waits for its script to finish.
            ' Every shortcut goes to the desktop, is named after the program, and has no arguments
            ' or hotkey.
            If chkExcel.Checked Then CreateDesktopShortcut(chkExcel.Tag, "Desktop", "Excel", "Microsoft Excel", "", "")
            If chkOutlook.Checked Then CreateDesktopShortcut(chkOutlook.Tag, "Desktop", "Outlook", "Microsoft Outlook", "", "")
            If chkPowerPoint.Checked Then CreateDesktopShortcut(chkPowerPoint.Tag, "Desktop", "Power Point", "Microsoft Power Point", "", "")
            If chkWord.Checked Then CreateDesktopShortcut(chkWord.Tag, "Desktop", "Word", "Microsoft Word", "", "")

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdCreateIcons_Click", ex.Message, Erl())
        End Try
    End Sub
    ''' <summary>
    ''' The defaults are marker strings rather than real values. Each marker is replaced with a
    ''' computed value below, so passing the marker text has the same effect as leaving the argument
    ''' out.
    ''' </summary>
    Private Function CreateDesktopShortcut(Optional sPathOdEXE As String = "ExtractFromRunningEXE", Optional sFolderToSaveShortCutIn As String = "Desktop", Optional sNameOfShortCut As String = "ExtractFromAssemblyName", Optional sDescription As String = "ExtractFromAssemblyName",
                                           Optional sArguments As String = "", Optional sHotKey As String = "") As Boolean
        '-------------------------------------------------------------------
        'PURPOSE: Creates a desktop shortcut for an EXE (by default the currently running program)
        'ACCEPTS:   sPathOdEXE - the path of the EXE wanting a shortcut of
        '           sFolderToSaveShortCutIn - where you want to save shortcut
        '           sNameOfShortCut - the name of the shortcut itself
        '           sDescription - the description of the shortcut
        '           sArguments - any commandline arguments (case-sensitive) don't forget the leading/trailing quotes
        '           sHotKey - a string (if any) of the shortcut key - for example: "CTRL+ALT+F"
        'RETURNS:   TRUE is successful, FALSE if not
        '-------------------------------------------------------------------
        Dim bSuccess As Boolean = False

        Try
            If sPathOdEXE = "ExtractFromRunningEXE" Then sPathOdEXE = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe"
            If sFolderToSaveShortCutIn = "Desktop" Then sFolderToSaveShortCutIn = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            If sNameOfShortCut = "ExtractFromAssemblyName" Then sNameOfShortCut = My.Application.Info.AssemblyName.ToString
            ' The description falls back to the final shortcut name. For example, a call that
            ' leaves out both the name and the description gets the assembly name for both.
            If sDescription = "ExtractFromAssemblyName" Then sDescription = sNameOfShortCut

            Dim MyString As String = ""
            ' Each value is wrapped in Chr(34) quotes inside the script. For Word, the link file
            ' becomes the desktop path followed by "\Word.lnk".
            MyString = MyString & "Set oWS = WScript.CreateObject(""WScript.Shell"")" & vbCrLf
            MyString = MyString & "sLinkFile = " & Chr(34) & sFolderToSaveShortCutIn & "\" & sNameOfShortCut & ".lnk" & Chr(34) & vbCrLf
            MyString = MyString & "Set oLink = oWS.CreateShortcut(sLinkFile)" & vbCrLf
            MyString = MyString & "oLink.TargetPath = " & Chr(34) & sPathOdEXE & Chr(34) & vbCrLf
            MyString = MyString & "oLink.Arguments = " & Chr(34) & sArguments & Chr(34) & vbCrLf
            MyString = MyString & "oLink.Description = " & Chr(34) & sDescription & Chr(34) & vbCrLf
            ' A HotKey line is written only when a hotkey is given.
            If sHotKey <> "" Then MyString = MyString & "oLink.HotKey = " & Chr(34) & sHotKey & Chr(34) & vbCrLf
            MyString = MyString & "oLink.Save()" & vbCrLf

            ' The same temp file name is reused on every call. The result of DeleteMyFile is not
            ' checked, and WriteAllText then replaces any file that is still there.
            Dim sFileVBS As String = BackSlashMyPath(System.IO.Path.GetTempPath) & "CreateMyIcon.vbs"
            DeleteMyFile(sFileVBS)

            System.IO.File.WriteAllText(sFileVBS, MyString)
            Wait(0)
            ' With Wait set to True, Shell blocks until cscript exits, so the next call cannot
            ' overwrite the script while it is running. bSuccess only means that writing and
            ' launching the script raised no exception; the script's own exit code is never read.
            Shell(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\cscript.exe " & Chr(34) & sFileVBS & Chr(34), AppWinStyle.Hide, True)
            bSuccess = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CreateDesktopShortcut", ex.Message, Erl())
            bSuccess = False
        End Try
        Return bSuccess
    End Function
    Private Function BackSlashMyPath(sPath As String) As String
        '--------------------------------------------------------------------------------
        'PURPOSE: Puts a backslash on a path string if it doesn't already have one
        'EXAMPLE: BackSlashMyPath("C:\Temp") would return "C:\Temp\"
        '--------------------------------------------------------------------------------
        Dim sReturn As String = ""
        Try
            Dim sTemp As String

            ' Mid is 1-based, so starting at Length returns the last character. For "C:\Temp"
            ' (length 7) it returns "p", so a backslash is added. An empty path makes Mid throw,
            ' which is caught here, and the function then returns "".
            sTemp = Mid(sPath, sPath.Length)
            If sTemp = "\" Then sReturn = sPath Else sReturn = sPath & "\"

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "BackSlashMyPath", ex.Message, Erl())
        End Try

        Return sReturn
    End Function
    Private Function DeleteMyFile(sFile As String) As Boolean
        Dim bSuccess As Boolean = False
        Try
            ' File.Delete does not throw when the file is absent, so a missing file still returns
            ' True. Only failures such as a locked file are logged and return False.
            System.IO.File.Delete(sFile)
            bSuccess = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteMyFile", ex.Message, Erl())
        End Try
        Return bSuccess
    End Function
End Class
