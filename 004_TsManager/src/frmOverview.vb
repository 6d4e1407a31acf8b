' Builds a live system dashboard showing the processor, physical memory, fixed drives, network
' adapters, page file, CPU load and the processes currently using CPU. Load fills every section
' once; after that each section has its own timer. For memory, drives and CPU, a reader method
' runs on a worker thread and stores its results in shared fields (mMemoryStruc, mDrives,
' dCpuValue). Meanwhile the UI thread pumps DoEvents until that thread ends, and only then does a
' display method render the fields, so a read must always finish before its display. Most failures
' are written to the error log and swallowed, leaving the previous values on screen.
Imports System.Management
Public Class frmOverview

#Region " Local Variables"
    Private msModuleName As String = "frmOverview"
    Private Structure oMemoryTructure
        Dim TotalMemory As Long
        Dim FreeMemory As Long
    End Structure
    ''' <summary>
    ''' Written by ReadMemory, which may run on a worker thread, and read by DisplayMemory on the UI
    ''' thread only after that thread has finished.
    ''' </summary>
    Private mMemoryStruc As oMemoryTructure
    Private Structure oDriveTructure
        Dim DriveExists As Boolean
        Dim DriveLetter As String
        Dim TotalSize As Long
        Dim FreeSize As Long
        Dim InPercent As Integer
    End Structure
    ''' <summary>
    ''' Replaced with a new list on every ReadLocalDrives run; LoadListOfLocalDrives only reads it,
    ''' so the reader must run first.
    ''' </summary>
    Private mDrives As List(Of oDriveTructure)
    ''' <summary>
    ''' Tick countdowns per section: drives refresh every 5 ticks, memory every 3 and processes
    ''' every 10. Each counter is reset to the same value after its refresh.
    ''' </summary>
    Private iDriveSeconds As Integer = 5
    Private miMemorySeconds As Integer = 3
    Private dCpuValue As Double = 0.0
    Private miProcessesSeconds As Integer = 10
#End Region

