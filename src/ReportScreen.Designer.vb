<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportScreen))
        Me.VisualStyler1 = New SkinSoft.VisualStyler.VisualStyler(Me.components)
        Me.labelProjectName = New System.Windows.Forms.Label()
        Me.groupTimes = New System.Windows.Forms.GroupBox()
        Me.labelMinTxt = New System.Windows.Forms.Label()
        Me.labelPaused = New System.Windows.Forms.Label()
        Me.labelPausedTxt = New System.Windows.Forms.Label()
        Me.labelEnded = New System.Windows.Forms.Label()
        Me.labelEndedTxt = New System.Windows.Forms.Label()
        Me.labelStarted = New System.Windows.Forms.Label()
        Me.labelStartedTxt = New System.Windows.Forms.Label()
        Me.groupEarnings = New System.Windows.Forms.GroupBox()
        Me.labelDonate = New System.Windows.Forms.LinkLabel()
        Me.labelEarnings = New System.Windows.Forms.Label()
        Me.labelTxtEarnings = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.labelProductivity = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.labelTasks = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.labelSeconds = New System.Windows.Forms.Label()
        Me.labelMinutes = New System.Windows.Forms.Label()
        Me.btnNewProject = New System.Windows.Forms.Button()
        Me.btnMainScreen = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.labelNewVersion = New System.Windows.Forms.Label()
        CType(Me.VisualStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupTimes.SuspendLayout()
        Me.groupEarnings.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'VisualStyler1
        '
        Me.VisualStyler1.License = CType(resources.GetObject("VisualStyler1.License"), SkinSoft.VisualStyler.Licensing.VisualStylerLicense)
        Me.VisualStyler1.LoadVisualStyle(Nothing, "Office2007 (Blue)_1.vssf")
        '
        'labelProjectName
        '
        Me.labelProjectName.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelProjectName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labelProjectName.Location = New System.Drawing.Point(12, 9)
        Me.labelProjectName.Name = "labelProjectName"
        Me.labelProjectName.Size = New System.Drawing.Size(446, 38)
        Me.labelProjectName.TabIndex = 0
        Me.labelProjectName.Text = "Assignment Name"
        Me.labelProjectName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'groupTimes
        '
        Me.groupTimes.Controls.Add(Me.labelMinTxt)
        Me.groupTimes.Controls.Add(Me.labelPaused)
        Me.groupTimes.Controls.Add(Me.labelPausedTxt)
        Me.groupTimes.Controls.Add(Me.labelEnded)
        Me.groupTimes.Controls.Add(Me.labelEndedTxt)
        Me.groupTimes.Controls.Add(Me.labelStarted)
        Me.groupTimes.Controls.Add(Me.labelStartedTxt)
        Me.groupTimes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupTimes.Location = New System.Drawing.Point(12, 60)
        Me.groupTimes.Name = "groupTimes"
        Me.groupTimes.Size = New System.Drawing.Size(223, 123)
        Me.groupTimes.TabIndex = 1
        Me.groupTimes.TabStop = False
        Me.groupTimes.Text = "Assignment Times"
        '
        'labelMinTxt
        '
        Me.labelMinTxt.AutoSize = True
        Me.labelMinTxt.Location = New System.Drawing.Point(141, 87)
        Me.labelMinTxt.Name = "labelMinTxt"
        Me.labelMinTxt.Size = New System.Drawing.Size(54, 16)
        Me.labelMinTxt.TabIndex = 2
        Me.labelMinTxt.Text = "minutes"
        '
        'labelPaused
        '
        Me.labelPaused.AutoSize = True
        Me.labelPaused.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.labelPaused.ForeColor = System.Drawing.Color.Blue
        Me.labelPaused.Location = New System.Drawing.Point(103, 86)
        Me.labelPaused.Name = "labelPaused"
        Me.labelPaused.Size = New System.Drawing.Size(32, 17)
        Me.labelPaused.TabIndex = 5
        Me.labelPaused.Text = "120"
        Me.labelPaused.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labelPausedTxt
        '
        Me.labelPausedTxt.AutoSize = True
        Me.labelPausedTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelPausedTxt.Location = New System.Drawing.Point(6, 89)
        Me.labelPausedTxt.Name = "labelPausedTxt"
        Me.labelPausedTxt.Size = New System.Drawing.Size(97, 14)
        Me.labelPausedTxt.TabIndex = 4
        Me.labelPausedTxt.Text = "You're paused for:"
        '
        'labelEnded
        '
        Me.labelEnded.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.labelEnded.ForeColor = System.Drawing.Color.Blue
        Me.labelEnded.Location = New System.Drawing.Point(96, 57)
        Me.labelEnded.Name = "labelEnded"
        Me.labelEnded.Size = New System.Drawing.Size(124, 20)
        Me.labelEnded.TabIndex = 3
        Me.labelEnded.Text = "66/66/66 99:99:99"
        '
        'labelEndedTxt
        '
        Me.labelEndedTxt.AutoSize = True
        Me.labelEndedTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelEndedTxt.Location = New System.Drawing.Point(7, 59)
        Me.labelEndedTxt.Name = "labelEndedTxt"
        Me.labelEndedTxt.Size = New System.Drawing.Size(92, 14)
        Me.labelEndedTxt.TabIndex = 2
        Me.labelEndedTxt.Text = "Assign. Ended at:"
        '
        'labelStarted
        '
        Me.labelStarted.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelStarted.ForeColor = System.Drawing.Color.Blue
        Me.labelStarted.Location = New System.Drawing.Point(96, 28)
        Me.labelStarted.Name = "labelStarted"
        Me.labelStarted.Size = New System.Drawing.Size(124, 19)
        Me.labelStarted.TabIndex = 1
        Me.labelStarted.Text = "66/66/66 99:99:99"
        '
        'labelStartedTxt
        '
        Me.labelStartedTxt.AutoSize = True
        Me.labelStartedTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelStartedTxt.Location = New System.Drawing.Point(3, 30)
        Me.labelStartedTxt.Name = "labelStartedTxt"
        Me.labelStartedTxt.Size = New System.Drawing.Size(97, 14)
        Me.labelStartedTxt.TabIndex = 0
        Me.labelStartedTxt.Text = "Assign. Started at:"
        '
        'groupEarnings
        '
        Me.groupEarnings.Controls.Add(Me.labelDonate)
        Me.groupEarnings.Controls.Add(Me.labelEarnings)
        Me.groupEarnings.Controls.Add(Me.labelTxtEarnings)
        Me.groupEarnings.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupEarnings.Location = New System.Drawing.Point(251, 60)
        Me.groupEarnings.Name = "groupEarnings"
        Me.groupEarnings.Size = New System.Drawing.Size(207, 123)
        Me.groupEarnings.TabIndex = 6
        Me.groupEarnings.TabStop = False
        Me.groupEarnings.Text = "Your Earnings"
        '
        'labelDonate
        '
        Me.labelDonate.Location = New System.Drawing.Point(3, 90)
        Me.labelDonate.Name = "labelDonate"
        Me.labelDonate.Size = New System.Drawing.Size(201, 16)
        Me.labelDonate.TabIndex = 7
        Me.labelDonate.TabStop = True
        Me.labelDonate.Text = "Click Here and donate $5,00"
        Me.labelDonate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labelDonate.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'labelEarnings
        '
        Me.labelEarnings.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelEarnings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labelEarnings.Location = New System.Drawing.Point(8, 52)
        Me.labelEarnings.Name = "labelEarnings"
        Me.labelEarnings.Size = New System.Drawing.Size(193, 37)
        Me.labelEarnings.TabIndex = 6
        Me.labelEarnings.Text = "USD 100,00"
        Me.labelEarnings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labelTxtEarnings
        '
        Me.labelTxtEarnings.AutoSize = True
        Me.labelTxtEarnings.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelTxtEarnings.Location = New System.Drawing.Point(11, 30)
        Me.labelTxtEarnings.Name = "labelTxtEarnings"
        Me.labelTxtEarnings.Size = New System.Drawing.Size(187, 14)
        Me.labelTxtEarnings.TabIndex = 0
        Me.labelTxtEarnings.Text = "by completing this assign., you made:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 191)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(446, 135)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.labelNewVersion)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.labelProductivity)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(299, 13)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(140, 114)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Productivity"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(6, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "tasks per minute"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labelProductivity
        '
        Me.labelProductivity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labelProductivity.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelProductivity.ForeColor = System.Drawing.Color.Silver
        Me.labelProductivity.Location = New System.Drawing.Point(3, 18)
        Me.labelProductivity.Name = "labelProductivity"
        Me.labelProductivity.Size = New System.Drawing.Size(134, 93)
        Me.labelProductivity.TabIndex = 7
        Me.labelProductivity.Text = "0.00"
        Me.labelProductivity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.labelTasks)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(153, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(140, 114)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tasks Completed"
        '
        'labelTasks
        '
        Me.labelTasks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labelTasks.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelTasks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labelTasks.Location = New System.Drawing.Point(3, 18)
        Me.labelTasks.Name = "labelTasks"
        Me.labelTasks.Size = New System.Drawing.Size(134, 93)
        Me.labelTasks.TabIndex = 7
        Me.labelTasks.Text = "9999"
        Me.labelTasks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.labelSeconds)
        Me.GroupBox2.Controls.Add(Me.labelMinutes)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(7, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(140, 114)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Minutes Worked"
        '
        'labelSeconds
        '
        Me.labelSeconds.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelSeconds.Location = New System.Drawing.Point(6, 95)
        Me.labelSeconds.Name = "labelSeconds"
        Me.labelSeconds.Size = New System.Drawing.Size(128, 16)
        Me.labelSeconds.TabIndex = 9
        Me.labelSeconds.Text = "(89 seconds)"
        Me.labelSeconds.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labelMinutes
        '
        Me.labelMinutes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labelMinutes.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelMinutes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labelMinutes.Location = New System.Drawing.Point(3, 18)
        Me.labelMinutes.Name = "labelMinutes"
        Me.labelMinutes.Size = New System.Drawing.Size(134, 93)
        Me.labelMinutes.TabIndex = 6
        Me.labelMinutes.Text = "999"
        Me.labelMinutes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNewProject
        '
        Me.btnNewProject.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewProject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnNewProject.Location = New System.Drawing.Point(12, 340)
        Me.btnNewProject.Name = "btnNewProject"
        Me.btnNewProject.Size = New System.Drawing.Size(141, 52)
        Me.btnNewProject.TabIndex = 8
        Me.btnNewProject.Text = "New Assign."
        Me.btnNewProject.UseVisualStyleBackColor = True
        '
        'btnMainScreen
        '
        Me.btnMainScreen.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMainScreen.Location = New System.Drawing.Point(165, 340)
        Me.btnMainScreen.Name = "btnMainScreen"
        Me.btnMainScreen.Size = New System.Drawing.Size(140, 52)
        Me.btnMainScreen.TabIndex = 9
        Me.btnMainScreen.Text = "Main Screen"
        Me.btnMainScreen.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Red
        Me.btnExit.Location = New System.Drawing.Point(318, 340)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(140, 52)
        Me.btnExit.TabIndex = 10
        Me.btnExit.Text = "Exit Now"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'labelNewVersion
        '
        Me.labelNewVersion.AutoSize = True
        Me.labelNewVersion.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelNewVersion.ForeColor = System.Drawing.Color.Red
        Me.labelNewVersion.Location = New System.Drawing.Point(15, 18)
        Me.labelNewVersion.Name = "labelNewVersion"
        Me.labelNewVersion.Size = New System.Drawing.Size(114, 14)
        Me.labelNewVersion.TabIndex = 9
        Me.labelNewVersion.Text = "* Available on the 7.0v"
        '
        'ReportScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 404)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnMainScreen)
        Me.Controls.Add(Me.btnNewProject)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.groupEarnings)
        Me.Controls.Add(Me.groupTimes)
        Me.Controls.Add(Me.labelProjectName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BRIRAREN Task Control :: Report"
        CType(Me.VisualStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupTimes.ResumeLayout(False)
        Me.groupTimes.PerformLayout()
        Me.groupEarnings.ResumeLayout(False)
        Me.groupEarnings.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VisualStyler1 As SkinSoft.VisualStyler.VisualStyler
    Friend WithEvents labelProjectName As System.Windows.Forms.Label
    Friend WithEvents groupTimes As System.Windows.Forms.GroupBox
    Friend WithEvents labelMinTxt As System.Windows.Forms.Label
    Friend WithEvents labelPaused As System.Windows.Forms.Label
    Friend WithEvents labelPausedTxt As System.Windows.Forms.Label
    Friend WithEvents labelEnded As System.Windows.Forms.Label
    Friend WithEvents labelEndedTxt As System.Windows.Forms.Label
    Friend WithEvents labelStarted As System.Windows.Forms.Label
    Friend WithEvents labelStartedTxt As System.Windows.Forms.Label
    Friend WithEvents groupEarnings As System.Windows.Forms.GroupBox
    Friend WithEvents labelDonate As System.Windows.Forms.LinkLabel
    Friend WithEvents labelEarnings As System.Windows.Forms.Label
    Friend WithEvents labelTxtEarnings As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents labelProductivity As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents labelTasks As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents labelMinutes As System.Windows.Forms.Label
    Friend WithEvents btnNewProject As System.Windows.Forms.Button
    Friend WithEvents btnMainScreen As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents labelSeconds As System.Windows.Forms.Label
    Friend WithEvents labelNewVersion As System.Windows.Forms.Label
End Class
