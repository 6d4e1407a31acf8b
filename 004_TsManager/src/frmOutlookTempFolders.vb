' Lists each user found in the registry with that user's Outlook secure temp folder, the folder's
' size and a grand total, and offers menu actions to clear, open, copy or take ownership rights on
' a folder. LoadtTheList drives a fixed pipeline: it builds rows from GetUsersRegistryKey, then
' PopulateFolders fills column 2 with the folder path, GetFolderSizes reads that path and writes
' column 3, and AddUpSize sums column 3. Each step reads the column the previous one wrote, so
' they must run in that order. The ListView columns are 0 user ID, 1 name, 2 folder, 3 size.
Imports System.IO

Public Class frmOutlookTempFolders

    ''' <summary>
    ''' Passed as the first argument to every WriteToErrorLog call in this form.
    ''' </summary>
    Private msModuleName As String = "frmOutlookTempFolders"

    Private Sub frmOutlookTempFolders_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Shows the form before filling it, so the window is visible while the registry and folder
    ''' scans run. Returns True only when LoadtTheList succeeds; any exception is logged and the
    ''' result stays False.
    ''' </summary>
    Public Function LoadTheForm() As Boolean

        Dim bReturnValue As Boolean = False

        Try

            Me.Show()

            If LoadtTheList() Then
                bReturnValue = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try

        Return bReturnValue

    End Function

    ''' <summary>
    ''' The path comes from column 2, which PopulateFolders fills first. A row with no folder or a
    ''' zero size shows "0.0". The Try wraps the whole loop, so one failing row stops sizing for all
    ''' rows after it.
    ''' </summary>
    Private Sub GetFolderSizes()

        Try

            For Each item As ListViewItem In ListView1.Items

                ' DirSize is in bytes and is divided by 1,000,000, not 1,048,576. The result lands
                ' in a Double, so the decimal shown is kept. For example, 2,600,000 bytes shows
                ' as "2.6".
                Dim dSize As Double = MakeZeroIfNull(DirSize(item.SubItems(2).Text, True), "")
                If dSize > 0 Then
                    dSize = dSize / 1000000
                End If
                item.SubItems(3).Text = FormatNumber(dSize, 1)

            Next

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetFolderSizes", ex.Message, Erl())
        End Try

    End Sub

    ''' <summary>
    ''' For each row, looks up OutlookSecureTempFolder under that user's HKEY_USERS hive, trying
    ''' Office versions from 16.0 down to 11.0. The first usable value wins. If none is found,
    ''' column 2 keeps the empty text set by LoadtTheList.
    ''' </summary>
    Public Sub PopulateFolders()

        Try

            Dim FromRegistry As String = ""

            Dim sUserID As String

            For Each item As ListViewItem In ListView1.Items

                sUserID = item.SubItems(0).Text.Trim

                ' GetValue returns Nothing when the key is missing and the "" default when only
                ' the value is missing, so ItsGood must reject both.
                FromRegistry = My.Computer.Registry.GetValue("HKEY_USERS\" & sUserID & "\SOFTWARE\Microsoft\Office\16.0\Outlook\Security", "OutlookSecureTempFolder", "")

                If ItsGood(FromRegistry) Then
                    item.SubItems(2).Text = FromRegistry
                Else

                    FromRegistry = My.Computer.Registry.GetValue("HKEY_USERS\" & sUserID & "\SOFTWARE\Microsoft\Office\15.0\Outlook\Security", "OutlookSecureTempFolder", "")

                    If ItsGood(FromRegistry) Then
                        item.SubItems(2).Text = FromRegistry
                    Else

                        FromRegistry = My.Computer.Registry.GetValue("HKEY_USERS\" & sUserID & "\SOFTWARE\Microsoft\Office\14.0\Outlook\Security", "OutlookSecureTempFolder", "")

                        If ItsGood(FromRegistry) Then
                            item.SubItems(2).Text = FromRegistry
                        Else

                            FromRegistry = My.Computer.Registry.GetValue("HKEY_USERS\" & sUserID & "\SOFTWARE\Microsoft\Office\13.0\Outlook\Security", "OutlookSecureTempFolder", "")

                            If ItsGood(FromRegistry) Then
                                item.SubItems(2).Text = FromRegistry
                            Else

                                FromRegistry = My.Computer.Registry.GetValue("HKEY_USERS\" & sUserID & "\SOFTWARE\Microsoft\Office\12.0\Outlook\Security", "OutlookSecureTempFolder", "")

                                If ItsGood(FromRegistry) Then
                                    item.SubItems(2).Text = FromRegistry
                                Else

                                    FromRegistry = My.Computer.Registry.GetValue("HKEY_USERS\" & sUserID & "\SOFTWARE\Microsoft\Office\11.0\Outlook\Security", "OutlookSecureTempFolder", "")

                                    If ItsGood(FromRegistry) Then
                                        item.SubItems(2).Text = FromRegistry
                                    Else

                                    End If

                                End If

                            End If

                        End If

                    End If

                End If

            Next

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetFolder", ex.Message, Erl())
        End Try

    End Sub

    ''' <summary>
    ''' Returns True for any string that is not Nothing and not empty, including whitespace. The
    ''' argument is not changed despite ByRef.
    ''' </summary>
    Private Function ItsGood(ByRef FromRegistry As String) As Boolean

        Dim bReturnValue As Boolean = False

        Try

            If FromRegistry Is Nothing Then

            ElseIf FromRegistry = "" Then

            Else
                bReturnValue = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ItsGood", ex.Message, Erl())
        End Try

        Return bReturnValue

    End Function


    ''' <summary>
    ''' Rebuilds the list from scratch, so it is safe to call again from Refresh and after a delete
    ''' without duplicating rows.
    ''' </summary>
    Private Function LoadtTheList() As Boolean

        Dim bReturnValue As Boolean = False

        Try

            ' Clearing first keeps repeated loads from appending duplicate rows.
            ListView1.Items.Clear()

            ' Get user ID's. We will need this later.
            Dim sReg As String = GetUsersRegistryKey()

            If sReg <> "" Then
                Dim asLines As String() = sReg.Split(vbCrLf)
                If asLines.Length > 0 Then
                    For Each sItem As String In asLines
                        ' Only lines longer than 30 characters become rows. Each row must be ID,
                        ' tab, name. The ID goes into the zero-width ID column, and a line with no
                        ' tab makes asFields(1) throw, which ends the whole load.
                        If sItem.Length > 30 Then
                            Dim asFields As String() = sItem.Split(vbTab)
                            Dim Item As New ListViewItem
                            Item.Text = asFields(0)
                            Item.SubItems.Add(asFields(1))
                            ' These two empty subitems create columns 2 and 3. PopulateFolders and
                            ' GetFolderSizes write to them by index, and SubItems(2) would throw
                            ' without them.
                            Item.SubItems.Add("")
                            Item.SubItems.Add("")
                            ListView1.Items.Add(Item)
                        End If
                    Next
                End If
            End If

            ' Counts every row, including users for whom no temp folder will be found.
            lblListCount.Text = ListView1.Items.Count

            PopulateFolders()

            GetFolderSizes()

            AddUpSize()

            bReturnValue = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadtTheList", ex.Message, Erl())
        End Try

        Return bReturnValue

    End Function

    ''' <summary>
    ''' Sums the one-decimal megabyte figures already shown in column 3, skipping zero or negative
    ''' values. For example, rows "2.6", "0.0" and "1.4" total 4.0. The label receives the Double
    ''' converted to text.
    ''' </summary>
    Private Sub AddUpSize()

        Try

            Dim Result As Double = 0

            For Each Item As ListViewItem In ListView1.Items
                Dim thisSize As Double = MakeZeroIfNull(Item.SubItems(3).Text, "")
                If thisSize > 0 Then
                    Result = Result + thisSize
                End If
            Next

            lblTotalSpace.Text = Result

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddUpSize", ex.Message, Erl())
        End Try

    End Sub

    ''' <summary>
    ''' Runs BuildDeleteString and then DeleteMyFiles for each selected row. Each successful delete
    ''' reloads the whole list, so paths, sizes and the total are recomputed.
    ''' </summary>
    Private Sub ClearTheFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearTheFolderToolStripMenuItem.Click

        Try

            If ListView1.SelectedItems.Count > 0 Then

                For Each Item As ListViewItem In ListView1.SelectedItems
                    Dim sDir As String = Item.SubItems(2).Text
                    If BuildDeleteString(sDir) Then
                        If DeleteMyFiles(sDir, Me, "") Then
                            LoadtTheList()
                        End If
                    End If
                Next

            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ClearTheFolderToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    ''' <summary>
    ''' Acts only on the first selected row. An empty or missing path fails Directory.Exists, so
    ''' nothing opens.
    ''' </summary>
    Private Sub ExploreTheFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExploreTheFolderToolStripMenuItem.Click
        Try

            If ListView1.SelectedItems.Count > 0 Then

                Dim Item As ListViewItem = ListView1.SelectedItems.Item(0)
                Dim sDir As String = Item.SubItems(2).Text

                If Directory.Exists(sDir) Then
                    ' The path goes to Explorer unquoted, after the /n and /e switches.
                    Shell("explorer /n, /e ," & sDir, AppWinStyle.NormalFocus)
                End If
            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ClearTheFolderToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Copies the folder path of the first selected row. An empty path makes Clipboard.SetText
    ''' throw, and the exception is caught and logged.
    ''' </summary>
    Private Sub CopyPathToClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyPathToClipboardToolStripMenuItem.Click
        Try
            If ListView1.SelectedItems.Count > 0 Then
                Dim Item As ListViewItem = ListView1.SelectedItems.Item(0)
                Dim sDir As String = Item.SubItems(2).Text
                My.Computer.Clipboard.SetText(sDir)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CopyPathToClipboardToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Reruns the full pipeline: rows, folders, sizes and total.
    ''' </summary>
    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        LoadtTheList()
    End Sub

    Private Sub GiveMeAccessToTheFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GiveMeAccessToTheFolderToolStripMenuItem.Click

        Try

            If ConfirmYesOrNo("Are you sure?") Then

                Dim sTheUser As String = My.User.Name.Substring(InStr(My.User.Name, "\"))

                Dim sExecute As String = ""

                If ListView1.SelectedItems.Count > 0 Then

                    Dim Item As ListViewItem = ListView1.SelectedItems.Item(0)
                    Dim sDir As String = Item.SubItems(2).Text

                    ' Only paths with a drive letter are handled. Paths without a colon, such as
                    ' network paths, are skipped.
                    If sDir.Contains(":") Then ' check for D: or C:
                        Dim iWhere As Integer = InStr(sDir, "\")
                        If iWhere > 0 Then
                            iWhere = InStr(iWhere + 1, sDir, "\")
                            iWhere = InStr(iWhere + 1, sDir, "\")
                            sExecute = Mid(sDir, 1, iWhere - 1)
                            ' Grants the current user full control, inherited by files (OI) and
                            ' subfolders (CI), and /T applies it to all existing items below. Wait
                            ' True blocks the form until icacls finishes.
                            Shell("icacls " & Chr(34) & sExecute & Chr(34) & " /grant " & Chr(34) & sTheUser & ":(OI)(CI)F" & Chr(34) & " /T",
                                  AppWinStyle.NormalFocus, True)
                        End If

                    End If

                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GiveMeAccessToTheFolderToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub
End Class
