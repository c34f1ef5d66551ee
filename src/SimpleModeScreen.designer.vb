<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SimpleModeScreen
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SimpleModeScreen))
        Me.btnSimpleAdd = New System.Windows.Forms.Button()
        Me.btnSimpleRestore = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.labelSimpleTasksNumber = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.labelSimpleStart = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.labelSimpleUpdate = New System.Windows.Forms.Label()
        Me.VisualStyler1 = New SkinSoft.VisualStyler.VisualStyler(Me.components)
        Me.btnSimplePause = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.VisualStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSimpleAdd
        '
        Me.btnSimpleAdd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSimpleAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSimpleAdd.Location = New System.Drawing.Point(1, 3)
        Me.btnSimpleAdd.Name = "btnSimpleAdd"
        Me.btnSimpleAdd.Size = New System.Drawing.Size(56, 35)
        Me.btnSimpleAdd.TabIndex = 0
        Me.btnSimpleAdd.Text = "+1"
        Me.btnSimpleAdd.UseVisualStyleBackColor = True
        '
        'btnSimpleRestore
        '
        Me.btnSimpleRestore.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSimpleRestore.Location = New System.Drawing.Point(1, 62)
        Me.btnSimpleRestore.Name = "btnSimpleRestore"
        Me.btnSimpleRestore.Size = New System.Drawing.Size(56, 20)
        Me.btnSimpleRestore.TabIndex = 2
        Me.btnSimpleRestore.Text = "Restore"
        Me.btnSimpleRestore.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.labelSimpleTasksNumber)
        Me.GroupBox1.Location = New System.Drawing.Point(63, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(71, 81)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tasks"
        '
        'labelSimpleTasksNumber
        '
        Me.labelSimpleTasksNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labelSimpleTasksNumber.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelSimpleTasksNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labelSimpleTasksNumber.Location = New System.Drawing.Point(3, 16)
        Me.labelSimpleTasksNumber.Name = "labelSimpleTasksNumber"
        Me.labelSimpleTasksNumber.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.labelSimpleTasksNumber.Size = New System.Drawing.Size(65, 62)
        Me.labelSimpleTasksNumber.TabIndex = 8
        Me.labelSimpleTasksNumber.Text = "0"
        Me.labelSimpleTasksNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.labelSimpleStart)
        Me.GroupBox2.Location = New System.Drawing.Point(140, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(89, 40)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Since Start"
        '
        'labelSimpleStart
        '
        Me.labelSimpleStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labelSimpleStart.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelSimpleStart.ForeColor = System.Drawing.Color.Blue
        Me.labelSimpleStart.Location = New System.Drawing.Point(3, 16)
        Me.labelSimpleStart.Name = "labelSimpleStart"
        Me.labelSimpleStart.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.labelSimpleStart.Size = New System.Drawing.Size(83, 21)
        Me.labelSimpleStart.TabIndex = 8
        Me.labelSimpleStart.Text = "00:00:00"
        Me.labelSimpleStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.labelSimpleUpdate)
        Me.GroupBox3.Location = New System.Drawing.Point(140, 44)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(89, 40)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Since Update"
        '
        'labelSimpleUpdate
        '
        Me.labelSimpleUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labelSimpleUpdate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelSimpleUpdate.ForeColor = System.Drawing.Color.Red
        Me.labelSimpleUpdate.Location = New System.Drawing.Point(3, 16)
        Me.labelSimpleUpdate.Name = "labelSimpleUpdate"
        Me.labelSimpleUpdate.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.labelSimpleUpdate.Size = New System.Drawing.Size(83, 21)
        Me.labelSimpleUpdate.TabIndex = 8
        Me.labelSimpleUpdate.Text = "00:00:00"
        Me.labelSimpleUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VisualStyler1
        '
        Me.VisualStyler1.License = CType(resources.GetObject("VisualStyler1.License"), SkinSoft.VisualStyler.Licensing.VisualStylerLicense)
        Me.VisualStyler1.LoadVisualStyle(Nothing, "Office2007 (Blue)_1.vssf")
        '
        'btnSimplePause
        '
        Me.btnSimplePause.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSimplePause.Location = New System.Drawing.Point(1, 40)
        Me.btnSimplePause.Name = "btnSimplePause"
        Me.btnSimplePause.Size = New System.Drawing.Size(56, 20)
        Me.btnSimplePause.TabIndex = 1
        Me.btnSimplePause.Text = "Pause"
        Me.btnSimplePause.UseVisualStyleBackColor = True
        '
        'SimpleModeScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(232, 87)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSimpleRestore)
        Me.Controls.Add(Me.btnSimplePause)
        Me.Controls.Add(Me.btnSimpleAdd)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "SimplePosition", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.SimplePosition
        Me.MaximizeBox = False
        Me.Name = "SimpleModeScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Simple Mode"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.VisualStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSimpleAdd As System.Windows.Forms.Button
    Friend WithEvents btnSimplePause As System.Windows.Forms.Button
    Friend WithEvents btnSimpleRestore As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents labelSimpleStart As System.Windows.Forms.Label
    Friend WithEvents labelSimpleUpdate As System.Windows.Forms.Label
    Friend WithEvents labelSimpleTasksNumber As System.Windows.Forms.Label
    Friend WithEvents VisualStyler1 As SkinSoft.VisualStyler.VisualStyler
#End Region
End Class
