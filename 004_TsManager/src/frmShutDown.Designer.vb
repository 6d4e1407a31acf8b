<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShutDown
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShutDown))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtReason = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDelay = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdShutDown = New System.Windows.Forms.PictureBox()
        Me.cmdAbort = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.cmdShutDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdAbort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Shut Down this Computer."
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(12, 28)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(223, 20)
        Me.txtName.TabIndex = 1
        Me.txtName.Text = "workstation.example"
        Me.txtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtReason
        '
        Me.txtReason.Location = New System.Drawing.Point(12, 149)
        Me.txtReason.Multiline = True
        Me.txtReason.Name = "txtReason"
        Me.txtReason.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReason.Size = New System.Drawing.Size(223, 69)
        Me.txtReason.TabIndex = 3
        Me.txtReason.Text = "Because Alex said so"
        Me.txtReason.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Reason for the Shut Down?"
        '
        'txtDelay
        '
        Me.txtDelay.Location = New System.Drawing.Point(12, 87)
        Me.txtDelay.Name = "txtDelay"
        Me.txtDelay.Size = New System.Drawing.Size(223, 20)
        Me.txtDelay.TabIndex = 6
        Me.txtDelay.Text = "10"
        Me.txtDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Shut Down in XXX Seconds"
        '
        'cmdShutDown
        '
        Me.cmdShutDown.Image = CType(resources.GetObject("cmdShutDown.Image"), System.Drawing.Image)
        Me.cmdShutDown.Location = New System.Drawing.Point(136, 236)
        Me.cmdShutDown.Name = "cmdShutDown"
        Me.cmdShutDown.Size = New System.Drawing.Size(75, 73)
        Me.cmdShutDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cmdShutDown.TabIndex = 4
        Me.cmdShutDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdShutDown, "Shut Down with given parameters")
        '
        'cmdAbort
        '
        Me.cmdAbort.Image = CType(resources.GetObject("cmdAbort.Image"), System.Drawing.Image)
        Me.cmdAbort.Location = New System.Drawing.Point(31, 236)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(75, 73)
        Me.cmdAbort.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cmdAbort.TabIndex = 7
        Me.cmdAbort.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdAbort, "Abort the last Shut Down Request")
        '
        'frmShutDown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(249, 321)
        Me.Controls.Add(Me.cmdAbort)
        Me.Controls.Add(Me.txtDelay)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdShutDown)
        Me.Controls.Add(Me.txtReason)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShutDown"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Shut Down"
        CType(Me.cmdShutDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdAbort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtName As TextBox
    Friend WithEvents txtReason As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmdShutDown As PictureBox
    Friend WithEvents txtDelay As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cmdAbort As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
End Class
