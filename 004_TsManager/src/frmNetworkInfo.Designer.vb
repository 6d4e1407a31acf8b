<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNetworkInfo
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
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Ethernet", "Down", "Some Name", "Full Name in Description", "192.168.88.123", "192.168.88.123", "192.168.88.123", "1", "1,000,000,000"}, -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNetworkInfo))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Type_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Status_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Name_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Description_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IP_Address_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Gateway_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DNS_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Metric_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Speed_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Index_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Type_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSwitchToPublic = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSwitchToPrivate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RefreshThisLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.cboExternalIp = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtExternalIpv4 = New System.Windows.Forms.ToolStripTextBox()
        Me.cmdRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cboMetric = New System.Windows.Forms.ToolStripComboBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Type_col, Me.Status_col, Me.Name_col, Me.Description_col, Me.IP_Address_col, Me.Gateway_col, Me.DNS_col, Me.Metric_col, Me.Speed_col, Me.Index_c, Me.Type_c})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.ListView1.Location = New System.Drawing.Point(0, 25)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(1294, 283)
        Me.ListView1.TabIndex = 4
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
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
        Me.IP_Address_col.Width = 177
        '
        'Gateway_col
        '
        Me.Gateway_col.Text = "Gateway"
        Me.Gateway_col.Width = 97
        '
        'DNS_col
        '
        Me.DNS_col.Text = "DNS"
        Me.DNS_col.Width = 101
        '
        'Metric_col
        '
        Me.Metric_col.Text = "Metric"
        Me.Metric_col.Width = 42
        '
        'Speed_col
        '
        Me.Speed_col.Text = "Speed"
        Me.Speed_col.Width = 96
        '
        'Index_c
        '
        Me.Index_c.Text = "Index"
        Me.Index_c.Width = 40
        '
        'Type_c
        '
        Me.Type_c.Text = "Type"
        Me.Type_c.Width = 72
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSwitchToPublic, Me.mnuSwitchToPrivate, Me.ToolStripMenuItem1, Me.RefreshThisLineToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(269, 76)
        '
        'mnuSwitchToPublic
        '
        Me.mnuSwitchToPublic.Name = "mnuSwitchToPublic"
        Me.mnuSwitchToPublic.Size = New System.Drawing.Size(268, 22)
        Me.mnuSwitchToPublic.Text = "Switch Network Category To PUBLIC"
        '
        'mnuSwitchToPrivate
        '
        Me.mnuSwitchToPrivate.Name = "mnuSwitchToPrivate"
        Me.mnuSwitchToPrivate.Size = New System.Drawing.Size(268, 22)
        Me.mnuSwitchToPrivate.Text = "Switch Network Category To PRIVATE"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(265, 6)
        '
        'RefreshThisLineToolStripMenuItem
        '
        Me.RefreshThisLineToolStripMenuItem.Name = "RefreshThisLineToolStripMenuItem"
        Me.RefreshThisLineToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.RefreshThisLineToolStripMenuItem.Text = "Refresh This Line"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.cboExternalIp, Me.ToolStripSeparator2, Me.ToolStripLabel1, Me.txtExternalIpv4, Me.cmdRefresh, Me.ToolStripSeparator1, Me.ToolStripLabel2, Me.cboMetric})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1294, 25)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(84, 22)
        Me.ToolStripLabel3.Text = "External IP Site"
        '
        'cboExternalIp
        '
        Me.cboExternalIp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboExternalIp.Items.AddRange(New Object() {"Opt.1", "Opt.2"})
        Me.cboExternalIp.Name = "cboExternalIp"
        Me.cboExternalIp.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripLabel1.Text = "External IP v4:"
        '
        'txtExternalIpv4
        '
        Me.txtExternalIpv4.Name = "txtExternalIpv4"
        Me.txtExternalIpv4.Size = New System.Drawing.Size(150, 25)
        Me.txtExternalIpv4.Text = "N/A"
        Me.txtExternalIpv4.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Image = My.Resources.Resources.REFRESH
        Me.cmdRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(125, 22)
        Me.cmdRefresh.Text = "Refresh Everything"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 308)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1294, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel1.Text = "Status:"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(29, 17)
        Me.lblStatus.Text = "N/A"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(108, 22)
        Me.ToolStripLabel2.Text = "Get InterfaceMetric"
        '
        'cboMetric
        '
        Me.cboMetric.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMetric.Items.AddRange(New Object() {"No", "Yes"})
        Me.cboMetric.Name = "cboMetric"
        Me.cboMetric.Size = New System.Drawing.Size(75, 25)
        '
        'frmNetworkInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1294, 330)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmNetworkInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Network Info"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ListView1 As ListView
    Friend WithEvents Name_col As ColumnHeader
    Friend WithEvents IP_Address_col As ColumnHeader
    Friend WithEvents Gateway_col As ColumnHeader
    Friend WithEvents DNS_col As ColumnHeader
    Friend WithEvents Metric_col As ColumnHeader
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents cmdRefresh As ToolStripButton
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents txtExternalIpv4 As ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents Type_col As ColumnHeader
    Friend WithEvents Status_col As ColumnHeader
    Friend WithEvents Description_col As ColumnHeader
    Friend WithEvents Speed_col As ColumnHeader
    Friend WithEvents ToolStripLabel3 As ToolStripLabel
    Friend WithEvents cboExternalIp As ToolStripComboBox
    Friend WithEvents Index_c As ColumnHeader
    Friend WithEvents Type_c As ColumnHeader
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents mnuSwitchToPublic As ToolStripMenuItem
    Friend WithEvents mnuSwitchToPrivate As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents RefreshThisLineToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents cboMetric As ToolStripComboBox
End Class
