Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActivation))
        Me.txtKey = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdInstall = New System.Windows.Forms.Button()
        Me.cmdActivate = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdCheck = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdFullInfo = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdPhoneActivation = New System.Windows.Forms.Button()
        Me.cmdWeb1 = New System.Windows.Forms.Button()
        Me.cmdWeb2 = New System.Windows.Forms.Button()
        Me.cmdWeb3 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdWindowsActivation = New System.Windows.Forms.Button()
        Me.cmdWeb4 = New System.Windows.Forms.Button()
        Me.txtKeyFromBios = New System.Windows.Forms.TextBox()
        Me.txtBackupProductKey = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtFoundKeys = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBoxWait = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBoxWait, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtKey
        '
        Me.txtKey.ForeColor = System.Drawing.Color.DarkGray
        Me.txtKey.Location = New System.Drawing.Point(21, 144)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(208, 20)
        Me.txtKey.TabIndex = 5
        Me.txtKey.Text = "00000-00000-00000-00000-00000"
        Me.txtKey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Enter a Windows Key"
        '
        'cmdInstall
        '
        Me.cmdInstall.Location = New System.Drawing.Point(235, 142)
        Me.cmdInstall.Name = "cmdInstall"
        Me.cmdInstall.Size = New System.Drawing.Size(75, 23)
        Me.cmdInstall.TabIndex = 6
        Me.cmdInstall.Text = "Install Key"
        Me.cmdInstall.UseVisualStyleBackColor = True
        '
        'cmdActivate
        '
        Me.cmdActivate.Location = New System.Drawing.Point(235, 200)
        Me.cmdActivate.Name = "cmdActivate"
        Me.cmdActivate.Size = New System.Drawing.Size(75, 23)
        Me.cmdActivate.TabIndex = 8
        Me.cmdActivate.Text = "Activate"
        Me.cmdActivate.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 200)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Try to Activate Windows Now"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(165, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Check the Activation of Windows"
        '
        'cmdCheck
        '
        Me.cmdCheck.Location = New System.Drawing.Point(235, 26)
        Me.cmdCheck.Name = "cmdCheck"
        Me.cmdCheck.Size = New System.Drawing.Size(75, 23)
        Me.cmdCheck.TabIndex = 1
        Me.cmdCheck.Text = "Check"
        Me.cmdCheck.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(161, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Get Full Windows Activation Info"
        '
        'cmdFullInfo
        '
        Me.cmdFullInfo.Location = New System.Drawing.Point(235, 84)
        Me.cmdFullInfo.Name = "cmdFullInfo"
        Me.cmdFullInfo.Size = New System.Drawing.Size(75, 23)
        Me.cmdFullInfo.TabIndex = 3
        Me.cmdFullInfo.Text = "Full Info"
        Me.cmdFullInfo.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 251)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(131, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Call Up Phone Activateion"
        '
        'cmdPhoneActivation
        '
        Me.cmdPhoneActivation.Location = New System.Drawing.Point(235, 251)
        Me.cmdPhoneActivation.Name = "cmdPhoneActivation"
        Me.cmdPhoneActivation.Size = New System.Drawing.Size(75, 35)
        Me.cmdPhoneActivation.TabIndex = 10
        Me.cmdPhoneActivation.Text = "By Phone"
        Me.cmdPhoneActivation.UseVisualStyleBackColor = True
        '
        'cmdWeb1
        '
        Me.cmdWeb1.Location = New System.Drawing.Point(21, 267)
        Me.cmdWeb1.Name = "cmdWeb1"
        Me.cmdWeb1.Size = New System.Drawing.Size(58, 19)
        Me.cmdWeb1.TabIndex = 11
        Me.cmdWeb1.Text = "Web 1"
        Me.cmdWeb1.UseVisualStyleBackColor = True
        '
        'cmdWeb2
        '
        Me.cmdWeb2.Location = New System.Drawing.Point(85, 267)
        Me.cmdWeb2.Name = "cmdWeb2"
        Me.cmdWeb2.Size = New System.Drawing.Size(58, 19)
        Me.cmdWeb2.TabIndex = 12
        Me.cmdWeb2.Text = "Web 2"
        Me.cmdWeb2.UseVisualStyleBackColor = True
        '
        'cmdWeb3
        '
        Me.cmdWeb3.Location = New System.Drawing.Point(149, 267)
        Me.cmdWeb3.Name = "cmdWeb3"
        Me.cmdWeb3.Size = New System.Drawing.Size(58, 19)
        Me.cmdWeb3.TabIndex = 13
        Me.cmdWeb3.Text = "Web 3"
        Me.cmdWeb3.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 319)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(167, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Open Windows Activation Screen"
        '
        'cmdWindowsActivation
        '
        Me.cmdWindowsActivation.Location = New System.Drawing.Point(235, 314)
        Me.cmdWindowsActivation.Name = "cmdWindowsActivation"
        Me.cmdWindowsActivation.Size = New System.Drawing.Size(75, 23)
        Me.cmdWindowsActivation.TabIndex = 15
        Me.cmdWindowsActivation.Text = "Open"
        Me.cmdWindowsActivation.UseVisualStyleBackColor = True
        '
        'cmdWeb4
        '
        Me.cmdWeb4.Location = New System.Drawing.Point(21, 292)
        Me.cmdWeb4.Name = "cmdWeb4"
        Me.cmdWeb4.Size = New System.Drawing.Size(58, 19)
        Me.cmdWeb4.TabIndex = 16
        Me.cmdWeb4.Text = "Web 4"
        Me.cmdWeb4.UseVisualStyleBackColor = True
        '
        'txtKeyFromBios
        '
        Me.txtKeyFromBios.ForeColor = System.Drawing.Color.DarkGray
        Me.txtKeyFromBios.Location = New System.Drawing.Point(81, 19)
        Me.txtKeyFromBios.Name = "txtKeyFromBios"
        Me.txtKeyFromBios.ReadOnly = True
        Me.txtKeyFromBios.Size = New System.Drawing.Size(208, 20)
        Me.txtKeyFromBios.TabIndex = 18
        Me.txtKeyFromBios.Text = "00000-00000-00000-00000-00000"
        Me.txtKeyFromBios.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBackupProductKey
        '
        Me.txtBackupProductKey.ForeColor = System.Drawing.Color.DarkGray
        Me.txtBackupProductKey.Location = New System.Drawing.Point(81, 49)
        Me.txtBackupProductKey.Multiline = True
        Me.txtBackupProductKey.Name = "txtBackupProductKey"
        Me.txtBackupProductKey.ReadOnly = True
        Me.txtBackupProductKey.Size = New System.Drawing.Size(208, 20)
        Me.txtBackupProductKey.TabIndex = 20
        Me.txtBackupProductKey.Text = "00000-00000-00000-00000-00000"
        Me.txtBackupProductKey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtKey)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmdInstall)
        Me.GroupBox1.Controls.Add(Me.cmdActivate)
        Me.GroupBox1.Controls.Add(Me.cmdWeb4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cmdCheck)
        Me.GroupBox1.Controls.Add(Me.cmdWindowsActivation)
        Me.GroupBox1.Controls.Add(Me.cmdFullInfo)
        Me.GroupBox1.Controls.Add(Me.cmdWeb3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cmdWeb2)
        Me.GroupBox1.Controls.Add(Me.cmdPhoneActivation)
        Me.GroupBox1.Controls.Add(Me.cmdWeb1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 131)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(325, 352)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "From BIOS"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Win Key"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(325, 113)
        Me.TabControl1.TabIndex = 24
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PictureBoxWait)
        Me.TabPage1.Controls.Add(Me.txtKeyFromBios)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtBackupProductKey)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(317, 87)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Active Keys"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtFoundKeys)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(317, 87)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Found Keys"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtFoundKeys
        '
        Me.txtFoundKeys.ForeColor = System.Drawing.Color.DarkGray
        Me.txtFoundKeys.Location = New System.Drawing.Point(81, 6)
        Me.txtFoundKeys.Multiline = True
        Me.txtFoundKeys.Name = "txtFoundKeys"
        Me.txtFoundKeys.ReadOnly = True
        Me.txtFoundKeys.Size = New System.Drawing.Size(208, 75)
        Me.txtFoundKeys.TabIndex = 23
        Me.txtFoundKeys.Text = "00000-00000-00000-00000-00000"
        Me.txtFoundKeys.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Found Keys"
        '
        'PictureBoxWait
        '
        Me.PictureBoxWait.Image = CType(resources.GetObject("PictureBoxWait.Image"), System.Drawing.Image)
        Me.PictureBoxWait.Location = New System.Drawing.Point(111, 11)
        Me.PictureBoxWait.Name = "PictureBoxWait"
        Me.PictureBoxWait.Size = New System.Drawing.Size(70, 70)
        Me.PictureBoxWait.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxWait.TabIndex = 24
        Me.PictureBoxWait.TabStop = False
        '
        'frmActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(351, 494)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmActivation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activation"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBoxWait, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtKey As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmdInstall As Button
    Friend WithEvents cmdActivate As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cmdCheck As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents cmdFullInfo As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents cmdPhoneActivation As Button
    Friend WithEvents cmdWeb1 As Button
    Friend WithEvents cmdWeb2 As Button
    Friend WithEvents cmdWeb3 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents cmdWindowsActivation As Button
    Friend WithEvents cmdWeb4 As Button
    Friend WithEvents txtKeyFromBios As TextBox
    Friend WithEvents txtBackupProductKey As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents txtFoundKeys As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents PictureBoxWait As PictureBox
End Class
