<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOfficeActivation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOfficeActivation))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.cmdBrowse = New System.Windows.Forms.Button()
        Me.txtNewKey = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdInstall = New System.Windows.Forms.Button()
        Me.cmdActivate = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdRead = New System.Windows.Forms.Button()
        Me.cmdRemove = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.LastFive = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Status_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.chkViewFullReadout = New System.Windows.Forms.CheckBox()
        Me.lblTooManyKeys = New System.Windows.Forms.Label()
        Me.Label_Uninstall = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ospp.vbs Path"
        '
        'txtPath
        '
        Me.txtPath.Location = New System.Drawing.Point(91, 26)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(402, 20)
        Me.txtPath.TabIndex = 1
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Location = New System.Drawing.Point(499, 24)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(28, 23)
        Me.cmdBrowse.TabIndex = 2
        Me.cmdBrowse.Text = "<"
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'txtNewKey
        '
        Me.txtNewKey.Location = New System.Drawing.Point(91, 198)
        Me.txtNewKey.Name = "txtNewKey"
        Me.txtNewKey.Size = New System.Drawing.Size(215, 20)
        Me.txtNewKey.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 201)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "New Key"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(88, 221)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(207, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Format: 00000-00000-00000-00000-00000"
        '
        'cmdInstall
        '
        Me.cmdInstall.Enabled = False
        Me.cmdInstall.Location = New System.Drawing.Point(312, 195)
        Me.cmdInstall.Name = "cmdInstall"
        Me.cmdInstall.Size = New System.Drawing.Size(75, 23)
        Me.cmdInstall.TabIndex = 6
        Me.cmdInstall.Text = "Install Key"
        Me.cmdInstall.UseVisualStyleBackColor = True
        '
        'cmdActivate
        '
        Me.cmdActivate.Enabled = False
        Me.cmdActivate.Location = New System.Drawing.Point(17, 23)
        Me.cmdActivate.Name = "cmdActivate"
        Me.cmdActivate.Size = New System.Drawing.Size(122, 23)
        Me.cmdActivate.TabIndex = 7
        Me.cmdActivate.Text = "Activate Now"
        Me.cmdActivate.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 356)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(540, 22)
        Me.StatusStrip1.TabIndex = 8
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
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Present Keys"
        '
        'cmdRead
        '
        Me.cmdRead.Location = New System.Drawing.Point(312, 83)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.Size = New System.Drawing.Size(75, 23)
        Me.cmdRead.TabIndex = 12
        Me.cmdRead.Text = "Read Key"
        Me.cmdRead.UseVisualStyleBackColor = True
        '
        'cmdRemove
        '
        Me.cmdRemove.Enabled = False
        Me.cmdRemove.Location = New System.Drawing.Point(312, 145)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(154, 23)
        Me.cmdRemove.TabIndex = 13
        Me.cmdRemove.Text = "Remove Selected Key"
        Me.cmdRemove.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LastFive, Me.Status_c})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(91, 83)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(215, 85)
        Me.ListView1.TabIndex = 14
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'LastFive
        '
        Me.LastFive.Text = "Last 5 Digit"
        Me.LastFive.Width = 67
        '
        'Status_c
        '
        Me.Status_c.Text = "Status"
        Me.Status_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Status_c.Width = 143
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'chkViewFullReadout
        '
        Me.chkViewFullReadout.AutoSize = True
        Me.chkViewFullReadout.Location = New System.Drawing.Point(393, 87)
        Me.chkViewFullReadout.Name = "chkViewFullReadout"
        Me.chkViewFullReadout.Size = New System.Drawing.Size(112, 17)
        Me.chkViewFullReadout.TabIndex = 15
        Me.chkViewFullReadout.Text = "View Full Readout"
        Me.chkViewFullReadout.UseVisualStyleBackColor = True
        '
        'lblTooManyKeys
        '
        Me.lblTooManyKeys.AutoSize = True
        Me.lblTooManyKeys.ForeColor = System.Drawing.Color.Red
        Me.lblTooManyKeys.Location = New System.Drawing.Point(24, 49)
        Me.lblTooManyKeys.Name = "lblTooManyKeys"
        Me.lblTooManyKeys.Size = New System.Drawing.Size(109, 13)
        Me.lblTooManyKeys.TabIndex = 16
        Me.lblTooManyKeys.Text = "Must have 1 Key only"
        Me.lblTooManyKeys.Visible = False
        '
        'Label_Uninstall
        '
        Me.Label_Uninstall.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Uninstall.Location = New System.Drawing.Point(16, 251)
        Me.Label_Uninstall.Name = "Label_Uninstall"
        Me.Label_Uninstall.Size = New System.Drawing.Size(371, 82)
        Me.Label_Uninstall.TabIndex = 17
        Me.Label_Uninstall.Text = "Before trying to activate Office" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Make sure you have uninstalled all prev" &
    "ious copies" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "And only then, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Inst" &
    "all the wanted version from a clean Install."
        Me.Label_Uninstall.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdActivate)
        Me.GroupBox1.Controls.Add(Me.lblTooManyKeys)
        Me.GroupBox1.Location = New System.Drawing.Point(368, 251)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(159, 82)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'frmOfficeActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 378)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label_Uninstall)
        Me.Controls.Add(Me.chkViewFullReadout)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.cmdRead)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.cmdInstall)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtNewKey)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.txtPath)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOfficeActivation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Office 2016/2019 Activation"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPath As TextBox
    Friend WithEvents cmdBrowse As Button
    Friend WithEvents txtNewKey As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cmdInstall As Button
    Friend WithEvents cmdActivate As Button
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents Label5 As Label
    Friend WithEvents cmdRead As Button
    Friend WithEvents cmdRemove As Button
    Friend WithEvents ListView1 As ListView
    Friend WithEvents LastFive As ColumnHeader
    Friend WithEvents Timer1 As Timer
    Friend WithEvents chkViewFullReadout As CheckBox
    Friend WithEvents Status_c As ColumnHeader
    Friend WithEvents lblTooManyKeys As Label
    Friend WithEvents Label_Uninstall As Label
    Friend WithEvents GroupBox1 As GroupBox
End Class
