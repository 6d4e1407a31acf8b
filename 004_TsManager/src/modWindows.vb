Imports Microsoft.Win32
Imports System.Net.NetworkInformation
Imports System.Net.Sockets

''' <summary> The Explorer\Advanced values that frmMyLook reads and writes, by their value names. </summary>
Public Enum ExplorerFeature_e
    AlwaysShowMenus
    HideFileExt
    LaunchTo
    NavPaneExpandToCurrentFolder
    NavPaneShowAllFolders
    ShowEncryptCompressedColor
    ShowStatusBar
End Enum

Public Enum FolderToGet_enum
    HomePath_e
    Desktop_e
    Documents_e
    AppData_e
    SendTo_e
    Startup_e
End Enum

''' <summary> Computer model and manufacturer, as the BIOS gives them to Windows. </summary>
Public Class SystemInfo_Class
    Private Const msBios As String = "HKEY_LOCAL_MACHINE\HARDWARE\DESCRIPTION\System\BIOS"
    Public Model As String = CStr(My.Computer.Registry.GetValue(msBios, "SystemProductName", ""))
    Public Manufacturer As String = CStr(My.Computer.Registry.GetValue(msBios, "SystemManufacturer", ""))
End Class

Module MakePhotoViewerRegFile
    ''' <summary> .reg text that makes Windows Photo Viewer offer itself for the usual picture types. </summary>
    Public Function WindowsPhotoViewerRegFile() As String
        Dim sText As String = "Windows Registry Editor Version 5.00" & vbCrLf & vbCrLf &
            "[HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows Photo Viewer\Capabilities\FileAssociations]" & vbCrLf
        For Each sExt As String In {".bmp", ".dib", ".gif", ".jfif", ".jpe", ".jpeg", ".jpg", ".jxr", ".png", ".tif", ".tiff", ".wdp"}
            sText &= """" & sExt & """=""PhotoViewer.FileAssoc.Tiff""" & vbCrLf
        Next
        Return sText
    End Function
End Module

Module modWindows
    Private msModuleName As String = "modWindows"
    Private Const msProfileList As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\ProfileList"

    ''' <summary>
    ''' bGet reads the value into bValue (True when it is 1; bDefault when it is absent); otherwise
    ''' writes 1 for True and iOff for False, as a DWord or as its String form.
    ''' </summary>
    Public Sub GetOrSetRegistry(sKeyPath As String, sValueName As String, bGet As Boolean, ByRef bValue As Boolean, oKind As RegistryValueKind,
                                Optional bDefault As Boolean = False, Optional iOff As Integer = 0)
        Try
            If bGet Then
                Dim oValue As Object = My.Computer.Registry.GetValue(sKeyPath, sValueName, Nothing)
                bValue = If(oValue Is Nothing, bDefault, Val(CStr(oValue)) = 1)
            Else
                Dim iValue As Integer = If(bValue, 1, iOff)
                My.Computer.Registry.SetValue(sKeyPath, sValueName, If(oKind = RegistryValueKind.String, CObj(iValue.ToString), iValue), oKind)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetOrSetRegistry", sKeyPath & "\" & sValueName & ": " & ex.Message, Erl())
        End Try
    End Sub

    ''' <summary> LaunchTo: 1 = This PC (True), 2 = Quick Access (False). Absent values take Windows' defaults. </summary>
    Public Sub GetOrSetExplorerFeature(oFeature As ExplorerFeature_e, bGet As Boolean, ByRef bValue As Boolean)
        GetOrSetRegistry("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", oFeature.ToString, bGet, bValue, RegistryValueKind.DWord,
                         oFeature = ExplorerFeature_e.HideFileExt OrElse oFeature = ExplorerFeature_e.ShowStatusBar, If(oFeature = ExplorerFeature_e.LaunchTo, 2, 0))
    End Sub

    ''' <summary> "Automatically hide scroll bars" (on when the value is absent). </summary>
    Public Sub GetOrSetHideScrollBars(bGet As Boolean, ByRef bValue As Boolean)
        GetOrSetRegistry("HKEY_CURRENT_USER\Control Panel\Accessibility", "DynamicScrollbars", bGet, bValue, RegistryValueKind.DWord, True)
    End Sub

    ''' <summary>
    ''' Full path of a program from its App Paths key, as the registry holds it; else from the uninstall entry whose
    ''' DisplayName is sDisplayName (its DisplayIcon, or InstallLocation plus the exe). "" if none.
    ''' </summary>
    Public Function AppPathFromRegistry(sExeName As String, sDisplayName As String) As String
        Dim sPath As String = ""
        Try
            sPath = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\" & sExeName, "", ""))
            If sPath = "" AndAlso sDisplayName <> "" Then
                For Each sUninstall As String In {"SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall", "SOFTWARE\WOW6432Node\Microsoft\Windows\CurrentVersion\Uninstall"}
                    Using oKey As RegistryKey = Registry.LocalMachine.OpenSubKey(sUninstall)
                        If oKey Is Nothing Then Continue For
                        For Each sName As String In oKey.GetSubKeyNames
                            Using oApp As RegistryKey = oKey.OpenSubKey(sName)
                                If CStr(oApp.GetValue("DisplayName", "")) = sDisplayName Then
                                    sPath = CStr(oApp.GetValue("DisplayIcon", "")).Split(","c)(0).Trim(""""c)
                                    If Not sPath.ToLower.EndsWith(sExeName.ToLower) Then
                                        Dim sFolder As String = CStr(oApp.GetValue("InstallLocation", "")).Trim(""""c).TrimEnd("\"c)
                                        sPath = If(sFolder = "", "", sFolder & "\" & sExeName)
                                    End If
                                    If sPath <> "" Then Exit For
                                End If
                            End Using
                        Next
                    End Using
                    If sPath <> "" Then Exit For
                Next
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AppPathFromRegistry", sExeName & ": " & ex.Message, Erl())
        End Try
        Return sPath
    End Function

    ''' <summary> Opens a Settings page ("ms-settings:..."). </summary>
    Public Sub OpenASettingPage(sUri As String)
        Try
            Process.Start(sUri)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OpenASettingPage", sUri & ": " & ex.Message, Erl())
        End Try
    End Sub

    ''' <summary> One line "SID&lt;Tab&gt;UserName" for each profile of this PC, joined by vbCrLf. </summary>
    Public Function GetUsersRegistryKey() As String
        Dim oLines As New List(Of String)
        Try
            Using oKey As RegistryKey = Registry.LocalMachine.OpenSubKey(msProfileList)
                For Each sSid As String In oKey.GetSubKeyNames
                    Using oProfile As RegistryKey = oKey.OpenSubKey(sSid)
                        Dim sPath As String = CStr(oProfile.GetValue("ProfileImagePath", ""))
                        oLines.Add(sSid & vbTab & sPath.Substring(sPath.LastIndexOf("\") + 1))
                    End Using
                Next
            End Using
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetUsersRegistryKey", ex.Message, Erl())
        End Try
        Return String.Join(vbCrLf, oLines)
    End Function

    ''' <summary> The user's profile folder, or one of that user's shell folders; "" when not found. </summary>
    Public Function GetUsersFolderFromRegistry(sUserName As String, oFolder As FolderToGet_enum) As String
        Try
            For Each sLine As String In GetUsersRegistryKey().Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim sSid As String = sLine.Split(vbTab)(0)
                If String.Equals(sLine.Split(vbTab)(1), sUserName, StringComparison.OrdinalIgnoreCase) Then
                    If oFolder = FolderToGet_enum.HomePath_e Then
                        Return CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\" & msProfileList & "\" & sSid, "ProfileImagePath", ""))
                    End If
                    Dim sValue As String = Choose(oFolder, "Desktop", "Personal", "AppData", "SendTo", "Startup")
                    Return CStr(My.Computer.Registry.GetValue("HKEY_USERS\" & sSid & "\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", sValue, ""))
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetUsersFolderFromRegistry", ex.Message, Erl())
        End Try
        Return ""
    End Function

    ''' <summary> Mail control-panel applet (mlcfg32.cpl) of the installed Office; "" if none. </summary>
    Public Function MailControlPanelPath() As String
        For Each sProgramFiles As String In {"ProgramW6432", "ProgramFiles(x86)", "ProgramFiles"}
            For Each sOffice As String In {"\Microsoft Office\root\Office16", "\Microsoft Office\Office16", "\Microsoft Office\Office15", "\Microsoft Office\Office14"}
                Dim sFile As String = Environment.GetEnvironmentVariable(sProgramFiles) & sOffice & "\MLCFG32.CPL"
                If IO.File.Exists(sFile) Then Return sFile
            Next
        Next
        Return ""
    End Function

    Public Function SecondsSinceLastBoot() As Long
        ' TickCount is a signed 32-bit count of milliseconds; read unsigned it covers 49 days.
        Return (CLng(Environment.TickCount) And &HFFFFFFFFL) \ 1000
    End Function

    Public Function GetOsBitness() As String
        Return If(Environment.Is64BitOperatingSystem, "64", "32")
    End Function

    ''' <summary> Total size in bytes of the paging files listed in the registry. </summary>
    Public Function GetPageFileSize() As Long
        Dim lSize As Long = 0
        Try
            Dim oFiles As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "PagingFiles", Nothing)
            If oFiles IsNot Nothing Then
                For Each sEntry As String In oFiles
                    ' Entries read "C:\pagefile.sys 0 0"; "?:" stands for the system drive.
                    Dim sFile As String = sEntry.Split(" "c)(0).Replace("?:", Environment.GetEnvironmentVariable("SystemDrive"))
                    If IO.File.Exists(sFile) Then lSize += New IO.FileInfo(sFile).Length
                Next
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetPageFileSize", ex.Message, Erl())
        End Try
        Return lSize
    End Function

    ''' <summary> The user's domain; "" when the user logged on to this PC itself. </summary>
    Public Function GetDomainName() As String
        If String.Equals(Environment.UserDomainName, Environment.MachineName, StringComparison.OrdinalIgnoreCase) Then Return ""
        Return Environment.UserDomainName
    End Function

    Public Function GetExternalIPFromZaldatia() As String
        Return GetExternalIPInfo("Opt.1")
    End Function

    ''' <summary> This PC's IPv4 addresses (loopback left out), comma separated. </summary>
    Public Function GetIPv4Addresses() As String
        Dim oAddresses As New List(Of String)
        Try
            For Each oNic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces
                For Each oAddress As UnicastIPAddressInformation In oNic.GetIPProperties.UnicastAddresses
                    If oAddress.Address.AddressFamily = AddressFamily.InterNetwork AndAlso Not Net.IPAddress.IsLoopback(oAddress.Address) Then oAddresses.Add(oAddress.Address.ToString)
                Next
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetIPv4Addresses", ex.Message, Erl())
        End Try
        Return String.Join(", ", oAddresses)
    End Function

    ''' <summary>
    ''' Creates a .lnk through a small VBScript run by cscript. The sentinels "ExtractFromRunningEXE",
    ''' "Desktop" and "ExtractFromAssemblyName" stand for this program, the user's desktop and its name.
    ''' No argument may contain a double quote.
    ''' </summary>
    Public Function CreateDesktopShortcut(sPathOfExe As String, sFolderToSaveShortCutIn As String, sNameOfShortCut As String, sDescription As String,
                                          sArguments As String, sHotKey As String, sIconLocation As String) As Boolean
        Try
            If sPathOfExe = "ExtractFromRunningEXE" Then sPathOfExe = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe"
            If sFolderToSaveShortCutIn = "Desktop" Then sFolderToSaveShortCutIn = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            If sNameOfShortCut = "ExtractFromAssemblyName" Then sNameOfShortCut = My.Application.Info.AssemblyName
            If sDescription = "ExtractFromAssemblyName" Then sDescription = sNameOfShortCut

            Dim sText As String = "Set oWS = WScript.CreateObject(""WScript.Shell"")" & vbCrLf &
                "Set oLink = oWS.CreateShortcut(""" & sFolderToSaveShortCutIn & "\" & sNameOfShortCut & ".lnk"")" & vbCrLf &
                "oLink.TargetPath = """ & sPathOfExe & """" & vbCrLf &
                "oLink.Arguments = """ & sArguments & """" & vbCrLf &
                "oLink.Description = """ & sDescription & """" & vbCrLf
            If sHotKey <> "" Then sText &= "oLink.HotKey = """ & sHotKey & """" & vbCrLf
            If sIconLocation <> "" Then sText &= "oLink.IconLocation = """ & sIconLocation & """" & vbCrLf
            sText &= "oLink.Save()" & vbCrLf

            Dim sFileVBS As String = IO.Path.Combine(IO.Path.GetTempPath, "CreateMyIcon.vbs")
            IO.File.WriteAllText(sFileVBS, sText)
            Shell(gsSystemFolder & "\cscript.exe """ & sFileVBS & """", AppWinStyle.Hide, True)
            Return True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CreateDesktopShortcut", ex.Message, Erl())
        End Try
        Return False
    End Function
End Module
