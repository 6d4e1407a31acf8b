<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWindowsExplorer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWindowsExplorer))
        Me.rbThisPC = New System.Windows.Forms.RadioButton()
        Me.rbQuickAccess = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbLocalMachine = New System.Windows.Forms.RadioButton()
        Me.rbCurrentUser = New System.Windows.Forms.RadioButton()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'rbThisPC
        '
        Me.rbThisPC.AutoSize = True
        Me.rbThisPC.Checked = True
        Me.rbThisPC.Location = New System.Drawing.Point(25, 30)
        Me.rbThisPC.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.rbThisPC.Name = "rbThisPC"
        Me.rbThisPC.Size = New System.Drawing.Size(62, 17)
        Me.rbThisPC.TabIndex = 0
        Me.rbThisPC.TabStop = True
        Me.rbThisPC.Text = "This PC"
        Me.rbThisPC.UseVisualStyleBackColor = True
        '
        'rbQuickAccess
        '
        Me.rbQuickAccess.AutoSize = True
        Me.rbQuickAccess.Location = New System.Drawing.Point(25, 58)
        Me.rbQuickAccess.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.rbQuickAccess.Name = "rbQuickAccess"
        Me.rbQuickAccess.Size = New System.Drawing.Size(91, 17)
        Me.rbQuickAccess.TabIndex = 1
        Me.rbQuickAccess.Text = "Quick Access"
        Me.rbQuickAccess.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbQuickAccess)
        Me.GroupBox1.Controls.Add(Me.rbThisPC)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(135, 89)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Start Location"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbLocalMachine)
        Me.GroupBox2.Controls.Add(Me.rbCurrentUser)
        Me.GroupBox2.Location = New System.Drawing.Point(145, 6)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(176, 89)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Setting Level"
        '
        'rbLocalMachine
        '
        Me.rbLocalMachine.AutoSize = True
        Me.rbLocalMachine.Location = New System.Drawing.Point(20, 56)
        Me.rbLocalMachine.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.rbLocalMachine.Name = "rbLocalMachine"
        Me.rbLocalMachine.Size = New System.Drawing.Size(145, 17)
        Me.rbLocalMachine.TabIndex = 1
        Me.rbLocalMachine.Text = "Local Machine (All Users)"
        Me.rbLocalMachine.UseVisualStyleBackColor = True
        '
        'rbCurrentUser
        '
        Me.rbCurrentUser.AutoSize = True
        Me.rbCurrentUser.Checked = True
        Me.rbCurrentUser.Location = New System.Drawing.Point(20, 28)
        Me.rbCurrentUser.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.rbCurrentUser.Name = "rbCurrentUser"
        Me.rbCurrentUser.Size = New System.Drawing.Size(84, 17)
        Me.rbCurrentUser.TabIndex = 0
        Me.rbCurrentUser.TabStop = True
        Me.rbCurrentUser.Text = "Current User"
        Me.rbCurrentUser.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbCurrentUser.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(6, 106)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(315, 27)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'frmWindowsExplorer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(333, 143)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWindowsExplorer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Explorer Startup"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rbThisPC As RadioButton
    Friend WithEvents rbQuickAccess As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents rbLocalMachine As RadioButton
    Friend WithEvents rbCurrentUser As RadioButton
    Friend WithEvents cmdSave As Button
End Class
