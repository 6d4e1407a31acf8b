<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKillTaskByName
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKillTaskByName))
        Me.cmdKill = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTask = New System.Windows.Forms.TextBox()
        Me.GroupBoxUser = New System.Windows.Forms.GroupBox()
        Me.lblSeconds = New System.Windows.Forms.Label()
        Me.cboUserName = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdRefreshListNow = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBoxUser.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdKill
        '
        Me.cmdKill.Location = New System.Drawing.Point(143, 284)
        Me.cmdKill.Name = "cmdKill"
        Me.cmdKill.Size = New System.Drawing.Size(144, 23)
        Me.cmdKill.TabIndex = 0
        Me.cmdKill.Text = "Kill All Tasks by Name"
        Me.cmdKill.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Task Name"
        '
        'txtTask
        '
        Me.txtTask.Location = New System.Drawing.Point(85, 22)
        Me.txtTask.Name = "txtTask"
        Me.txtTask.Size = New System.Drawing.Size(175, 20)
        Me.txtTask.TabIndex = 2
        '
        'GroupBoxUser
        '
        Me.GroupBoxUser.Controls.Add(Me.cboUserName)
        Me.GroupBoxUser.Controls.Add(Me.txtTask)
        Me.GroupBoxUser.Controls.Add(Me.Label2)
        Me.GroupBoxUser.Controls.Add(Me.Label1)
        Me.GroupBoxUser.Location = New System.Drawing.Point(12, 178)
        Me.GroupBoxUser.Name = "GroupBoxUser"
        Me.GroupBoxUser.Size = New System.Drawing.Size(281, 88)
        Me.GroupBoxUser.TabIndex = 3
        Me.GroupBoxUser.TabStop = False
        Me.GroupBoxUser.Text = "Or Enter Manually"
        '
        'lblSeconds
        '
        Me.lblSeconds.AutoSize = True
        Me.lblSeconds.Location = New System.Drawing.Point(76, 289)
        Me.lblSeconds.Name = "lblSeconds"
        Me.lblSeconds.Size = New System.Drawing.Size(13, 13)
        Me.lblSeconds.TabIndex = 4
        Me.lblSeconds.Text = "5"
        '
        'cboUserName
        '
        Me.cboUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName.FormattingEnabled = True
        Me.cboUserName.Location = New System.Drawing.Point(85, 48)
        Me.cboUserName.Name = "cboUserName"
        Me.cboUserName.Size = New System.Drawing.Size(175, 21)
        Me.cboUserName.Sorted = True
        Me.cboUserName.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "User Name"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 51)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(281, 121)
        Me.ListBox1.Sorted = True
        Me.ListBox1.TabIndex = 4
        Me.ListBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Select a Task From The List"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdRefreshListNow})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(306, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdRefreshListNow
        '
        Me.cmdRefreshListNow.Image = CType(resources.GetObject("cmdRefreshListNow.Image"), System.Drawing.Image)
        Me.cmdRefreshListNow.Name = "cmdRefreshListNow"
        Me.cmdRefreshListNow.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmdRefreshListNow.Size = New System.Drawing.Size(123, 25)
        Me.cmdRefreshListNow.Text = "Refresh List Now"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 289)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Refresh In:"
        '
        'frmKillTaskByName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(306, 319)
        Me.Controls.Add(Me.lblSeconds)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.GroupBoxUser)
        Me.Controls.Add(Me.cmdKill)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKillTaskByName"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kill Task By Name"
        Me.GroupBoxUser.ResumeLayout(False)
        Me.GroupBoxUser.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmdKill As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txtTask As TextBox
    Friend WithEvents GroupBoxUser As GroupBox
    Friend WithEvents cboUserName As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lblSeconds As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents Label3 As Label
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents cmdRefreshListNow As ToolStripMenuItem
    Friend WithEvents Label4 As Label
End Class
