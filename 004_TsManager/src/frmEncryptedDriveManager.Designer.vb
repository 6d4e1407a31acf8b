<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEncryptedDriveManager
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEncryptedDriveManager))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.DriveLetter_Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Volume_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Status_Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Protection_Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Size_Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Version_Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblRefresh = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TurnONBitLockerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurnOFFBitLockerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.LockDriveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnLockDriveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Percentage_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RefreshTheListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblListCount, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.lblStatus, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel5, Me.lblRefresh})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 203)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(761, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DriveLetter_Col, Me.Volume_col, Me.Size_Col, Me.Status_Col, Me.Protection_Col, Me.Version_Col, Me.Percentage_col})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(761, 203)
        Me.ListView1.TabIndex = 2
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'DriveLetter_Col
        '
        Me.DriveLetter_Col.Text = "Drv"
        Me.DriveLetter_Col.Width = 39
        '
        'Volume_col
        '
        Me.Volume_col.Text = "Volume"
        Me.Volume_col.Width = 142
        '
        'Status_Col
        '
        Me.Status_Col.Text = "Status"
        Me.Status_Col.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Status_Col.Width = 104
        '
        'Protection_Col
        '
        Me.Protection_Col.Text = "Protection"
        Me.Protection_Col.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Protection_Col.Width = 128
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
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel4.Text = "Status:"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(29, 17)
        Me.lblStatus.Text = "N/A"
        '
        'Size_Col
        '
        Me.Size_Col.Text = "Size"
        Me.Size_Col.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Size_Col.Width = 107
        '
        'Version_Col
        '
        Me.Version_Col.Text = "Version"
        Me.Version_Col.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Version_Col.Width = 89
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel5.Text = "Refresh In:"
        '
        'lblRefresh
        '
        Me.lblRefresh.Name = "lblRefresh"
        Me.lblRefresh.Size = New System.Drawing.Size(13, 17)
        Me.lblRefresh.Text = "5"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshTheListToolStripMenuItem, Me.ToolStripMenuItem3, Me.TurnONBitLockerToolStripMenuItem, Me.TurnOFFBitLockerToolStripMenuItem, Me.ToolStripMenuItem1, Me.LockDriveToolStripMenuItem, Me.UnLockDriveToolStripMenuItem, Me.ToolStripMenuItem2, Me.ChangePasswordToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(181, 176)
        '
        'TurnONBitLockerToolStripMenuItem
        '
        Me.TurnONBitLockerToolStripMenuItem.Name = "TurnONBitLockerToolStripMenuItem"
        Me.TurnONBitLockerToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TurnONBitLockerToolStripMenuItem.Text = "Turn ON BitLocker"
        '
        'TurnOFFBitLockerToolStripMenuItem
        '
        Me.TurnOFFBitLockerToolStripMenuItem.Name = "TurnOFFBitLockerToolStripMenuItem"
        Me.TurnOFFBitLockerToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TurnOFFBitLockerToolStripMenuItem.Text = "Turn OFF BitLocker"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(177, 6)
        '
        'LockDriveToolStripMenuItem
        '
        Me.LockDriveToolStripMenuItem.Name = "LockDriveToolStripMenuItem"
        Me.LockDriveToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LockDriveToolStripMenuItem.Text = "Lock Drive"
        '
        'UnLockDriveToolStripMenuItem
        '
        Me.UnLockDriveToolStripMenuItem.Name = "UnLockDriveToolStripMenuItem"
        Me.UnLockDriveToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.UnLockDriveToolStripMenuItem.Text = "UnLock Drive"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(177, 6)
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "Change Password"
        '
        'Percentage_col
        '
        Me.Percentage_col.Text = "Perc."
        Me.Percentage_col.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RefreshTheListToolStripMenuItem
        '
        Me.RefreshTheListToolStripMenuItem.Name = "RefreshTheListToolStripMenuItem"
        Me.RefreshTheListToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.RefreshTheListToolStripMenuItem.Text = "Refresh The List"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(177, 6)
        '
        'frmEncryptedDriveManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(761, 225)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEncryptedDriveManager"
        Me.Text = "Encrypted Drive Manager"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents lblListCount As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As ToolStripStatusLabel
    Friend WithEvents lblRefresh As ToolStripStatusLabel
    Friend WithEvents ListView1 As ListView
    Friend WithEvents DriveLetter_Col As ColumnHeader
    Friend WithEvents Volume_col As ColumnHeader
    Friend WithEvents Size_Col As ColumnHeader
    Friend WithEvents Status_Col As ColumnHeader
    Friend WithEvents Protection_Col As ColumnHeader
    Friend WithEvents Version_Col As ColumnHeader
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TurnONBitLockerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TurnOFFBitLockerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents LockDriveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UnLockDriveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents ChangePasswordToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Percentage_col As ColumnHeader
    Friend WithEvents RefreshTheListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
End Class