#Region " Form and Buttons Events"
    Private Sub frmOverview_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The form is shown before the slower registry, WMI and drive reads, so it is already
            ' visible while they run; the waiting form is closed only after all of them return.
            Me.Show()
            ' Processor 0 is the first CPU entry in the registry; its name and identifier strings
            ' are trimmed because they can carry padding.
            Using oCpuKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0")
                lblCPUName.Text = oCpuKey.GetValue("ProcessorNameString").ToString.Trim
                lblCpuID.Text = oCpuKey.GetValue("Identifier").ToString.Trim
            End Using
            ReadMemory()
            DisplayMemory()
            ReadLocalDrives()
            LoadListOfLocalDrives()
            LoadNetworkCardsList()
            LoadTheListOfProcesses()
            frmOneMoment.Close()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmOverview_Load", ex.Message, Erl())
        End Try
    End Sub
    Private Sub TimerLocalDrives_Tick(sender As Object, e As EventArgs) Handles TimerLocalDrives.Tick
        Try
            ' The remaining count is shown in the label on every tick; the drive scan only happens
            ' once it reaches zero.
            iDriveSeconds = iDriveSeconds - 1
            lblDrivesSeconds.Text = iDriveSeconds
            If iDriveSeconds <= 0 Then
                Dim T As New System.Threading.Thread(AddressOf ReadLocalDrives)
                T.Start()
                ' The UI thread stays responsive by pumping messages until ReadLocalDrives has
                ' filled mDrives, and only then rebuilds the list from it.
                Do While T.IsAlive
                    My.Application.DoEvents()
                Loop
                LoadListOfLocalDrives()
                iDriveSeconds = 5
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TimerLocalDrives_Tick", ex.Message, Erl())
        End Try
    End Sub
    Private Sub TimerMemory_Tick(sender As Object, e As EventArgs) Handles TimerMemory.Tick
        miMemorySeconds = miMemorySeconds - 1
        lblMemorySeconds.Text = miMemorySeconds
        If miMemorySeconds <= 0 Then
            Dim T As New System.Threading.Thread(AddressOf ReadMemory)
            T.Start()
            Do While T.IsAlive
                My.Application.DoEvents()
            Loop
            DisplayMemory()
            miMemorySeconds = 3
        End If
    End Sub
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstLocalDrives.SelectedIndexChanged
    End Sub
    Private Sub ListView1_Layout(sender As Object, e As LayoutEventArgs) Handles lstLocalDrives.Layout
        Try
            For Each item As ListViewItem In lstLocalDrives.Items
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ListView1_Layout", ex.Message, Erl())
        End Try
    End Sub
    Private Sub TimerPageSize_Tick(sender As Object, e As EventArgs) Handles TimerPageSize.Tick
        Try
            lblTotalPageSize.Text = FormatNumber(GetPageFileSize(), 0, , , True)
            ' pcPageFile is a counter read directly on the UI thread, unlike the CPU value, which
            ' is sampled on a worker thread.
            lblFreePageSize.Text = FormatNumber(pcPageFile.NextValue, 0, , , True)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TimerPageSize_Tick", ex.Message, Erl())
        End Try
    End Sub
    Private Sub TimerCPU_Tick(sender As Object, e As EventArgs) Handles TimerCPU.Tick
        Try
            Dim T As New System.Threading.Thread(AddressOf ReadCPUValue)
            T.Start()
            Do While T.IsAlive
                My.Application.DoEvents()
            Loop
            ' dCpuValue was set by ReadCPUValue on the worker thread that has just ended;
            ' assigning it to ProgressBar.Value converts the Double to an Integer within the 0 to
            ' 100 range set above.
            lblCpuUsage.Text = "CPU Usage: " & dCpuValue
            ProgressBarCPU.Minimum = 0
            ProgressBarCPU.Maximum = 100
            ProgressBarCPU.Value = dCpuValue
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TimerCPU_Tick", ex.Message, Erl())
        End Try
    End Sub
    Private Sub ReadCPUValue()
        Try
            ' Rounded to two decimals; any failure is ignored silently, so the previous dCpuValue
            ' is shown again.
            dCpuValue = Math.Round(PerformanceCPU.NextValue, 2)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TimerNetwork_Tick(sender As Object, e As EventArgs) Handles TimerNetwork.Tick
        Try
            Dim fDownload As Single = pcNetworkDownload.NextValue()
30:         Dim fUpload As Single = pcNetworkUpload.NextValue()
            ' The external address is fetched on every network tick, and the download and upload
            ' counter values are rounded to one decimal place with digit grouping.
            Dim s As String = "External IP: " & GetExternalIPFromZaldatia() & "           Activity:  "
            s &= "Downloading: " & FormatNumber(Math.Round(fDownload, 1), 1, , , True) & ", Uploading: " & FormatNumber(Math.Round(fUpload, 1), 1, , , True)
            lblNetworkInfo.Text = s
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TimerNetwork_Tick", ex.Message, Erl())
        End Try
    End Sub
    Private Sub TimerProcesses_Tick(sender As Object, e As EventArgs) Handles TimerProcesses.Tick
        miProcessesSeconds = miProcessesSeconds - 1
        lblProcessesSeconds.Text = miProcessesSeconds
        If miProcessesSeconds <= 0 Then
            LoadTheListOfProcesses()
            miProcessesSeconds = 10
        End If
    End Sub
    Private Sub chkShowAllNetworkCards_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAllNetworkCards.CheckedChanged
        LoadNetworkCardsList()
    End Sub
#End Region

