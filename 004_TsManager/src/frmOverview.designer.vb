<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOverview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"C:", "500 G", "2.0 Tb", "25%", ".........."}, -1)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Ethernet", "Down", "Some Name", "Full Name in Description", "192.168.88.123", "192.168.88.123", "192.168.88.123", "1", "1,000,000,000"}, -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOverview))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lstLocalDrives = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblFreePageSize = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblTotalPageSize = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblFreeMemory = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblTotalMemory = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblCpuUsage = New System.Windows.Forms.Label
        Me.lblCpuID = New System.Windows.Forms.Label
        Me.lblCPUName = New System.Windows.Forms.Label
        Me.TimerLocalDrives = New System.Windows.Forms.Timer(Me.components)
        Me.TimerMemory = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lstNetworkCards = New System.Windows.Forms.ListView
        Me.Type_col = New System.Windows.Forms.ColumnHeader
        Me.Status_col = New System.Windows.Forms.ColumnHeader
        Me.Name_col = New System.Windows.Forms.ColumnHeader
        Me.Description_col = New System.Windows.Forms.ColumnHeader
        Me.IP_Address_col = New System.Windows.Forms.ColumnHeader
        Me.Gateway_col = New System.Windows.Forms.ColumnHeader
        Me.DNS_col = New System.Windows.Forms.ColumnHeader
        Me.Metric_col = New System.Windows.Forms.ColumnHeader
        Me.Speed_col = New System.Windows.Forms.ColumnHeader
        Me.TimerPageSize = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCPU = New System.Windows.Forms.Timer(Me.components)
        Me.PerformanceCPU = New System.Diagnostics.PerformanceCounter
        Me.ProgressBarCPU = New System.Windows.Forms.ProgressBar
        Me.pcPageFile = New System.Diagnostics.PerformanceCounter
        Me.lblNetworkInfo = New System.Windows.Forms.Label
        Me.pcNetworkUpload = New System.Diagnostics.PerformanceCounter
        Me.TimerNetwork = New System.Windows.Forms.Timer(Me.components)
        Me.pcNetworkDownload = New System.Diagnostics.PerformanceCounter
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GroupBoxProcesses = New System.Windows.Forms.GroupBox
        Me.lstProcesses = New System.Windows.Forms.ListView
        Me.ID_col = New System.Windows.Forms.ColumnHeader
        Me.ProcessName_col = New System.Windows.Forms.ColumnHeader
        Me.StartDate_col = New System.Windows.Forms.ColumnHeader
        Me.CpuUsage_col = New System.Windows.Forms.ColumnHeader
        Me.CommandLine_col = New System.Windows.Forms.ColumnHeader
        Me.TimerProcesses = New System.Windows.Forms.Timer(Me.components)
        Me.lblProcessesSeconds = New System.Windows.Forms.Label
        Me.chkShowAllNetworkCards = New System.Windows.Forms.CheckBox
        Me.lblDrivesSeconds = New System.Windows.Forms.Label
        Me.lblMemorySeconds = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PerformanceCPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcPageFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcNetworkUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcNetworkDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBoxProcesses.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lstLocalDrives)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(297, 126)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Local Drives"
        '
        'lstLocalDrives
        '
        Me.lstLocalDrives.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lstLocalDrives.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstLocalDrives.HideSelection = False
        Me.lstLocalDrives.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.lstLocalDrives.Location = New System.Drawing.Point(3, 16)
        Me.lstLocalDrives.Name = "lstLocalDrives"
        Me.lstLocalDrives.Size = New System.Drawing.Size(291, 107)
        Me.lstLocalDrives.TabIndex = 0
        Me.lstLocalDrives.UseCompatibleStateImageBehavior = False
        Me.lstLocalDrives.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Drv"
        Me.ColumnHeader1.Width = 35
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Free"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 69
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Total"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 67
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "In %"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 45
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Perc."
        Me.ColumnHeader5.Width = 45
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblFreePageSize)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lblTotalPageSize)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lblFreeMemory)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.lblTotalMemory)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(612, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(276, 123)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Memory"
        '
        'lblFreePageSize
        '
        Me.lblFreePageSize.Location = New System.Drawing.Point(118, 90)
        Me.lblFreePageSize.Name = "lblFreePageSize"
        Me.lblFreePageSize.Size = New System.Drawing.Size(132, 17)
        Me.lblFreePageSize.TabIndex = 7
        Me.lblFreePageSize.Text = "1,000,000,000,000"
        Me.lblFreePageSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(37, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Active Size"
        '
        'lblTotalPageSize
        '
        Me.lblTotalPageSize.Location = New System.Drawing.Point(118, 69)
        Me.lblTotalPageSize.Name = "lblTotalPageSize"
        Me.lblTotalPageSize.Size = New System.Drawing.Size(132, 17)
        Me.lblTotalPageSize.TabIndex = 5
        Me.lblTotalPageSize.Text = "1,000,000,000,000"
        Me.lblTotalPageSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(34, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Total Page File"
        '
        'lblFreeMemory
        '
        Me.lblFreeMemory.Location = New System.Drawing.Point(118, 38)
        Me.lblFreeMemory.Name = "lblFreeMemory"
        Me.lblFreeMemory.Size = New System.Drawing.Size(132, 17)
        Me.lblFreeMemory.TabIndex = 3
        Me.lblFreeMemory.Text = "1,000,000,000,000"
        Me.lblFreeMemory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(84, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Free"
        '
        'lblTotalMemory
        '
        Me.lblTotalMemory.Location = New System.Drawing.Point(118, 17)
        Me.lblTotalMemory.Name = "lblTotalMemory"
        Me.lblTotalMemory.Size = New System.Drawing.Size(132, 17)
        Me.lblTotalMemory.TabIndex = 1
        Me.lblTotalMemory.Text = "1,000,000,000,000"
        Me.lblTotalMemory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(81, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Total"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ProgressBarCPU)
        Me.GroupBox3.Controls.Add(Me.lblCpuUsage)
        Me.GroupBox3.Controls.Add(Me.lblCpuID)
        Me.GroupBox3.Controls.Add(Me.lblCPUName)
        Me.GroupBox3.Location = New System.Drawing.Point(315, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(291, 123)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "CPU"
        '
        'lblCpuUsage
        '
        Me.lblCpuUsage.Location = New System.Drawing.Point(6, 71)
        Me.lblCpuUsage.Name = "lblCpuUsage"
        Me.lblCpuUsage.Size = New System.Drawing.Size(279, 15)
        Me.lblCpuUsage.TabIndex = 8
        Me.lblCpuUsage.Text = "N/A"
        Me.lblCpuUsage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCpuID
        '
        Me.lblCpuID.Location = New System.Drawing.Point(6, 40)
        Me.lblCpuID.Name = "lblCpuID"
        Me.lblCpuID.Size = New System.Drawing.Size(279, 15)
        Me.lblCpuID.TabIndex = 7
        Me.lblCpuID.Text = "N/A"
        Me.lblCpuID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCPUName
        '
        Me.lblCPUName.Location = New System.Drawing.Point(6, 19)
        Me.lblCPUName.Name = "lblCPUName"
        Me.lblCPUName.Size = New System.Drawing.Size(279, 15)
        Me.lblCPUName.TabIndex = 5
        Me.lblCPUName.Text = "N/A"
        Me.lblCPUName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TimerLocalDrives
        '
        Me.TimerLocalDrives.Enabled = True
        Me.TimerLocalDrives.Interval = 2000
        '
        'TimerMemory
        '
        Me.TimerMemory.Enabled = True
        Me.TimerMemory.Interval = 1000
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.SplitContainer1)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 144)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(876, 172)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Network Cards"
        '
        'lstNetworkCards
        '
        Me.lstNetworkCards.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Type_col, Me.Status_col, Me.Name_col, Me.Description_col, Me.IP_Address_col, Me.Gateway_col, Me.DNS_col, Me.Metric_col, Me.Speed_col})
        Me.lstNetworkCards.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstNetworkCards.FullRowSelect = True
        Me.lstNetworkCards.HideSelection = False
        Me.lstNetworkCards.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem2})
        Me.lstNetworkCards.Location = New System.Drawing.Point(0, 0)
        Me.lstNetworkCards.Name = "lstNetworkCards"
        Me.lstNetworkCards.Size = New System.Drawing.Size(870, 118)
        Me.lstNetworkCards.TabIndex = 5
        Me.lstNetworkCards.UseCompatibleStateImageBehavior = False
        Me.lstNetworkCards.View = System.Windows.Forms.View.Details
        '
        'Type_col
        '
        Me.Type_col.Text = "Type"
        Me.Type_col.Width = 79
        '
        'Status_col
        '
        Me.Status_col.Text = "Status"
        '
        'Name_col
        '
        Me.Name_col.Text = "Name"
        Me.Name_col.Width = 209
        '
        'Description_col
        '
        Me.Description_col.Text = "Description"
        Me.Description_col.Width = 271
        '
        'IP_Address_col
        '
        Me.IP_Address_col.Text = "IP Address"
        Me.IP_Address_col.Width = 125
        '
        'Gateway_col
        '
        Me.Gateway_col.Text = "Gateway"
        Me.Gateway_col.Width = 0
        '
        'DNS_col
        '
        Me.DNS_col.Text = "DNS"
        Me.DNS_col.Width = 0
        '
        'Metric_col
        '
        Me.Metric_col.Text = "Metric"
        Me.Metric_col.Width = 0
        '
        'Speed_col
        '
        Me.Speed_col.Text = "Speed"
        Me.Speed_col.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Speed_col.Width = 85
        '
        'TimerPageSize
        '
        Me.TimerPageSize.Enabled = True
        Me.TimerPageSize.Interval = 1000
        '
        'TimerCPU
        '
        Me.TimerCPU.Enabled = True
        Me.TimerCPU.Interval = 1000
        '
        'PerformanceCPU
        '
        Me.PerformanceCPU.CategoryName = "Processor"
        Me.PerformanceCPU.CounterName = "% Processor Time"
        Me.PerformanceCPU.InstanceName = "_Total"
        '
        'ProgressBarCPU
        '
        Me.ProgressBarCPU.Location = New System.Drawing.Point(147, 92)
        Me.ProgressBarCPU.Name = "ProgressBarCPU"
        Me.ProgressBarCPU.Size = New System.Drawing.Size(138, 5)
        Me.ProgressBarCPU.TabIndex = 9
        '
        'pcPageFile
        '
        Me.pcPageFile.CategoryName = "Paging File"
        Me.pcPageFile.CounterName = "% Usage"
        Me.pcPageFile.InstanceName = "_Total"
        '
        'lblNetworkInfo
        '
        Me.lblNetworkInfo.Location = New System.Drawing.Point(177, 10)
        Me.lblNetworkInfo.Name = "lblNetworkInfo"
        Me.lblNetworkInfo.Size = New System.Drawing.Size(670, 14)
        Me.lblNetworkInfo.TabIndex = 7
        Me.lblNetworkInfo.Text = "N/A"
        Me.lblNetworkInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pcNetworkUpload
        '
        Me.pcNetworkUpload.CategoryName = "IPv4"
        Me.pcNetworkUpload.CounterName = "Datagrams Sent/sec"
        '
        'TimerNetwork
        '
        Me.TimerNetwork.Enabled = True
        Me.TimerNetwork.Interval = 1000
        '
        'pcNetworkDownload
        '
        Me.pcNetworkDownload.CategoryName = "IPv4"
        Me.pcNetworkDownload.CounterName = "Datagrams Received/sec"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 16)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkShowAllNetworkCards)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblNetworkInfo)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.lstNetworkCards)
        Me.SplitContainer1.Size = New System.Drawing.Size(870, 153)
        Me.SplitContainer1.SplitterDistance = 31
        Me.SplitContainer1.TabIndex = 6
        '
        'GroupBoxProcesses
        '
        Me.GroupBoxProcesses.Controls.Add(Me.lstProcesses)
        Me.GroupBoxProcesses.Location = New System.Drawing.Point(15, 322)
        Me.GroupBoxProcesses.Name = "GroupBoxProcesses"
        Me.GroupBoxProcesses.Size = New System.Drawing.Size(870, 169)
        Me.GroupBoxProcesses.TabIndex = 4
        Me.GroupBoxProcesses.TabStop = False
        Me.GroupBoxProcesses.Text = "Active Processes"
        '
        'lstProcesses
        '
        Me.lstProcesses.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID_col, Me.ProcessName_col, Me.StartDate_col, Me.CpuUsage_col, Me.CommandLine_col})
        Me.lstProcesses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstProcesses.FullRowSelect = True
        Me.lstProcesses.HideSelection = False
        Me.lstProcesses.Location = New System.Drawing.Point(3, 16)
        Me.lstProcesses.Name = "lstProcesses"
        Me.lstProcesses.Size = New System.Drawing.Size(864, 150)
        Me.lstProcesses.TabIndex = 3
        Me.lstProcesses.UseCompatibleStateImageBehavior = False
        Me.lstProcesses.View = System.Windows.Forms.View.Details
        '
        'ID_col
        '
        Me.ID_col.Text = "ID"
        Me.ID_col.Width = 100
        '
        'ProcessName_col
        '
        Me.ProcessName_col.Text = "Process Name"
        Me.ProcessName_col.Width = 273
        '
        'StartDate_col
        '
        Me.StartDate_col.Text = "Start Date"
        Me.StartDate_col.Width = 156
        '
        'CpuUsage_col
        '
        Me.CpuUsage_col.Text = "CPU"
        Me.CpuUsage_col.Width = 50
        '
        'CommandLine_col
        '
        Me.CommandLine_col.Text = "CommandLine"
        Me.CommandLine_col.Width = 251
        '
        'TimerProcesses
        '
        Me.TimerProcesses.Enabled = True
        Me.TimerProcesses.Interval = 1000
        '
        'lblProcessesSeconds
        '
        Me.lblProcessesSeconds.AutoSize = True
        Me.lblProcessesSeconds.ForeColor = System.Drawing.Color.DarkGray
        Me.lblProcessesSeconds.Location = New System.Drawing.Point(130, 322)
        Me.lblProcessesSeconds.Name = "lblProcessesSeconds"
        Me.lblProcessesSeconds.Size = New System.Drawing.Size(13, 13)
        Me.lblProcessesSeconds.TabIndex = 10
        Me.lblProcessesSeconds.Text = "0"
        '
        'chkShowAllNetworkCards
        '
        Me.chkShowAllNetworkCards.AutoSize = True
        Me.chkShowAllNetworkCards.Location = New System.Drawing.Point(14, 10)
        Me.chkShowAllNetworkCards.Name = "chkShowAllNetworkCards"
        Me.chkShowAllNetworkCards.Size = New System.Drawing.Size(140, 17)
        Me.chkShowAllNetworkCards.TabIndex = 11
        Me.chkShowAllNetworkCards.Text = "Show All Network Cards"
        Me.chkShowAllNetworkCards.UseVisualStyleBackColor = True
        '
        'lblDrivesSeconds
        '
        Me.lblDrivesSeconds.AutoSize = True
        Me.lblDrivesSeconds.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDrivesSeconds.Location = New System.Drawing.Point(130, 12)
        Me.lblDrivesSeconds.Name = "lblDrivesSeconds"
        Me.lblDrivesSeconds.Size = New System.Drawing.Size(13, 13)
        Me.lblDrivesSeconds.TabIndex = 11
        Me.lblDrivesSeconds.Text = "0"
        '
        'lblMemorySeconds
        '
        Me.lblMemorySeconds.AutoSize = True
        Me.lblMemorySeconds.ForeColor = System.Drawing.Color.DarkGray
        Me.lblMemorySeconds.Location = New System.Drawing.Point(693, 12)
        Me.lblMemorySeconds.Name = "lblMemorySeconds"
        Me.lblMemorySeconds.Size = New System.Drawing.Size(13, 13)
        Me.lblMemorySeconds.TabIndex = 12
        Me.lblMemorySeconds.Text = "0"
        '
        'frmOverview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(899, 503)
        Me.Controls.Add(Me.lblMemorySeconds)
        Me.Controls.Add(Me.lblDrivesSeconds)
        Me.Controls.Add(Me.lblProcessesSeconds)
        Me.Controls.Add(Me.GroupBoxProcesses)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmOverview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Overview"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PerformanceCPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcPageFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcNetworkUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcNetworkDownload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBoxProcesses.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lstLocalDrives As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TimerLocalDrives As System.Windows.Forms.Timer
    Friend WithEvents lblFreeMemory As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblTotalMemory As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TimerMemory As System.Windows.Forms.Timer
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblCpuID As System.Windows.Forms.Label
    Friend WithEvents lblCPUName As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lstNetworkCards As System.Windows.Forms.ListView
    Friend WithEvents Type_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents Status_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents Name_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents Description_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents IP_Address_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents Gateway_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents DNS_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents Metric_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents Speed_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblFreePageSize As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblTotalPageSize As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TimerPageSize As System.Windows.Forms.Timer
    Friend WithEvents lblCpuUsage As System.Windows.Forms.Label
    Friend WithEvents TimerCPU As System.Windows.Forms.Timer
    Friend WithEvents PerformanceCPU As System.Diagnostics.PerformanceCounter
    Friend WithEvents ProgressBarCPU As System.Windows.Forms.ProgressBar
    Friend WithEvents pcPageFile As System.Diagnostics.PerformanceCounter
    Friend WithEvents lblNetworkInfo As System.Windows.Forms.Label
    Friend WithEvents pcNetworkUpload As System.Diagnostics.PerformanceCounter
    Friend WithEvents TimerNetwork As System.Windows.Forms.Timer
    Friend WithEvents pcNetworkDownload As System.Diagnostics.PerformanceCounter
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBoxProcesses As System.Windows.Forms.GroupBox
    Friend WithEvents lstProcesses As System.Windows.Forms.ListView
    Friend WithEvents ID_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents ProcessName_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents StartDate_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents CpuUsage_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents CommandLine_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents TimerProcesses As System.Windows.Forms.Timer
    Friend WithEvents lblProcessesSeconds As System.Windows.Forms.Label
    Friend WithEvents chkShowAllNetworkCards As System.Windows.Forms.CheckBox
    Friend WithEvents lblDrivesSeconds As System.Windows.Forms.Label
    Friend WithEvents lblMemorySeconds As System.Windows.Forms.Label
End Class
