<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStats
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStats))
        Me.PerformanceCPU = New System.Diagnostics.PerformanceCounter()
        Me.pcNetworkDownload = New System.Diagnostics.PerformanceCounter()
        Me.pcNetworkUpload = New System.Diagnostics.PerformanceCounter()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.lblCpu = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgCpu = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMemory = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgMemory = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblVirtual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgVirtual = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblNetworkUpload = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgNetworkUpload = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblNetworkDownload = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgNetworkDownload = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblHddActivity = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgHddActivity = New System.Windows.Forms.ToolStripProgressBar()
        Me.Timer1Second = New System.Windows.Forms.Timer(Me.components)
        Me.pcPageFile = New System.Diagnostics.PerformanceCounter()
        Me.pcHddActivity = New System.Diagnostics.PerformanceCounter()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cmdLog = New System.Windows.Forms.ToolStripButton()
        Me.cmdOpenLog = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        CType(Me.PerformanceCPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcNetworkDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcNetworkUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip.SuspendLayout()
        CType(Me.pcPageFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcHddActivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PerformanceCPU
        '
        Me.PerformanceCPU.CategoryName = "Processor"
        Me.PerformanceCPU.CounterName = "% Processor Time"
        Me.PerformanceCPU.InstanceName = "_Total"
        '
        'pcNetworkDownload
        '
        Me.pcNetworkDownload.CategoryName = "IPv4"
        Me.pcNetworkDownload.CounterName = "Datagrams Received/sec"
        '
        'pcNetworkUpload
        '
        Me.pcNetworkUpload.CategoryName = "IPv4"
        Me.pcNetworkUpload.CounterName = "Datagrams Sent/sec"
        '
        'StatusStrip
        '
        Me.StatusStrip.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblCpu, Me.ProgCpu, Me.ToolStripStatusLabel2, Me.lblMemory, Me.ProgMemory, Me.lblVirtual, Me.ProgVirtual, Me.ToolStripStatusLabel4, Me.lblNetworkUpload, Me.ProgNetworkUpload, Me.lblNetworkDownload, Me.ProgNetworkDownload, Me.ToolStripStatusLabel1, Me.lblHddActivity, Me.ProgHddActivity})
        Me.StatusStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.StatusStrip.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(215, 333)
        Me.StatusStrip.TabIndex = 0
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'lblCpu
        '
        Me.lblCpu.Name = "lblCpu"
        Me.lblCpu.Size = New System.Drawing.Size(212, 15)
        Me.lblCpu.Text = "Cpu Usage: 00"
        '
        'ProgCpu
        '
        Me.ProgCpu.Name = "ProgCpu"
        Me.ProgCpu.Size = New System.Drawing.Size(210, 15)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(212, 15)
        Me.ToolStripStatusLabel2.Text = " "
        '
        'lblMemory
        '
        Me.lblMemory.Name = "lblMemory"
        Me.lblMemory.Size = New System.Drawing.Size(212, 15)
        Me.lblMemory.Text = "Memory: 4.5 / 8.0"
        '
        'ProgMemory
        '
        Me.ProgMemory.Name = "ProgMemory"
        Me.ProgMemory.Size = New System.Drawing.Size(210, 15)
        '
        'lblVirtual
        '
        Me.lblVirtual.Name = "lblVirtual"
        Me.lblVirtual.Size = New System.Drawing.Size(212, 15)
        Me.lblVirtual.Text = "Virtual Memory: 2.5 / 6.0"
        '
        'ProgVirtual
        '
        Me.ProgVirtual.Name = "ProgVirtual"
        Me.ProgVirtual.Size = New System.Drawing.Size(210, 15)
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(212, 15)
        Me.ToolStripStatusLabel4.Text = " "
        '
        'lblNetworkUpload
        '
        Me.lblNetworkUpload.Name = "lblNetworkUpload"
        Me.lblNetworkUpload.Size = New System.Drawing.Size(212, 15)
        Me.lblNetworkUpload.Text = "Network Upload: 46.0"
        '
        'ProgNetworkUpload
        '
        Me.ProgNetworkUpload.Name = "ProgNetworkUpload"
        Me.ProgNetworkUpload.Size = New System.Drawing.Size(210, 15)
        '
        'lblNetworkDownload
        '
        Me.lblNetworkDownload.Name = "lblNetworkDownload"
        Me.lblNetworkDownload.Size = New System.Drawing.Size(212, 15)
        Me.lblNetworkDownload.Text = "Network Download: 46.0"
        '
        'ProgNetworkDownload
        '
        Me.ProgNetworkDownload.Name = "ProgNetworkDownload"
        Me.ProgNetworkDownload.Size = New System.Drawing.Size(210, 15)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(212, 15)
        Me.ToolStripStatusLabel1.Text = " "
        '
        'lblHddActivity
        '
        Me.lblHddActivity.Name = "lblHddActivity"
        Me.lblHddActivity.Size = New System.Drawing.Size(212, 15)
        Me.lblHddActivity.Text = "Hard Drive Activity"
        '
        'ProgHddActivity
        '
        Me.ProgHddActivity.Name = "ProgHddActivity"
        Me.ProgHddActivity.Size = New System.Drawing.Size(210, 15)
        '
        'Timer1Second
        '
        Me.Timer1Second.Interval = 1100
        '
        'pcPageFile
        '
        Me.pcPageFile.CategoryName = "Paging File"
        Me.pcPageFile.CounterName = "% Usage"
        Me.pcPageFile.InstanceName = "_Total"
        '
        'pcHddActivity
        '
        Me.pcHddActivity.CategoryName = "LogicalDisk"
        Me.pcHddActivity.CounterName = "Disk Transfers/sec"
        Me.pcHddActivity.InstanceName = "_Total"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdLog, Me.ToolStripSeparator1, Me.cmdOpenLog})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(215, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.StatusStrip1)
        Me.Panel1.Controls.Add(Me.StatusStrip)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(215, 397)
        Me.Panel1.TabIndex = 2
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 375)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(215, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel3.Text = "Status:"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(24, 17)
        Me.lblStatus.Text = "NA"
        '
        'cmdLog
        '
        Me.cmdLog.Image = CType(resources.GetObject("cmdLog.Image"), System.Drawing.Image)
        Me.cmdLog.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLog.Name = "cmdLog"
        Me.cmdLog.Size = New System.Drawing.Size(89, 22)
        Me.cmdLog.Text = "Save To Log"
        '
        'cmdOpenLog
        '
        Me.cmdOpenLog.Image = My.Resources.Resources.Indexing_Options
        Me.cmdOpenLog.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOpenLog.Name = "cmdOpenLog"
        Me.cmdOpenLog.Size = New System.Drawing.Size(79, 22)
        Me.cmdOpenLog.Text = "Open Log"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'frmStats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(215, 422)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmStats"
        Me.Text = "Stats"
        Me.TopMost = True
        CType(Me.PerformanceCPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcNetworkDownload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcNetworkUpload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.pcPageFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcHddActivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PerformanceCPU As PerformanceCounter
    Friend WithEvents pcNetworkDownload As PerformanceCounter
    Friend WithEvents pcNetworkUpload As PerformanceCounter
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents lblCpu As ToolStripStatusLabel
    Friend WithEvents ProgCpu As ToolStripProgressBar
    Friend WithEvents Timer1Second As Timer
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents lblMemory As ToolStripStatusLabel
    Friend WithEvents ProgMemory As ToolStripProgressBar
    Friend WithEvents lblVirtual As ToolStripStatusLabel
    Friend WithEvents ProgVirtual As ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents lblNetworkUpload As ToolStripStatusLabel
    Friend WithEvents ProgNetworkUpload As ToolStripProgressBar
    Friend WithEvents lblNetworkDownload As ToolStripStatusLabel
    Friend WithEvents ProgNetworkDownload As ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents lblHddActivity As ToolStripStatusLabel
    Friend WithEvents ProgHddActivity As ToolStripProgressBar
    Friend WithEvents pcPageFile As PerformanceCounter
    Friend WithEvents pcHddActivity As PerformanceCounter
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents cmdLog As ToolStripButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents cmdOpenLog As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
End Class
