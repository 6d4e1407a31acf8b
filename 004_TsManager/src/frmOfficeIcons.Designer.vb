<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOfficeIcons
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOfficeIcons))
        Me.cmdCreateIcons = New System.Windows.Forms.Button()
        Me.chkPowerPoint = New System.Windows.Forms.CheckBox()
        Me.chkOutlook = New System.Windows.Forms.CheckBox()
        Me.chkExcel = New System.Windows.Forms.CheckBox()
        Me.chkWord = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'cmdCreateIcons
        '
        Me.cmdCreateIcons.Location = New System.Drawing.Point(12, 235)
        Me.cmdCreateIcons.Name = "cmdCreateIcons"
        Me.cmdCreateIcons.Size = New System.Drawing.Size(165, 23)
        Me.cmdCreateIcons.TabIndex = 10
        Me.cmdCreateIcons.Text = "Create Selected Icons"
        Me.cmdCreateIcons.UseVisualStyleBackColor = True
        '
        'chkPowerPoint
        '
        Me.chkPowerPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerPoint.Image = CType(resources.GetObject("chkPowerPoint.Image"), System.Drawing.Image)
        Me.chkPowerPoint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkPowerPoint.Location = New System.Drawing.Point(12, 178)
        Me.chkPowerPoint.Name = "chkPowerPoint"
        Me.chkPowerPoint.Size = New System.Drawing.Size(169, 49)
        Me.chkPowerPoint.TabIndex = 9
        Me.chkPowerPoint.Text = "PowerPoint"
        Me.chkPowerPoint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPowerPoint.UseVisualStyleBackColor = True
        '
        'chkOutlook
        '
        Me.chkOutlook.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOutlook.Image = CType(resources.GetObject("chkOutlook.Image"), System.Drawing.Image)
        Me.chkOutlook.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkOutlook.Location = New System.Drawing.Point(12, 123)
        Me.chkOutlook.Name = "chkOutlook"
        Me.chkOutlook.Size = New System.Drawing.Size(169, 49)
        Me.chkOutlook.TabIndex = 8
        Me.chkOutlook.Text = "Outlook"
        Me.chkOutlook.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOutlook.UseVisualStyleBackColor = True
        '
        'chkExcel
        '
        Me.chkExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcel.Image = CType(resources.GetObject("chkExcel.Image"), System.Drawing.Image)
        Me.chkExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkExcel.Location = New System.Drawing.Point(12, 68)
        Me.chkExcel.Name = "chkExcel"
        Me.chkExcel.Size = New System.Drawing.Size(169, 49)
        Me.chkExcel.TabIndex = 7
        Me.chkExcel.Text = "Excel"
        Me.chkExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkExcel.UseVisualStyleBackColor = True
        '
        'chkWord
        '
        Me.chkWord.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWord.Image = CType(resources.GetObject("chkWord.Image"), System.Drawing.Image)
        Me.chkWord.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkWord.Location = New System.Drawing.Point(12, 13)
        Me.chkWord.Name = "chkWord"
        Me.chkWord.Size = New System.Drawing.Size(169, 49)
        Me.chkWord.TabIndex = 6
        Me.chkWord.Text = "Word"
        Me.chkWord.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkWord.UseVisualStyleBackColor = True
        '
        'frmOfficeIcons
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(193, 270)
        Me.Controls.Add(Me.cmdCreateIcons)
        Me.Controls.Add(Me.chkPowerPoint)
        Me.Controls.Add(Me.chkOutlook)
        Me.Controls.Add(Me.chkExcel)
        Me.Controls.Add(Me.chkWord)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOfficeIcons"
        Me.Text = "Office Icons"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdCreateIcons As System.Windows.Forms.Button
    Friend WithEvents chkPowerPoint As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutlook As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcel As System.Windows.Forms.CheckBox
    Friend WithEvents chkWord As System.Windows.Forms.CheckBox
End Class
