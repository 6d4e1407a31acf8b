<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMTU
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMTU))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtInitial = New System.Windows.Forms.TextBox()
        Me.txtOptomized = New System.Windows.Forms.TextBox()
        Me.cmdScan = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSize = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.MTU_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Name_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IP_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SetMTUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CancelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.CopyCardNameToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdShowInDOS = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdShowCommands = New System.Windows.Forms.ToolStripButton()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(119, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "To"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Try From"
        '
        'txtInitial
        '
        Me.txtInitial.Location = New System.Drawing.Point(65, 37)
        Me.txtInitial.Name = "txtInitial"
        Me.txtInitial.Size = New System.Drawing.Size(42, 20)
        Me.txtInitial.TabIndex = 16
        Me.txtInitial.Text = "2000"
        Me.txtInitial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOptomized
        '
        Me.txtOptomized.Location = New System.Drawing.Point(102, 92)
        Me.txtOptomized.Name = "txtOptomized"
        Me.txtOptomized.Size = New System.Drawing.Size(85, 20)
        Me.txtOptomized.TabIndex = 15
        Me.txtOptomized.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdScan
        '
        Me.cmdScan.Location = New System.Drawing.Point(102, 63)
        Me.cmdScan.Name = "cmdScan"
        Me.cmdScan.Size = New System.Drawing.Size(85, 23)
        Me.cmdScan.TabIndex = 14
        Me.cmdScan.Text = "Scan"
        Me.cmdScan.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Optimal"
        '
        'txtSize
        '
        Me.txtSize.Location = New System.Drawing.Point(13, 66)
        Me.txtSize.Name = "txtSize"
        Me.txtSize.Size = New System.Drawing.Size(62, 20)
        Me.txtSize.TabIndex = 12
        Me.txtSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(207, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Scan Result"
        '
        'txtStatus
        '
        Me.txtStatus.Location = New System.Drawing.Point(208, 53)
        Me.txtStatus.Multiline = True
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtStatus.Size = New System.Drawing.Size(238, 59)
        Me.txtStatus.TabIndex = 10
        '
        'txtTo
        '
        Me.txtTo.Location = New System.Drawing.Point(145, 37)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(42, 20)
        Me.txtTo.TabIndex = 19
        Me.txtTo.Text = "1000"
        Me.txtTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.MTU_c, Me.Name_c, Me.IP_c})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(12, 157)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(434, 158)
        Me.ListView1.TabIndex = 20
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'MTU_c
        '
        Me.MTU_c.Text = "MTU"
        Me.MTU_c.Width = 50
        '
        'Name_c
        '
        Me.Name_c.Text = "Name"
        Me.Name_c.Width = 165
        '
        'IP_c
        '
        Me.IP_c.Text = "IP"
        Me.IP_c.Width = 186
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetMTUToolStripMenuItem, Me.CopyCardNameToClipboardToolStripMenuItem, Me.ToolStripMenuItem1, Me.CancelToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(235, 76)
        '
        'SetMTUToolStripMenuItem
        '
        Me.SetMTUToolStripMenuItem.Name = "SetMTUToolStripMenuItem"
        Me.SetMTUToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.SetMTUToolStripMenuItem.Text = "Set MTU to Optimal"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(231, 6)
        '
        'CancelToolStripMenuItem
        '
        Me.CancelToolStripMenuItem.Name = "CancelToolStripMenuItem"
        Me.CancelToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.CancelToolStripMenuItem.Text = "Cancel"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Installed Network Cards"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Location = New System.Drawing.Point(361, 134)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(85, 20)
        Me.cmdRefresh.TabIndex = 23
        Me.cmdRefresh.Text = "Refresh"
        Me.cmdRefresh.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdRefresh.UseVisualStyleBackColor = True
        '
        'CopyCardNameToClipboardToolStripMenuItem
        '
        Me.CopyCardNameToClipboardToolStripMenuItem.Name = "CopyCardNameToClipboardToolStripMenuItem"
        Me.CopyCardNameToClipboardToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.CopyCardNameToClipboardToolStripMenuItem.Text = "Copy Card Name to Clipboard"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdShowInDOS, Me.ToolStripSeparator1, Me.cmdShowCommands})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(458, 25)
        Me.ToolStrip1.TabIndex = 24
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdShowInDOS
        '
        Me.cmdShowInDOS.Image = My.Resources.Resources.Dos_Propmt
        Me.cmdShowInDOS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdShowInDOS.Name = "cmdShowInDOS"
        Me.cmdShowInDOS.Size = New System.Drawing.Size(128, 22)
        Me.cmdShowInDOS.Text = "Show Cards in DOS"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'cmdShowCommands
        '
        Me.cmdShowCommands.Image = My.Resources.Resources.AdminTools
        Me.cmdShowCommands.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdShowCommands.Name = "cmdShowCommands"
        Me.cmdShowCommands.Size = New System.Drawing.Size(121, 22)
        Me.cmdShowCommands.Text = "Show Commands"
        '
        'frmMTU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(458, 329)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.txtTo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtInitial)
        Me.Controls.Add(Me.txtOptomized)
        Me.Controls.Add(Me.cmdScan)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSize)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMTU"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MTU"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtInitial As System.Windows.Forms.TextBox
    Friend WithEvents txtOptomized As System.Windows.Forms.TextBox
    Friend WithEvents cmdScan As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSize As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents MTU_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Name_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents IP_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As Label
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents SetMTUToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents CancelToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents cmdRefresh As Button
    Friend WithEvents CopyCardNameToClipboardToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents cmdShowInDOS As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents cmdShowCommands As ToolStripButton
End Class
