<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaskScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TaskScreen))
        Me.VisualStyler1 = New SkinSoft.VisualStyler.VisualStyler(Me.components)
        Me.menuTask = New System.Windows.Forms.MenuStrip()
        Me.ActionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Add1TaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PauseProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinishProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Remove1TaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimpleModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeepOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveToTheLeftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.labelProjectName = New System.Windows.Forms.Label()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnPause = New System.Windows.Forms.Button()
        Me.btnSimple = New System.Windows.Forms.Button()
        Me.btnFinish = New System.Windows.Forms.Button()
        Me.groupTasks = New System.Windows.Forms.GroupBox()
        Me.labelTasksNumber = New System.Windows.Forms.Label()
        Me.groupPerMinute = New System.Windows.Forms.GroupBox()
        Me.labelPerMinute = New System.Windows.Forms.Label()
        Me.groupStart = New System.Windows.Forms.GroupBox()
        Me.labelStart = New System.Windows.Forms.Label()
        Me.groupUpdate = New System.Windows.Forms.GroupBox()
        Me.labelUpdate = New System.Windows.Forms.Label()
        Me.timerStart = New System.Windows.Forms.Timer(Me.components)
        Me.timerUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.groupPaused = New System.Windows.Forms.GroupBox()
        Me.labelPausedText = New System.Windows.Forms.Label()
        Me.labelMinutesPaused = New System.Windows.Forms.Label()
        Me.timerPaused = New System.Windows.Forms.Timer(Me.components)
        Me.timerCron = New System.Windows.Forms.Timer(Me.components)
        Me.timerTakeABreak = New System.Windows.Forms.Timer(Me.components)
        Me.timerCustom = New System.Windows.Forms.Timer(Me.components)
        Me.labelNewVersion = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.VisualStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menuTask.SuspendLayout()
        Me.groupTasks.SuspendLayout()
        Me.groupPerMinute.SuspendLayout()
        Me.groupStart.SuspendLayout()
        Me.groupUpdate.SuspendLayout()
        Me.groupPaused.SuspendLayout()
        Me.SuspendLayout()
        '
        'VisualStyler1
        '
        Me.VisualStyler1.License = CType(resources.GetObject("VisualStyler1.License"), SkinSoft.VisualStyler.Licensing.VisualStylerLicense)
        Me.VisualStyler1.LoadVisualStyle(Nothing, "Office2007 (Blue)_1.vssf")
        '
        'menuTask
        '
        Me.menuTask.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActionsToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.menuTask.Location = New System.Drawing.Point(0, 0)
        Me.menuTask.Name = "menuTask"
        Me.menuTask.Size = New System.Drawing.Size(284, 24)
        Me.menuTask.TabIndex = 0
        Me.menuTask.Text = "MenuStrip1"
        '
        'ActionsToolStripMenuItem
        '
        Me.ActionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Add1TaskToolStripMenuItem, Me.PauseProjectToolStripMenuItem, Me.FinishProjectToolStripMenuItem, Me.ToolStripSeparator1, Me.Remove1TaskToolStripMenuItem})
        Me.ActionsToolStripMenuItem.Name = "ActionsToolStripMenuItem"
        Me.ActionsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ActionsToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ActionsToolStripMenuItem.Text = "Actions"
        '
        'Add1TaskToolStripMenuItem
        '
        Me.Add1TaskToolStripMenuItem.Name = "Add1TaskToolStripMenuItem"
        Me.Add1TaskToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.Add1TaskToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.Add1TaskToolStripMenuItem.Text = "Add +1 Task"
        '
        'PauseProjectToolStripMenuItem
        '
        Me.PauseProjectToolStripMenuItem.Name = "PauseProjectToolStripMenuItem"
        Me.PauseProjectToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PauseProjectToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.PauseProjectToolStripMenuItem.Text = "Pause Assignment"
        '
        'FinishProjectToolStripMenuItem
        '
        Me.FinishProjectToolStripMenuItem.Name = "FinishProjectToolStripMenuItem"
        Me.FinishProjectToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.FinishProjectToolStripMenuItem.Text = "Finish Assignment"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(183, 6)
        '
        'Remove1TaskToolStripMenuItem
        '
        Me.Remove1TaskToolStripMenuItem.Name = "Remove1TaskToolStripMenuItem"
        Me.Remove1TaskToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.Remove1TaskToolStripMenuItem.Text = "Remove -1 Task"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SimpleModeToolStripMenuItem, Me.KeepOnTopToolStripMenuItem, Me.MoveToTheLeftToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'SimpleModeToolStripMenuItem
        '
        Me.SimpleModeToolStripMenuItem.Name = "SimpleModeToolStripMenuItem"
        Me.SimpleModeToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SimpleModeToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.SimpleModeToolStripMenuItem.Text = "Simple Mode"
        '
        'KeepOnTopToolStripMenuItem
        '
        Me.KeepOnTopToolStripMenuItem.Checked = True
        Me.KeepOnTopToolStripMenuItem.CheckOnClick = True
        Me.KeepOnTopToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KeepOnTopToolStripMenuItem.Name = "KeepOnTopToolStripMenuItem"
        Me.KeepOnTopToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.KeepOnTopToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.KeepOnTopToolStripMenuItem.Text = "Always on Top"
        '
        'MoveToTheLeftToolStripMenuItem
        '
        Me.MoveToTheLeftToolStripMenuItem.Name = "MoveToTheLeftToolStripMenuItem"
        Me.MoveToTheLeftToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.MoveToTheLeftToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.MoveToTheLeftToolStripMenuItem.Text = "Right to Left Buttons"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ForumToolStripMenuItem, Me.GetHelpToolStripMenuItem, Me.ToolStripSeparator2, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ForumToolStripMenuItem
        '
        Me.ForumToolStripMenuItem.Name = "ForumToolStripMenuItem"
        Me.ForumToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ForumToolStripMenuItem.Text = "Forum"
        '
        'GetHelpToolStripMenuItem
        '
        Me.GetHelpToolStripMenuItem.Name = "GetHelpToolStripMenuItem"
        Me.GetHelpToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.GetHelpToolStripMenuItem.Text = "Get Help"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(117, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'labelProjectName
        '
        Me.labelProjectName.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelProjectName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labelProjectName.Location = New System.Drawing.Point(4, 27)
        Me.labelProjectName.Name = "labelProjectName"
        Me.labelProjectName.Size = New System.Drawing.Size(275, 23)
        Me.labelProjectName.TabIndex = 1
        Me.labelProjectName.Text = "Assignment Name"
        Me.labelProjectName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.btnAdd.Location = New System.Drawing.Point(8, 62)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(78, 61)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "+1"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnPause
        '
        Me.btnPause.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPause.ForeColor = System.Drawing.Color.Black
        Me.btnPause.Location = New System.Drawing.Point(8, 129)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(78, 27)
        Me.btnPause.TabIndex = 3
        Me.btnPause.Text = "Pause"
        Me.btnPause.UseVisualStyleBackColor = True
        '
        'btnSimple
        '
        Me.btnSimple.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSimple.ForeColor = System.Drawing.Color.Black
        Me.btnSimple.Location = New System.Drawing.Point(8, 162)
        Me.btnSimple.Name = "btnSimple"
        Me.btnSimple.Size = New System.Drawing.Size(78, 27)
        Me.btnSimple.TabIndex = 4
        Me.btnSimple.Text = "Simple"
        Me.btnSimple.UseVisualStyleBackColor = True
        '
        'btnFinish
        '
        Me.btnFinish.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinish.ForeColor = System.Drawing.Color.Black
        Me.btnFinish.Location = New System.Drawing.Point(8, 195)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(78, 27)
        Me.btnFinish.TabIndex = 5
        Me.btnFinish.Text = "Finish"
        Me.btnFinish.UseVisualStyleBackColor = True
        '
        'groupTasks
        '
        Me.groupTasks.Controls.Add(Me.labelTasksNumber)
        Me.groupTasks.Location = New System.Drawing.Point(92, 55)
        Me.groupTasks.Name = "groupTasks"
        Me.groupTasks.Size = New System.Drawing.Size(101, 68)
        Me.groupTasks.TabIndex = 6
        Me.groupTasks.TabStop = False
        Me.groupTasks.Text = "Tasks"
        '
        'labelTasksNumber
        '
        Me.labelTasksNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labelTasksNumber.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelTasksNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labelTasksNumber.Location = New System.Drawing.Point(3, 16)
        Me.labelTasksNumber.Name = "labelTasksNumber"
        Me.labelTasksNumber.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.labelTasksNumber.Size = New System.Drawing.Size(95, 49)
        Me.labelTasksNumber.TabIndex = 7
        Me.labelTasksNumber.Text = "0"
        Me.labelTasksNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'groupPerMinute
        '
        Me.groupPerMinute.Controls.Add(Me.Label1)
        Me.groupPerMinute.Controls.Add(Me.labelNewVersion)
        Me.groupPerMinute.Controls.Add(Me.labelPerMinute)
        Me.groupPerMinute.Location = New System.Drawing.Point(199, 55)
        Me.groupPerMinute.Name = "groupPerMinute"
        Me.groupPerMinute.Size = New System.Drawing.Size(77, 68)
        Me.groupPerMinute.TabIndex = 7
        Me.groupPerMinute.TabStop = False
        Me.groupPerMinute.Text = "per Minute"
        '
        'labelPerMinute
        '
        Me.labelPerMinute.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labelPerMinute.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelPerMinute.ForeColor = System.Drawing.Color.Silver
        Me.labelPerMinute.Location = New System.Drawing.Point(3, 16)
        Me.labelPerMinute.Name = "labelPerMinute"
        Me.labelPerMinute.Padding = New System.Windows.Forms.Padding(0, 0, 2, 5)
        Me.labelPerMinute.Size = New System.Drawing.Size(71, 49)
        Me.labelPerMinute.TabIndex = 0
        Me.labelPerMinute.Text = "0,00"
        Me.labelPerMinute.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'groupStart
        '
        Me.groupStart.Controls.Add(Me.labelStart)
        Me.groupStart.Location = New System.Drawing.Point(92, 129)
        Me.groupStart.Name = "groupStart"
        Me.groupStart.Size = New System.Drawing.Size(101, 44)
        Me.groupStart.TabIndex = 8
        Me.groupStart.TabStop = False
        Me.groupStart.Text = "Since Start"
        '
        'labelStart
        '
        Me.labelStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labelStart.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelStart.ForeColor = System.Drawing.Color.Blue
        Me.labelStart.Location = New System.Drawing.Point(3, 16)
        Me.labelStart.Name = "labelStart"
        Me.labelStart.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.labelStart.Size = New System.Drawing.Size(95, 25)
        Me.labelStart.TabIndex = 7
        Me.labelStart.Text = "00:00:00"
        Me.labelStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'groupUpdate
        '
        Me.groupUpdate.Controls.Add(Me.labelUpdate)
        Me.groupUpdate.Location = New System.Drawing.Point(92, 179)
        Me.groupUpdate.Name = "groupUpdate"
        Me.groupUpdate.Size = New System.Drawing.Size(101, 44)
        Me.groupUpdate.TabIndex = 9
        Me.groupUpdate.TabStop = False
        Me.groupUpdate.Text = "Since Update"
        '
        'labelUpdate
        '
        Me.labelUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labelUpdate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelUpdate.ForeColor = System.Drawing.Color.Red
        Me.labelUpdate.Location = New System.Drawing.Point(3, 16)
        Me.labelUpdate.Name = "labelUpdate"
        Me.labelUpdate.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.labelUpdate.Size = New System.Drawing.Size(95, 25)
        Me.labelUpdate.TabIndex = 7
        Me.labelUpdate.Text = "00:00:00"
        Me.labelUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timerStart
        '
        Me.timerStart.Enabled = True
        '
        'groupPaused
        '
        Me.groupPaused.Controls.Add(Me.labelPausedText)
        Me.groupPaused.Controls.Add(Me.labelMinutesPaused)
        Me.groupPaused.Location = New System.Drawing.Point(199, 129)
        Me.groupPaused.Name = "groupPaused"
        Me.groupPaused.Size = New System.Drawing.Size(77, 94)
        Me.groupPaused.TabIndex = 10
        Me.groupPaused.TabStop = False
        Me.groupPaused.Text = "Paused for"
        '
        'labelPausedText
        '
        Me.labelPausedText.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelPausedText.Location = New System.Drawing.Point(6, 66)
        Me.labelPausedText.Name = "labelPausedText"
        Me.labelPausedText.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.labelPausedText.Size = New System.Drawing.Size(65, 25)
        Me.labelPausedText.TabIndex = 1
        Me.labelPausedText.Text = "minutes"
        Me.labelPausedText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labelMinutesPaused
        '
        Me.labelMinutesPaused.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labelMinutesPaused.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelMinutesPaused.Location = New System.Drawing.Point(3, 16)
        Me.labelMinutesPaused.Name = "labelMinutesPaused"
        Me.labelMinutesPaused.Padding = New System.Windows.Forms.Padding(0, 0, 2, 25)
        Me.labelMinutesPaused.Size = New System.Drawing.Size(71, 75)
        Me.labelMinutesPaused.TabIndex = 0
        Me.labelMinutesPaused.Text = "0"
        Me.labelMinutesPaused.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timerCron
        '
        Me.timerCron.Enabled = True
        Me.timerCron.Interval = 30000
        '
        'timerTakeABreak
        '
        Me.timerTakeABreak.Interval = 900000
        '
        'timerCustom
        '
        Me.timerCustom.Interval = 1200000
        '
        'labelNewVersion
        '
        Me.labelNewVersion.AutoSize = True
        Me.labelNewVersion.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelNewVersion.ForeColor = System.Drawing.Color.Red
        Me.labelNewVersion.Location = New System.Drawing.Point(5, 51)
        Me.labelNewVersion.Name = "labelNewVersion"
        Me.labelNewVersion.Size = New System.Drawing.Size(68, 14)
        Me.labelNewVersion.TabIndex = 8
        Me.labelNewVersion.Text = "* 7.0 version"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(60, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 14)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "*"
        '
        'TaskScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 227)
        Me.Controls.Add(Me.groupPaused)
        Me.Controls.Add(Me.groupUpdate)
        Me.Controls.Add(Me.groupStart)
        Me.Controls.Add(Me.groupPerMinute)
        Me.Controls.Add(Me.groupTasks)
        Me.Controls.Add(Me.btnFinish)
        Me.Controls.Add(Me.btnSimple)
        Me.Controls.Add(Me.btnPause)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.labelProjectName)
        Me.Controls.Add(Me.menuTask)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "TaskPosition", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.TaskPosition
        Me.MainMenuStrip = Me.menuTask
        Me.MaximizeBox = False
        Me.Name = "TaskScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "BRIRAREN Task Control :: Working"
        CType(Me.VisualStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menuTask.ResumeLayout(False)
        Me.menuTask.PerformLayout()
        Me.groupTasks.ResumeLayout(False)
        Me.groupPerMinute.ResumeLayout(False)
        Me.groupPerMinute.PerformLayout()
        Me.groupStart.ResumeLayout(False)
        Me.groupUpdate.ResumeLayout(False)
        Me.groupPaused.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents VisualStyler1 As SkinSoft.VisualStyler.VisualStyler
    Friend WithEvents menuTask As System.Windows.Forms.MenuStrip
    Friend WithEvents ActionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Add1TaskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PauseProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinishProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Remove1TaskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeepOnTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveToTheLeftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents labelProjectName As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnPause As System.Windows.Forms.Button
    Friend WithEvents btnSimple As System.Windows.Forms.Button
    Friend WithEvents btnFinish As System.Windows.Forms.Button
    Friend WithEvents groupTasks As System.Windows.Forms.GroupBox
    Friend WithEvents labelTasksNumber As System.Windows.Forms.Label
    Friend WithEvents groupPerMinute As System.Windows.Forms.GroupBox
    Friend WithEvents labelPerMinute As System.Windows.Forms.Label
    Friend WithEvents groupStart As System.Windows.Forms.GroupBox
    Friend WithEvents labelStart As System.Windows.Forms.Label
    Friend WithEvents groupUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents labelUpdate As System.Windows.Forms.Label
    Friend WithEvents timerStart As System.Windows.Forms.Timer
    Friend WithEvents timerUpdate As System.Windows.Forms.Timer
    Friend WithEvents groupPaused As System.Windows.Forms.GroupBox
    Friend WithEvents labelPausedText As System.Windows.Forms.Label
    Friend WithEvents labelMinutesPaused As System.Windows.Forms.Label
    Friend WithEvents timerPaused As System.Windows.Forms.Timer
    Friend WithEvents timerCron As System.Windows.Forms.Timer
    Friend WithEvents timerTakeABreak As System.Windows.Forms.Timer
    Friend WithEvents timerCustom As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents labelNewVersion As System.Windows.Forms.Label

End Class
