Imports System.Text
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Management
Imports System.Management.Automation
Imports System.Threading

Public Class frmActivation
    ''' <summary>
    ''' Passed as the module name to every WriteToErrorLog call in this form.
    ''' </summary>
    Dim msModuleName As String = "frmActivation"
    ''' <summary>
    ''' Set on the first focus of txtKey so the initial text is cleared only once; reset in the Load
    ''' handler.
    ''' </summary>
    Dim mbEnteredTheBoxOnce As Boolean = False
    ''' <summary>
    ''' Written by GetWindowsKey on its worker thread and read by the Load handler only after that
    ''' thread has ended.
    ''' </summary>
    Dim gsWindowsKey As String = ""
    ''' <summary>
    ''' Written by GetKeyFromBios on its worker thread and read by the Load handler after that
    ''' thread ends.
    ''' </summary>
    Dim gsBiosKey As String = ""

    ''' <summary>
    ''' Shows the result of slmgr /xpr; an empty result shows no message box.
    ''' </summary>
    Private Sub cmdCheck_Click(sender As Object, e As EventArgs) Handles cmdCheck.Click
        Try
            Dim sResults As String = ""
            ' Run the process with the parameter /xpr
            RunMyProcessAndReturnText("cscript ", Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\slmgr.vbs /xpr", sResults, 5, False, "")
            If sResults <> "" Then
                MsgBox(sResults)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdCheck_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the result of slmgr /dlv; an empty result shows no message box.
    ''' </summary>
    Private Sub cmdFullInfo_Click(sender As Object, e As EventArgs) Handles cmdFullInfo.Click
        Try
            Dim sResults As String = ""
            ' Run the process with the parameter /dlv
            RunMyProcessAndReturnText("cscript ", Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\slmgr.vbs /dlv", sResults, 5, False, "") ' Run the /dlv
            If sResults <> "" Then
                MsgBox(sResults)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdFullInfo_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdInstall_Click(sender As Object, e As EventArgs) Handles cmdInstall.Click
        Try
            If MsgBox("Are you sure you want to replace the Windows Key?", MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.Yes Then ' Are you sure you want
                ' The pattern accepts exactly five groups of five letters or digits joined by
                ' hyphens, 29 characters in all, so malformed input never reaches slmgr /ipk.
                If Not Regex.IsMatch(txtKey.Text, "^[A-Za-z0-9]{5}(-[A-Za-z0-9]{5}){4}$") Then
                    MsgBox("Please enter a valid Windows Key.")
                    Exit Sub
                End If
                Dim sResults As String = ""
                RunMyProcessAndReturnText("cscript ", Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\slmgr.vbs /ipk " & txtKey.Text, sResults, 5, False, "")
                If sResults <> "" Then
                    MsgBox(sResults)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdInstall_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdActivate_Click(sender As Object, e As EventArgs) Handles cmdActivate.Click
        Try
            If MsgBox("Are you sure you want Activate Windows Now?", MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.Yes Then ' Are you sure you want
                Dim sResults As String = ""
                RunMyProcessAndReturnText("cscript ", Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\slmgr.vbs /ato", sResults, 5, False, "")
                If sResults <> "" Then
                    MsgBox(sResults)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdActivate_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Tries PhoneActivate.exe in gsSystemFolder, then in the Windows system folder, and runs "slui
    ''' 4" if neither file exists.
    ''' </summary>
    Private Sub cmdPhoneActivation_Click(sender As Object, e As EventArgs) Handles cmdPhoneActivation.Click
        Try
            Dim sPhoneActivateFile As String
            sPhoneActivateFile = gsSystemFolder & "\PhoneActivate.exe"
            If File.Exists(sPhoneActivateFile) Then
                Shell(sPhoneActivateFile, AppWinStyle.NormalFocus)
            Else
                sPhoneActivateFile = Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\PhoneActivate.exe"
                If File.Exists(sPhoneActivateFile) Then
                    Shell(sPhoneActivateFile, AppWinStyle.NormalFocus)
                Else
                    Shell("slui 4", AppWinStyle.NormalFocus)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdPhoneActivation_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdWeb1_Click(sender As Object, e As EventArgs) Handles cmdWeb1.Click
        Try
            System.Diagnostics.Process.Start("https://microsoft.gointeract.io/interact/index?interaction=1461173234028-3884f8602eccbe259104553afa8415434b4581-05d1&accountId=microsoft&loadFrom=CDN&appkey=YOUR_APP_KEY&Language=English&name=alex&CountryCode=en-US&Click%20To%20Call%20Caller%20Id=+15550100123&startedFromSmsToken=YOUR_SMS_TOKEN&dnis=19&token=YOUR_TOKEN") ' Use GoingInteract
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdWeb1_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdWeb2_Click(sender As Object, e As EventArgs) Handles cmdWeb2.Click
        Try
            System.Diagnostics.Process.Start("https://tinyurl.com/y58x28vg") '  WEB 2
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdWeb2_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdWeb3_Click(sender As Object, e As EventArgs) Handles cmdWeb3.Click
        Try
            System.Diagnostics.Process.Start("http://getcid.cn") ' Web 3
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdWeb3_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the activation page of the Windows Settings app through OpenASettingPage.
    ''' </summary>
    Private Sub cmdWindowsActivation_Click(sender As Object, e As EventArgs) Handles cmdWindowsActivation.Click
        OpenASettingPage("ms-settings:activation")
    End Sub

    Private Sub cmdWeb4_Click(sender As Object, e As EventArgs) Handles cmdWeb4.Click
        Try
            System.Diagnostics.Process.Start("https://getcid.info/") ' Web 4
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdWeb4_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the text after the first "Key: " in the slmgr /dlv output, up to the next line
    ''' break, or an empty string if the output is empty or an exception is logged.
    ''' </summary>
    Private Function GetPartialKey() As String
        Dim sKey As String = ""
        Try
            Dim sResults As String = ""
            ' Run the process with the parameter /dlv
            RunMyProcessAndReturnText("cscript ", Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\slmgr.vbs /dlv", sResults, 5, False, "") ' Run the /dlv
            If sResults <> "" Then
                ' Find the partial key
                Dim sFindString As String = "Key: "
                ' InStr is 1-based, so subtracting 1 makes i1 the 0-based index just past the
                ' marker. For example, a marker found at position 10 gives 10 + 5 - 1 = 14, which
                ' Substring reads as the first character after "Key: ".
                Dim i1 As Integer = InStr(sResults, sFindString) + sFindString.Length - 1
                ' InStr starts its search at 1-based position i1, which is one character before
                ' index i1, and the returned position minus 1 is the 0-based index of the line
                ' break, so the Substring length i2 - i1 excludes it.
                Dim i2 As Integer = InStr(i1, sResults, vbNewLine) - 1
                sKey = sResults.Substring(i1, i2 - i1)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetPartialKey", ex.Message, Erl)
        End Try
        Return sKey
    End Function

    ''' <summary>
    ''' Runs on a worker thread started by the Load handler. It collects the output of four wi.exe
    ''' switches, one result per line, and stores in gsWindowsKey the first line whose last five
    ''' characters equal the partial key.
    ''' </summary>
    Private Sub GetWindowsKey()
        Try
            Dim sPartialKey As String = GetPartialKey()
            Dim sWindowsKey As String = ""
            Dim sText As String = ""

            RunMyProcessAndReturnText(My.Application.Info.DirectoryPath & "\wi.exe", "/WindowsKey", sText, 5, False, "")
            sWindowsKey = sText & vbNewLine
            RunMyProcessAndReturnText(My.Application.Info.DirectoryPath & "\wi.exe", "/WindowsKey1", sText, 5, False, "")
            sWindowsKey = sWindowsKey & sText & vbNewLine
            RunMyProcessAndReturnText(My.Application.Info.DirectoryPath & "\wi.exe", "/WindowsKey2", sText, 5, False, "")
            sWindowsKey = sWindowsKey & sText & vbNewLine
            RunMyProcessAndReturnText(My.Application.Info.DirectoryPath & "\wi.exe", "/WindowsKey3", sText, 5, False, "")
            sWindowsKey = sWindowsKey & sText & vbNewLine
            ' Removing doubled line breaks drops the blank line left when a wi.exe run returns
            ' text that already ends in a line break or returns nothing.
            sWindowsKey = sWindowsKey.Replace(vbNewLine & vbNewLine, vbNewLine)
            ' BeginInvoke posts the update to the UI thread because this method runs on a worker
            ' thread; the DoEvents loop in the Load handler lets that queued update run.
            txtFoundKeys.BeginInvoke(Sub() txtFoundKeys.Text = sWindowsKey)

            Dim sArray() As String = sWindowsKey.Split(New String() {vbNewLine}, StringSplitOptions.None)
            For Each sKey As String In sArray
                ' The split always ends with an empty element because every result is followed by
                ' vbNewLine. A line shorter than five characters is skipped, so the lines after it
                ' are still compared.
                If sKey.Length >= 5 AndAlso sKey.Substring(sKey.Length - 5) = sPartialKey Then
                    gsWindowsKey = sKey
                    Exit Sub
                End If
            Next

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetWindowsKey", ex.Message, Erl)
        End Try
    End Sub

    Private Sub frmActivation_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            mbEnteredTheBoxOnce = False
            ' Showing the form first gives it a window handle, which the BeginInvoke call in
            ' GetWindowsKey needs, and shows the wait picture while the keys are read.
            Me.Show()
            PictureBoxWait.Visible = True

            MouseWait(Me) ' Put the cursor into wait mode
            ' Get the Windows Key
            Dim oWinThreadKey As New Thread(New ThreadStart(AddressOf GetWindowsKey))
            oWinThreadKey.Start()
            ' Waiting on the worker while calling DoEvents keeps the form responsive and still
            ' makes sure gsWindowsKey is final before it is read.
            While oWinThreadKey.IsAlive
                My.Application.DoEvents()
            End While
            txtBackupProductKey.Text = gsWindowsKey
            ' Get the Bios key
            Dim oBiosThreadKey As New Thread(New ThreadStart(AddressOf GetKeyFromBios))
            oBiosThreadKey.Start()
            While oBiosThreadKey.IsAlive
                My.Application.DoEvents()
            End While
            txtKeyFromBios.Text = gsBiosKey
            PictureBoxWait.Visible = False
            MouseGo(Me)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmActivation_Load", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a PowerShell script that stores the OA3xOriginalProductKey property of the WMI
    ''' SoftwareLicensingService object in $cert, then reads that variable back from the runspace
    ''' into gsBiosKey.
    ''' </summary>
    Private Sub GetKeyFromBios()
        Try
            Using ps As PowerShell = PowerShell.Create
                Dim sb As New StringBuilder
                sb.AppendLine("$cert = ((Get-WmiObject -query ‘select * from SoftwareLicensingService’).OA3xOriginalProductKey)")
                ps.AddScript(sb.ToString)
                ps.Invoke()
                gsBiosKey = CStr(ps.Runspace.SessionStateProxy.GetVariable("cert"))
            End Using
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetKeyFromBios", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' The first time txtKey gets focus, its initial text is cleared and its text colour is set to
    ''' black; later focus events change nothing until the next Load resets the flag.
    ''' </summary>
    Private Sub txtKey_GotFocus(sender As Object, e As EventArgs) Handles txtKey.GotFocus
        Try
            If mbEnteredTheBoxOnce Then
                ' Already did but hopefully went only once
            Else
                mbEnteredTheBoxOnce = True
                txtKey.Text = ""
                txtKey.ForeColor = Color.Black
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "txtKey_GotFocus", ex.Message, Erl)
        End Try
    End Sub

End Class
