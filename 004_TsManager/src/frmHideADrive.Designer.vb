<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHideADrive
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHideADrive))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboLetter = New System.Windows.Forms.ComboBox()
        Me.cmdHideDrive = New System.Windows.Forms.Button()
        Me.cmdDoNotHide = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Letter"
        '
        'cboLetter
        '
        Me.cboLetter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLetter.FormattingEnabled = True
        Me.cboLetter.Items.AddRange(New Object() {"A:", "B:", "C:", "D:", "E:", "F:", "G:", "H:", "I:", "J:", "K:", "L:", "M:", "N:", "O:", "P:", "Q:", "R:", "S:", "T:", "U:", "V:", "W:", "X:", "Y:", "Z:", "ALL", "None"})
        Me.cboLetter.Location = New System.Drawing.Point(86, 15)
        Me.cboLetter.Name = "cboLetter"
        Me.cboLetter.Size = New System.Drawing.Size(57, 21)
        Me.cboLetter.TabIndex = 1
        '
        'cmdHideDrive
        '
        Me.cmdHideDrive.Location = New System.Drawing.Point(16, 53)
        Me.cmdHideDrive.Name = "cmdHideDrive"
        Me.cmdHideDrive.Size = New System.Drawing.Size(127, 23)
        Me.cmdHideDrive.TabIndex = 2
        Me.cmdHideDrive.Text = "Hide Drive"
        Me.cmdHideDrive.UseVisualStyleBackColor = True
        '
        'cmdDoNotHide
        '
        Me.cmdDoNotHide.Location = New System.Drawing.Point(16, 94)
        Me.cmdDoNotHide.Name = "cmdDoNotHide"
        Me.cmdDoNotHide.Size = New System.Drawing.Size(127, 23)
        Me.cmdDoNotHide.TabIndex = 3
        Me.cmdDoNotHide.Text = "Do Not Hide Drives"
        Me.cmdDoNotHide.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 135)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(161, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(39, 17)
        Me.lblStatus.Text = "Status"
        '
        'frmHideADrive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(161, 157)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.cmdDoNotHide)
        Me.Controls.Add(Me.cmdHideDrive)
        Me.Controls.Add(Me.cboLetter)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHideADrive"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hide A Drive"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents cboLetter As Windows.Forms.ComboBox
    Friend WithEvents cmdHideDrive As Windows.Forms.Button
    Friend WithEvents cmdDoNotHide As Windows.Forms.Button
    Friend WithEvents StatusStrip1 As Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As Windows.Forms.ToolStripStatusLabel
End Class