#Region " Local Subroutines and Functions"
    Private Sub ReadLocalDrives()
        Try
            ' Starting from a new list means drives removed since the last scan disappear, but an
            ' exception partway through leaves only the drives added so far.
            mDrives = New List(Of oDriveTructure)
            Dim sTmp As String() = IO.Directory.GetLogicalDrives()
            Dim iID = 0
            For Each sDrive As String In sTmp
                Dim Drive As New System.IO.DriveInfo(sDrive)
                ' Only fixed drives are kept; removable, network and optical drives are skipped,
                ' so every stored entry has DriveExists set to True.
                If Drive.DriveType = IO.DriveType.Fixed Then
                    Dim dT As New oDriveTructure
                    dT.DriveExists = True
                    dT.DriveLetter = sDrive
                    dT.FreeSize = Drive.TotalFreeSpace
                    dT.TotalSize = Drive.TotalSize
                    ' Stores the used percentage, not the free one. For example, 20 GB free of 100
                    ' GB gives 20 − 100 = −80, so Abs gives 80.
                    dT.InPercent = Math.Abs(((Drive.TotalFreeSpace / Drive.TotalSize) * 100) - 100)
                    mDrives.Add(dT)
                End If
                iID += 1
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadListOfLocalDrives", ex.Message, Erl())
        End Try
    End Sub
    Private Sub LoadListOfLocalDrives()
        Try
            ' The helper is built against the list before it is cleared, and ReselectOriginal is
            ' called after the rebuild, so this order must be kept.
            Dim myListView As New ListViewRemember_class(lstLocalDrives)
            lstLocalDrives.Items.Clear()

            Dim iLoop As Integer = 0
            For Each drive As oDriveTructure In mDrives
                If drive.DriveExists Then
                    Dim lVI As New ListViewItem
                    lVI.Text = drive.DriveLetter
                    Dim lColor As Color = SystemColors.Window
                    ' Drives more than 98 percent full are pink and those more than 95 percent
                    ' full are yellow. Because UseItemStyleForSubItems is False, only the
                    ' free-size cell takes this colour.
                    If drive.InPercent > 98 Then : lColor = Color.LightPink
                    ElseIf drive.InPercent > 95 Then : lColor = Color.Yellow
                    Else : lColor = SystemColors.Window
                    End If
                    lVI.UseItemStyleForSubItems = False
                    ' Sizes are shown in decimal gigabytes (10^9 bytes), so 250,000,000,000 bytes
                    ' is displayed as 250.0.
                    lVI.SubItems.Add(FormatNumber(drive.FreeSize / (1000 * 1000 * 1000), 1, , , True)).BackColor = lColor
                    lVI.SubItems.Add(FormatNumber(drive.TotalSize / (1000 * 1000 * 1000), 1, , , True))
                    lVI.SubItems.Add(FormatNumber(drive.InPercent, , , , ))
                    lVI.SubItems.Add(ProgressToBars(drive.InPercent)).Font = New Font("Arial Narrow", lVI.Font.Size, FontStyle.Regular)
                    lstLocalDrives.Items.Add(lVI)
                    iLoop += 1
                End If
            Next
            myListView.ReselectOriginal()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadListOfLocalDrives", ex.Message, Erl())
        End Try
    End Sub
    ''' <summary>
    ''' Draws a ten-character text gauge with one "!" per ten percent and dots for the rest. For
    ''' example, 57 gives 5.7, which rounds to 6 bars: "!!!!!!....".
    ''' </summary>
    Function ProgressToBars(ByVal iPercentage As Integer) As String
        Dim sBlank = ".........."
        Try
            Dim iFullBars = 0
            ' Zero and negative values give no bars. Assigning the division result to the Integer
            ' rounds half to even, so 105 gives 10 bars, while 106 gives 11, which makes Substring
            ' throw; the error is logged and all dots are returned.
            If iPercentage > 0 Then iFullBars = iPercentage / 10
            sBlank = ("!!!!!!!!!!".Substring(0, iFullBars) + sBlank).Substring(0, 10)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ProgressToBars", ex.Message, Erl())
        End Try
        Return sBlank
    End Function
    Private Sub ReadMemory()
        Try
            mMemoryStruc.TotalMemory = My.Computer.Info.TotalPhysicalMemory
            mMemoryStruc.FreeMemory = My.Computer.Info.AvailablePhysicalMemory
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReadMemory", ex.Message, Erl())
        End Try
    End Sub
    Private Sub DisplayMemory()
        ' Both values are byte counts, formatted with no decimals and with digit grouping.
        lblFreeMemory.Text = FormatNumber(MakeZeroIfNull(mMemoryStruc.FreeMemory, ""), 0, , , True)
        lblTotalMemory.Text = FormatNumber(MakeZeroIfNull(mMemoryStruc.TotalMemory, ""), 0, , , True)
    End Sub
    Public Function LoadNetworkCardsList() As String
        Dim sReturn As String = ""
        Try
            Dim myListView As New ListViewRemember_class(lstNetworkCards)
            lstNetworkCards.Items.Clear()
            Dim nics() As System.Net.NetworkInformation.NetworkInterface = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            For Each adapter As Net.NetworkInformation.NetworkInterface In nics
                Dim bShowAll As Boolean = chkShowAllNetworkCards.Checked
                ' Only adapters that are up are listed, unless the check box asks for all of them;
                ' changing the box calls this method again to rebuild the list.
                If (adapter.OperationalStatus = Net.NetworkInformation.OperationalStatus.Up) Or bShowAll Then
                    Dim lVitem As New ListViewItem
                    lVitem.Text = adapter.NetworkInterfaceType.ToString
                    lVitem.SubItems.Add(ReturnString(adapter.OperationalStatus))
                    lVitem.SubItems.Add(ReturnString(adapter.Name))
                    lVitem.SubItems.Add(ReturnString(adapter.Description))
                    ' Passing an index of zero or more always takes the first entry of the
                    ' collection. If the collection is empty, ReturnString logs the error and the
                    ' cell is left blank.
                    lVitem.SubItems.Add(ReturnString(adapter.GetIPProperties.UnicastAddresses, 0))
                    lVitem.SubItems.Add(ReturnString(adapter.GetIPProperties.GatewayAddresses, 0))
                    ' DNS entries are addresses themselves, so the empty property name makes
                    ' ReturnString call ToString on the entry rather than on its Address.
                    lVitem.SubItems.Add(ReturnString(adapter.GetIPProperties.DnsAddresses, 0, ""))
                    lVitem.SubItems.Add("")
                    Dim iMetric As Integer = 0
                    ' Speed is in bits per second, so 1,000,000,000 is shown as 1000 (Mbit/s).
                    ' Speeds of 1 or less, including −1, are shown as 0.
                    If adapter.Speed > 1 Then iMetric = adapter.Speed / (1000 * 1000)
                    lVitem.SubItems.Add(FormatNumber(MakeZeroIfNull(ReturnString(iMetric), ""), 0, , , True))
                    lstNetworkCards.Items.Add(lVitem)
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadNetworkCardsList", ex.Message, Erl())
        Finally

        End Try
        Return sReturn
    End Function
    ''' <summary>
    ''' With the default index of −1, this returns ToString of the object itself, so an enum such as
    ''' OperationalStatus appears by name, for example "Up".
    ''' </summary>
    Private Function ReturnString(oObject As Object, Optional iIndex As Integer = -1, Optional sProperty As String = "Address") As String
        Dim sReturn As String = ""
        Try
            If (iIndex >= 0) Then
                If sProperty = "Address" Then
                    sReturn = oObject.item(0).address.ToString
                Else
                    sReturn = oObject.Item(0).ToString
                End If
            Else
                If (iIndex = -2) Then
                    For i As Integer = 0 To oObject.count - 1
                        If i > 0 Then
                            sReturn &= ", "
                        End If
                        sReturn &= oObject.item(i).address.ToString
                    Next
                End If
                sReturn = oObject.ToString
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnString", ex.Message, Erl())
        End Try
        Return sReturn
    End Function
    ''' <summary>
    ''' Turns each raw processor-time value into a share of the "_Total" row. For example, 100 out
    ''' of a total of 400 becomes "25". If there is no total row, or the total is zero, every row
    ''' shows 0.
    ''' </summary>
    Private Sub RecalculateTheList()
        Dim dTotal As Double
        Try
            dTotal = ReturnTheTotal()
            For Each lVitem As ListViewItem In lstProcesses.Items
                Dim dValue As Double = MakeZeroIfNull(lVitem.SubItems(3).Text, "")
                If dValue = 0 Or dTotal = 0 Then
                    lVitem.SubItems(3).Text = 0
                Else
                    Dim dProc As Double = (dValue / dTotal) * 100
                    lVitem.SubItems(3).Text = Format(dProc, "00")
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RecalculateTheList", ex.Message, Erl())
        End Try
    End Sub
    Private Function ReturnTheTotal() As Double
        Dim dTotal As Double = 0
        Try

            For Each lVitem As ListViewItem In lstProcesses.Items
                If lVitem.SubItems(1).Text = "_Total" Then
                    dTotal = MakeZeroIfNull(lVitem.SubItems(3).Text, "")
                    ' The loop exits right after removing the row, so the enumeration never
                    ' continues over the changed collection.
                    lVitem.Remove()
                    Exit For
                End If
            Next

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnTheTotal", ex.Message, Erl())
        End Try
        Return dTotal
    End Function
    Private Function LoadTheListOfProcesses() As String
        Dim sReturn As String = ""
        Dim dTemp As Double
        Try
            lstProcesses.SuspendLayout()
            lstProcesses.Items.Clear()
            dTemp = 0
            Using searcher As New Management.ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_PerfFormattedData_PerfProc_Process")
                Using results As ManagementObjectCollection = searcher.Get()
                    For Each queryObj As ManagementObject In results
                        Dim dValue As Double = MakeZeroIfNull(queryObj("PercentProcessorTime"), "")
                        ' Processes with zero processor time are left out, and the "_Total" row is
                        ' listed only when its value is above zero.
                        If dValue > 0 Then
                            Dim iTemp As New ListViewItem
                            iTemp.Text = queryObj("IDProcess")
                            iTemp.SubItems.Add(queryObj("Name"))

                            iTemp.SubItems.Add("")
                            dTemp = MakeZeroIfNull(queryObj("PercentProcessorTime"), "")
                            ' Left-padding with zeros to six characters (for example, "12" becomes
                            ' "000012") lets the text column sort in numeric order before
                            ' RecalculateTheList replaces the value with a percentage.
                            Dim sBuff As String = "00000000" & queryObj("PercentProcessorTime")
                            iTemp.SubItems.Add(sBuff.Substring(sBuff.Length - 6))
                            ' The subitem order is ID, name, start time (filled in by
                            ' FillInTheBlanks), raw processor time and command line, and later
                            ' code depends on it. RecalculateTheList reads index 3, and
                            ' ReturnTheTotal reads index 1.
                            iTemp.SubItems.Add(GetCommandLineOfProcess(CLng(iTemp.Text)))
                            FillInTheBlanks(iTemp)
                            lstProcesses.Items.Add(iTemp)
                        End If
                    Next
                End Using
            End Using

            lstProcesses.ResumeLayout()
            ' Sorting happens before the "_Total" row is removed and the values are rescaled; the
            ' rescaled values are written back in this sorted order.
            SortMyListViewByColumn(lstProcesses, 3, False, True)
            RecalculateTheList()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl())
        Finally

        End Try
        Return sReturn
    End Function
    Public Function GetCommandLineOfProcess(pID As Long) As String
        Dim sReturn As String = ""
        Try
            ' Runs a separate WMI query for each process ID; if there are several matches, the
            ' last one wins.
            Using searcher As New Management.ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_Process WHERE ProcessId = " & pID)
                Using results As ManagementObjectCollection = searcher.Get()
                    For Each m As ManagementObject In results
                        sReturn = m("CommandLine")
                    Next
                End Using
            End Using
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetCommandLineOfProcess", ex.Message, Erl())
        Finally

        End Try
        Return sReturn
    End Function
    Private Sub FillInTheBlanks(ByRef li As ListViewItem)
        Try
            ' A full process snapshot is taken for every row, and rows are matched by comparing
            ' each ID with the item text converted to a number.
            Dim sProcList() As Process = Process.GetProcesses()
            For Each proc As Process In sProcList
                ' The idle process with ID 0 has no start time to read, so its start-time cell is
                ' left blank instead.
                If proc.Id = 0 AndAlso li.Text = "0" Then
                    li.Text = 0
                    li.SubItems(2).Text = ""
                Else
                    If proc.Id = li.Text Then
                        ' Reading StartTime can throw for processes that cannot be accessed; the
                        ' error is logged and the start-time cell stays empty.
                        li.SubItems(2).Text = proc.StartTime
                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FillInTheBlanks", ex.Message, Erl())
        End Try
    End Sub
#End Region

End Class
