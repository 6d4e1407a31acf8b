<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangeUserMode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChangeUserMode))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblExecute = New System.Windows.Forms.Label()
        Me.cmdInstall = New System.Windows.Forms.Button()
        Me.cmdExecute = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Active User Mode"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblExecute
        '
        Me.lblExecute.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExecute.Location = New System.Drawing.Point(12, 37)
        Me.lblExecute.Name = "lblExecute"
        Me.lblExecute.Size = New System.Drawing.Size(159, 23)
        Me.lblExecute.TabIndex = 1
        Me.lblExecute.Text = "N/A"
        Me.lblExecute.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmdInstall
        '
        Me.cmdInstall.Enabled = False
        Me.cmdInstall.Location = New System.Drawing.Point(12, 71)
        Me.cmdInstall.Name = "cmdInstall"
        Me.cmdInstall.Size = New System.Drawing.Size(159, 23)
        Me.cmdInstall.TabIndex = 2
        Me.cmdInstall.Text = "Activate INSTALL mode"
        Me.cmdInstall.UseVisualStyleBackColor = True
        '
        'cmdExecute
        '
        Me.cmdExecute.Enabled = False
        Me.cmdExecute.Location = New System.Drawing.Point(12, 100)
        Me.cmdExecute.Name = "cmdExecute"
        Me.cmdExecute.Size = New System.Drawing.Size(159, 23)
        Me.cmdExecute.TabIndex = 3
        Me.cmdExecute.Text = "Activate EXECUTE mode"
        Me.cmdExecute.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'frmChangeUserMode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(186, 137)
        Me.Controls.Add(Me.cmdExecute)
        Me.Controls.Add(Me.cmdInstall)
        Me.Controls.Add(Me.lblExecute)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChangeUserMode"
        Me.Text = "Change User Mode"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents lblExecute As Label
    Friend WithEvents cmdInstall As Button
    Friend WithEvents cmdExecute As Button
    Friend WithEvents Timer1 As Timer
End Class
