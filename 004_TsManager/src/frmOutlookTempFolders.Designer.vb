<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOutlookTempFolders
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOutlookTempFolders))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ID_Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Name_Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Path_Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Size_Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ClearTheFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyPathToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExploreTheFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GiveMeAccessToTheFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CancelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTotalSpace = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID_Col, Me.Name_Col, Me.Path_Col, Me.Size_Col})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 25)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(735, 261)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ID_Col
        '
        Me.ID_Col.Text = "ID"
        Me.ID_Col.Width = 0
        '
        'Name_Col
        '
        Me.Name_Col.Text = "Name"
        Me.Name_Col.Width = 118
        '
        'Path_Col
        '
        Me.Path_Col.Text = "Path"
        Me.Path_Col.Width = 508
        '
        'Size_Col
        '
        Me.Size_Col.Text = "Size (Mb)"
        Me.Size_Col.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Size_Col.Width = 75
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearTheFolderToolStripMenuItem, Me.CopyPathToClipboardToolStripMenuItem, Me.ExploreTheFolderToolStripMenuItem, Me.ToolStripMenuItem1, Me.GiveMeAccessToTheFolderToolStripMenuItem, Me.ToolStripMenuItem2, Me.CancelToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(227, 148)
        '
        'ClearTheFolderToolStripMenuItem
        '
        Me.ClearTheFolderToolStripMenuItem.Name = "ClearTheFolderToolStripMenuItem"
        Me.ClearTheFolderToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ClearTheFolderToolStripMenuItem.Text = "Clear The Folder"
        '
        'CopyPathToClipboardToolStripMenuItem
        '
        Me.CopyPathToClipboardToolStripMenuItem.Name = "CopyPathToClipboardToolStripMenuItem"
        Me.CopyPathToClipboardToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.CopyPathToClipboardToolStripMenuItem.Text = "Copy Path to Clipboard"
        '
        'ExploreTheFolderToolStripMenuItem
        '
        Me.ExploreTheFolderToolStripMenuItem.Name = "ExploreTheFolderToolStripMenuItem"
        Me.ExploreTheFolderToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ExploreTheFolderToolStripMenuItem.Text = "Explore the Folder"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(223, 6)
        '
        'GiveMeAccessToTheFolderToolStripMenuItem
        '
        Me.GiveMeAccessToTheFolderToolStripMenuItem.Name = "GiveMeAccessToTheFolderToolStripMenuItem"
        Me.GiveMeAccessToTheFolderToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.GiveMeAccessToTheFolderToolStripMenuItem.Text = "Give Me Access to the Folder"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(223, 6)
        '
        'CancelToolStripMenuItem
        '
        Me.CancelToolStripMenuItem.Name = "CancelToolStripMenuItem"
        Me.CancelToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.CancelToolStripMenuItem.Text = "Cancel"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblListCount, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.lblTotalSpace})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 286)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(735, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel1.Text = "List Count:"
        '
        'lblListCount
        '
        Me.lblListCount.Name = "lblListCount"
        Me.lblListCount.Size = New System.Drawing.Size(13, 17)
        Me.lblListCount.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(127, 17)
        Me.ToolStripStatusLabel3.Text = "Total Space Used (Mb):"
        '
        'lblTotalSpace
        '
        Me.lblTotalSpace.Name = "lblTotalSpace"
        Me.lblTotalSpace.Size = New System.Drawing.Size(13, 17)
        Me.lblTotalSpace.Text = "0"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdRefresh})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(735, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Image = My.Resources.Resources.REFRESH
        Me.cmdRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(66, 22)
        Me.cmdRefresh.Text = "Refresh"
        '
        'frmOutlookTempFolders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 308)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOutlookTempFolders"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Outlook Temp Folders"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ListView1 As Windows.Forms.ListView
    Friend WithEvents ID_Col As Windows.Forms.ColumnHeader
    Friend WithEvents Name_Col As Windows.Forms.ColumnHeader
    Friend WithEvents Path_Col As Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As Windows.Forms.ContextMenuStrip
    Friend WithEvents ClearTheFolderToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents Size_Col As Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripMenuItem1 As Windows.Forms.ToolStripSeparator
    Friend WithEvents CancelToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExploreTheFolderToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyPathToClipboardToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblListCount As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As Windows.Forms.ToolStrip
    Friend WithEvents cmdRefresh As Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel2 As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTotalSpace As Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GiveMeAccessToTheFolderToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As Windows.Forms.ToolStripSeparator
End Class
