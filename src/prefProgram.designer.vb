<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class prefProgram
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(prefProgram))
        Me.VisualStyler1 = New SkinSoft.VisualStyler.VisualStyler(Me.components)
        Me.groupLog = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.labelGenerateLog = New System.Windows.Forms.Label()
        Me.chkLogDay = New System.Windows.Forms.CheckBox()
        Me.chkLogProject = New System.Windows.Forms.CheckBox()
        Me.btnBrowseLogDir = New System.Windows.Forms.Button()
        Me.txtLogDir = New System.Windows.Forms.TextBox()
        Me.browseLogDir = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtNotCustomTxt = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCustomMinutes = New System.Windows.Forms.MaskedTextBox()
        Me.chkCustom = New System.Windows.Forms.CheckBox()
        Me.labelTake = New System.Windows.Forms.Label()
        Me.txtTakeMinutes = New System.Windows.Forms.MaskedTextBox()
        Me.chkTake = New System.Windows.Forms.CheckBox()
        Me.groupMisc = New System.Windows.Forms.GroupBox()
        Me.chkTaskTop = New System.Windows.Forms.CheckBox()
        Me.comboHotKey = New System.Windows.Forms.ComboBox()
        Me.labelHotKey = New System.Windows.Forms.Label()
        Me.chkAutoSimple = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.labelNewVersion = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.VisualStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupLog.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.groupMisc.SuspendLayout()
        Me.SuspendLayout()
        '
        'VisualStyler1
        '
        Me.VisualStyler1.License = CType(resources.GetObject("VisualStyler1.License"), SkinSoft.VisualStyler.Licensing.VisualStylerLicense)
        Me.VisualStyler1.LoadVisualStyle(Nothing, "Office2007 (Blue)_1.vssf")
        '
        'groupLog
        '
        Me.groupLog.Controls.Add(Me.labelNewVersion)
        Me.groupLog.Controls.Add(Me.Label1)
        Me.groupLog.Controls.Add(Me.labelGenerateLog)
        Me.groupLog.Controls.Add(Me.chkLogDay)
        Me.groupLog.Controls.Add(Me.chkLogProject)
        Me.groupLog.Controls.Add(Me.btnBrowseLogDir)
        Me.groupLog.Controls.Add(Me.txtLogDir)
        Me.groupLog.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupLog.Location = New System.Drawing.Point(12, 12)
        Me.groupLog.Name = "groupLog"
        Me.groupLog.Size = New System.Drawing.Size(599, 155)
        Me.groupLog.TabIndex = 0
        Me.groupLog.TabStop = False
        Me.groupLog.Text = "Log Creation"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Save logs on"
        '
        'labelGenerateLog
        '
        Me.labelGenerateLog.AutoSize = True
        Me.labelGenerateLog.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelGenerateLog.Location = New System.Drawing.Point(6, 85)
        Me.labelGenerateLog.Name = "labelGenerateLog"
        Me.labelGenerateLog.Size = New System.Drawing.Size(118, 16)
        Me.labelGenerateLog.TabIndex = 5
        Me.labelGenerateLog.Text = "Generate Log Files"
        '
        'chkLogDay
        '
        Me.chkLogDay.AutoSize = True
        Me.chkLogDay.Enabled = False
        Me.chkLogDay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLogDay.ForeColor = System.Drawing.Color.Gray
        Me.chkLogDay.Location = New System.Drawing.Point(9, 128)
        Me.chkLogDay.Name = "chkLogDay"
        Me.chkLogDay.Size = New System.Drawing.Size(414, 20)
        Me.chkLogDay.TabIndex = 4
        Me.chkLogDay.Text = "per Day (one single log file generated per day with all assignments)"
        Me.chkLogDay.UseVisualStyleBackColor = True
        '
        'chkLogProject
        '
        Me.chkLogProject.AutoSize = True
        Me.chkLogProject.Checked = True
        Me.chkLogProject.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLogProject.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLogProject.Location = New System.Drawing.Point(9, 106)
        Me.chkLogProject.Name = "chkLogProject"
        Me.chkLogProject.Size = New System.Drawing.Size(375, 20)
        Me.chkLogProject.TabIndex = 3
        Me.chkLogProject.Text = "per Assignment (one log file generated per assignment start)"
        Me.chkLogProject.UseVisualStyleBackColor = True
        '
        'btnBrowseLogDir
        '
        Me.btnBrowseLogDir.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowseLogDir.Location = New System.Drawing.Point(471, 46)
        Me.btnBrowseLogDir.Name = "btnBrowseLogDir"
        Me.btnBrowseLogDir.Size = New System.Drawing.Size(122, 26)
        Me.btnBrowseLogDir.TabIndex = 2
        Me.btnBrowseLogDir.Text = "Browse"
        Me.btnBrowseLogDir.UseVisualStyleBackColor = True
        '
        'txtLogDir
        '
        Me.txtLogDir.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLogDir.ForeColor = System.Drawing.Color.Black
        Me.txtLogDir.Location = New System.Drawing.Point(6, 48)
        Me.txtLogDir.Name = "txtLogDir"
        Me.txtLogDir.ReadOnly = True
        Me.txtLogDir.ShortcutsEnabled = False
        Me.txtLogDir.Size = New System.Drawing.Size(459, 22)
        Me.txtLogDir.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtNotCustomTxt)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtCustomMinutes)
        Me.GroupBox1.Controls.Add(Me.chkCustom)
        Me.GroupBox1.Controls.Add(Me.labelTake)
        Me.GroupBox1.Controls.Add(Me.txtTakeMinutes)
        Me.GroupBox1.Controls.Add(Me.chkTake)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 182)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(265, 155)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Notifications"
        '
        'txtNotCustomTxt
        '
        Me.txtNotCustomTxt.Enabled = False
        Me.txtNotCustomTxt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotCustomTxt.ForeColor = System.Drawing.Color.Silver
        Me.txtNotCustomTxt.Location = New System.Drawing.Point(6, 90)
        Me.txtNotCustomTxt.Name = "txtNotCustomTxt"
        Me.txtNotCustomTxt.ReadOnly = True
        Me.txtNotCustomTxt.Size = New System.Drawing.Size(253, 59)
        Me.txtNotCustomTxt.TabIndex = 7
        Me.txtNotCustomTxt.Text = "It's time to enter the captcha word on the rating portal"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(175, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "minutes"
        '
        'txtCustomMinutes
        '
        Me.txtCustomMinutes.Enabled = False
        Me.txtCustomMinutes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomMinutes.ForeColor = System.Drawing.Color.Silver
        Me.txtCustomMinutes.Location = New System.Drawing.Point(136, 62)
        Me.txtCustomMinutes.Name = "txtCustomMinutes"
        Me.txtCustomMinutes.ReadOnly = True
        Me.txtCustomMinutes.Size = New System.Drawing.Size(33, 22)
        Me.txtCustomMinutes.TabIndex = 5
        Me.txtCustomMinutes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkCustom
        '
        Me.chkCustom.AutoSize = True
        Me.chkCustom.Enabled = False
        Me.chkCustom.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCustom.ForeColor = System.Drawing.Color.Silver
        Me.chkCustom.Location = New System.Drawing.Point(9, 64)
        Me.chkCustom.Name = "chkCustom"
        Me.chkCustom.Size = New System.Drawing.Size(72, 20)
        Me.chkCustom.TabIndex = 4
        Me.chkCustom.Text = "Custom"
        Me.chkCustom.UseVisualStyleBackColor = True
        '
        'labelTake
        '
        Me.labelTake.AutoSize = True
        Me.labelTake.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelTake.Location = New System.Drawing.Point(175, 29)
        Me.labelTake.Name = "labelTake"
        Me.labelTake.Size = New System.Drawing.Size(54, 16)
        Me.labelTake.TabIndex = 3
        Me.labelTake.Text = "minutes"
        '
        'txtTakeMinutes
        '
        Me.txtTakeMinutes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTakeMinutes.Location = New System.Drawing.Point(136, 26)
        Me.txtTakeMinutes.Name = "txtTakeMinutes"
        Me.txtTakeMinutes.ReadOnly = True
        Me.txtTakeMinutes.Size = New System.Drawing.Size(33, 22)
        Me.txtTakeMinutes.TabIndex = 2
        Me.txtTakeMinutes.Text = "15"
        Me.txtTakeMinutes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkTake
        '
        Me.chkTake.AutoSize = True
        Me.chkTake.Checked = True
        Me.chkTake.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTake.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTake.Location = New System.Drawing.Point(9, 28)
        Me.chkTake.Name = "chkTake"
        Me.chkTake.Size = New System.Drawing.Size(103, 20)
        Me.chkTake.TabIndex = 0
        Me.chkTake.Text = "Take a Break"
        Me.chkTake.UseVisualStyleBackColor = True
        '
        'groupMisc
        '
        Me.groupMisc.Controls.Add(Me.chkTaskTop)
        Me.groupMisc.Controls.Add(Me.comboHotKey)
        Me.groupMisc.Controls.Add(Me.labelHotKey)
        Me.groupMisc.Controls.Add(Me.chkAutoSimple)
        Me.groupMisc.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.groupMisc.Location = New System.Drawing.Point(306, 182)
        Me.groupMisc.Name = "groupMisc"
        Me.groupMisc.Size = New System.Drawing.Size(299, 105)
        Me.groupMisc.TabIndex = 2
        Me.groupMisc.TabStop = False
        Me.groupMisc.Text = "Miscellaneous"
        '
        'chkTaskTop
        '
        Me.chkTaskTop.AutoSize = True
        Me.chkTaskTop.Checked = True
        Me.chkTaskTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTaskTop.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkTaskTop.Location = New System.Drawing.Point(6, 79)
        Me.chkTaskTop.Name = "chkTaskTop"
        Me.chkTaskTop.Size = New System.Drawing.Size(288, 20)
        Me.chkTaskTop.TabIndex = 3
        Me.chkTaskTop.Text = "Task and Simple Mode default Always on Top"
        Me.chkTaskTop.UseVisualStyleBackColor = True
        '
        'comboHotKey
        '
        Me.comboHotKey.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboHotKey.FormattingEnabled = True
        Me.comboHotKey.Items.AddRange(New Object() {"F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12"})
        Me.comboHotKey.Location = New System.Drawing.Point(6, 28)
        Me.comboHotKey.Name = "comboHotKey"
        Me.comboHotKey.Size = New System.Drawing.Size(44, 24)
        Me.comboHotKey.TabIndex = 2
        '
        'labelHotKey
        '
        Me.labelHotKey.AutoSize = True
        Me.labelHotKey.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelHotKey.Location = New System.Drawing.Point(56, 31)
        Me.labelHotKey.Name = "labelHotKey"
        Me.labelHotKey.Size = New System.Drawing.Size(129, 16)
        Me.labelHotKey.TabIndex = 1
        Me.labelHotKey.Text = "+1 Keyboard HotKey"
        '
        'chkAutoSimple
        '
        Me.chkAutoSimple.AutoSize = True
        Me.chkAutoSimple.Checked = True
        Me.chkAutoSimple.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoSimple.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chkAutoSimple.Location = New System.Drawing.Point(6, 57)
        Me.chkAutoSimple.Name = "chkAutoSimple"
        Me.chkAutoSimple.Size = New System.Drawing.Size(184, 20)
        Me.chkAutoSimple.TabIndex = 0
        Me.chkAutoSimple.Text = "Auto Start on Simple Mode"
        Me.chkAutoSimple.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(306, 293)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(299, 44)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'labelNewVersion
        '
        Me.labelNewVersion.AutoSize = True
        Me.labelNewVersion.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelNewVersion.ForeColor = System.Drawing.Color.Red
        Me.labelNewVersion.Location = New System.Drawing.Point(420, 129)
        Me.labelNewVersion.Name = "labelNewVersion"
        Me.labelNewVersion.Size = New System.Drawing.Size(173, 16)
        Me.labelNewVersion.TabIndex = 7
        Me.labelNewVersion.Text = "* Available on the 7.0 version"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(82, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(173, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "* Available on the 7.0 version"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(225, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "*"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(225, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "*"
        '
        'prefProgram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(623, 344)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.groupMisc)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.groupLog)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "prefProgram"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BRIRAREN Task Control :: Preferences :: Program"
        Me.TopMost = True
        CType(Me.VisualStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupLog.ResumeLayout(False)
        Me.groupLog.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.groupMisc.ResumeLayout(False)
        Me.groupMisc.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VisualStyler1 As SkinSoft.VisualStyler.VisualStyler
    Friend WithEvents groupLog As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowseLogDir As System.Windows.Forms.Button
    Friend WithEvents txtLogDir As System.Windows.Forms.TextBox
    Friend WithEvents browseLogDir As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents labelGenerateLog As System.Windows.Forms.Label
    Friend WithEvents chkLogDay As System.Windows.Forms.CheckBox
    Friend WithEvents chkLogProject As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNotCustomTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCustomMinutes As System.Windows.Forms.MaskedTextBox
    Friend WithEvents chkCustom As System.Windows.Forms.CheckBox
    Friend WithEvents labelTake As System.Windows.Forms.Label
    Friend WithEvents txtTakeMinutes As System.Windows.Forms.MaskedTextBox
    Friend WithEvents chkTake As System.Windows.Forms.CheckBox
    Friend WithEvents groupMisc As System.Windows.Forms.GroupBox
    Friend WithEvents chkTaskTop As System.Windows.Forms.CheckBox
    Friend WithEvents comboHotKey As System.Windows.Forms.ComboBox
    Friend WithEvents labelHotKey As System.Windows.Forms.Label
    Friend WithEvents chkAutoSimple As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents labelNewVersion As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
