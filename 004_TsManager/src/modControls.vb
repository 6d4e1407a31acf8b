Module modControls
    Private msModuleName As String = "modControls"

    Public Function SelectItemInComboBoxByText(MyComboBox As ComboBox, sText As String) As Boolean
        'just a wrapper function for selecting combobox items
        'by default, if the user types the first letter(s) it will only show an item on the list if it starts with that text
        'the wrapper function here will select the item in the dropdown list even if it does not appear in the
        'list when it drops down
        Try
            For iCount As Integer = 0 To MyComboBox.Items.Count - 1
                If MyComboBox.Items(iCount).ToString().ToUpper() = sText.ToUpper Then
                    MyComboBox.SelectedIndex = iCount
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Debug.Print(ex.Message)
            Return False
        End Try
    End Function
    Public Sub CheckBoxToGreen(MyCheckBox As CheckBox)
        'show a color in control als well
        Try
            If MyCheckBox.Checked = True Then
                MyCheckBox.BackColor = Color.LightGreen
            Else
                MyCheckBox.BackColor = SystemColors.Control
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CheckBoxToGreen", ex.Message, Erl)
        End Try
    End Sub
    Public Class ListViewItemComparer
        Implements IComparer
        Private col As Integer
        Private order As SortOrder
        Public Sub New()
            col = 0
            order = SortOrder.Ascending
        End Sub

        Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
            col = column
            Me.order = order
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim returnVal As Integer = -1
            returnVal = [String].Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)

            If order = SortOrder.Descending Then
                returnVal *= -1
            End If

            Return returnVal
        End Function
    End Class

    Public Function CheckOrUnCheckListViewItemInListView(ByRef MyList As ListView, bDoCheck As Boolean) As Boolean
        'returns true if any checked items are found in the listview
        'does not check/uncheck header row
        Dim bFound As Boolean = False

        Try
            For Each liView As ListViewItem In MyList.Items
                liView.Checked = bDoCheck

            Next
            bFound = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CheckOrUnCheckListViewItemInListView", ex.Message, Erl())
        End Try

        Return bFound
    End Function
    Public Function CheckListViewItemInListView(ByRef MyList As ListView, iRow As Integer, sText As String) As Boolean
        'select an item in the listview based on matching the text in column 0 (really first column)
        'does not check/uncheck header row
        Dim bFound As Boolean = False

        Try
            For Each liView As ListViewItem In MyList.Items
                If liView.SubItems(iRow).Text.Trim.ToUpper() = sText.Trim.ToUpper() Then
                    liView.Checked = True
                    bFound = True
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CheckListViewItemInListView", ex.Message, Erl())
        End Try

        Return bFound
    End Function
    Public Sub SortMyListViewByColumn(MyListView As ListView, SortColumn As Integer, Optional ForceAscending As Boolean = False, Optional ForceDescending As Boolean = False)
        'makes sure the lstview has its sorting right
        'if asked to force, then sort that way either ascending or descending
        'if not asked to force, then switch from descending to ascending
        Try
            If ForceAscending Then
                MyListView.Sorting = SortOrder.Ascending
            ElseIf ForceDescending Then
                MyListView.Sorting = SortOrder.Descending
            Else
                If MyListView.Sorting = SortOrder.Ascending Then
                    MyListView.Sorting = SortOrder.Descending
                Else
                    MyListView.Sorting = SortOrder.Ascending
                End If
            End If

            MyListView.ListViewItemSorter = New ListViewItemComparer(SortColumn, MyListView.Sorting)
            MyListView.Sort()
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    Public Sub SelectUnselectListviewItems(ByRef MyList As ListView, DoSelect As Boolean)
        'fastest way to select or unselect items in a listview
        'select/unselect all listviewitems

        Try
            For Each li As ListViewItem In MyList.Items
                li.Selected = DoSelect
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SelectUnselectListviewItems", ex.Message, Erl())
        End Try
    End Sub

    Public Function ListView_AddProgressBar(ByRef pListView As ListView, ListViewItemIndex As Integer, ColumnIndex As Integer) As ProgressBar

        Dim ProgressBarX As New ProgressBar
        Dim bounds As Rectangle = pListView.Items(ListViewItemIndex).Bounds
        bounds.Width = pListView.Columns(ColumnIndex).Width

        If ColumnIndex > 0 Then
            For iPrevCol As Integer = 0 To ColumnIndex - 1
                bounds.X = bounds.X + pListView.Columns(iPrevCol).Width
            Next
        End If

        ProgressBarX.Parent = pListView
        ProgressBarX.SetBounds(bounds.X, bounds.Y, bounds.Width, bounds.Height)
        ProgressBarX.Visible = True
        Return ProgressBarX

    End Function

    Public Sub MouseWait(ByRef MyForm As Form)
        Try
            MyForm.Cursor = Cursors.WaitCursor
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MouseWait", ex.Message, Erl())
        End Try
    End Sub

    Public Sub MouseGo(ByRef MyForm As Form)
        Try
            MyForm.Cursor = Cursors.Default
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MouseWait", ex.Message, Erl())
        End Try
    End Sub

    ''This is my function to make add a progress bar to a listview
    ''Usage : AddProgressBarToListView(ref,1,1,int)
    Public Function AddProgressBarToListView(ByRef pListView As ListView, ListViewItemIndex As Integer, ColumnIndex As Integer, dValue As Double) As Boolean
        'merely a wrapper for the listview's one
        'dvalue is the percent to show as completed. The reason I need teh wrapper to submit it as an int
        Dim bRetVal As Boolean = False

        Try
            Dim ProgressBarX As New ProgressBar
            Dim bounds As Rectangle = pListView.Items(ListViewItemIndex).Bounds
            bounds.Width = pListView.Columns(ColumnIndex).Width

            If ColumnIndex > 0 Then
                bounds.X = bounds.X + pListView.Columns(ColumnIndex - 1).Width
            End If

            ProgressBarX.Parent = pListView
            ProgressBarX.SetBounds(bounds.X, bounds.Y, bounds.Width, bounds.Height)
            ProgressBarX.Minimum = 0
            ProgressBarX.Maximum = 100
            Dim lLeft As Long = 0

            For icol As Integer = 0 To ColumnIndex - 1
                lLeft += pListView.Columns(icol).Width
            Next
            ProgressBarX.Left = CInt(lLeft)
            ProgressBarX.Value = CInt(dValue)
            ProgressBarX.Visible = True
            bRetVal = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddProgressBarToListView", ex.Message, Erl())
        End Try

        Return bRetVal
    End Function


End Module
