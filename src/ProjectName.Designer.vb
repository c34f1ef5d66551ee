<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProjectName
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProjectName))
        Me.VisualStyler1 = New SkinSoft.VisualStyler.VisualStyler(Me.components)
        Me.txtProjectName = New System.Windows.Forms.TextBox()
        Me.labelProjectName = New System.Windows.Forms.Label()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnStartPaused = New System.Windows.Forms.Button()
        CType(Me.VisualStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VisualStyler1
        '
        Me.VisualStyler1.License = CType(resources.GetObject("VisualStyler1.License"), SkinSoft.VisualStyler.Licensing.VisualStylerLicense)
        Me.VisualStyler1.LoadVisualStyle(Nothing, "Office2007 (Blue)_1.vssf")
        '
        'txtProjectName
        '
        Me.txtProjectName.AutoCompleteCustomSource.AddRange(New String() {"Auto1", "Auto2"})
        Me.txtProjectName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtProjectName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtProjectName.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProjectName.Location = New System.Drawing.Point(12, 45)
        Me.txtProjectName.Name = "txtProjectName"
        Me.txtProjectName.Size = New System.Drawing.Size(374, 32)
        Me.txtProjectName.TabIndex = 0
        '
        'labelProjectName
        '
        Me.labelProjectName.AutoSize = True
        Me.labelProjectName.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelProjectName.Location = New System.Drawing.Point(68, 16)
        Me.labelProjectName.Name = "labelProjectName"
        Me.labelProjectName.Size = New System.Drawing.Size(262, 24)
        Me.labelProjectName.TabIndex = 1
        Me.labelProjectName.Text = "Type the Assignment Name"
        '
        'btnStart
        '
        Me.btnStart.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(12, 83)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(374, 45)
        Me.btnStart.TabIndex = 2
        Me.btnStart.Text = "&Begin!"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'btnStartPaused
        '
        Me.btnStartPaused.Enabled = False
        Me.btnStartPaused.ForeColor = System.Drawing.Color.Gray
        Me.btnStartPaused.Location = New System.Drawing.Point(12, 134)
        Me.btnStartPaused.Name = "btnStartPaused"
        Me.btnStartPaused.Size = New System.Drawing.Size(374, 20)
        Me.btnStartPaused.TabIndex = 3
        Me.btnStartPaused.Text = "Start Paused *Available on the 7.0 version"
        Me.btnStartPaused.UseVisualStyleBackColor = True
        '
        'ProjectName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 166)
        Me.Controls.Add(Me.btnStartPaused)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.labelProjectName)
        Me.Controls.Add(Me.txtProjectName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ProjectName"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LB Task Control :: Assignment Name"
        Me.TopMost = True
        CType(Me.VisualStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents VisualStyler1 As SkinSoft.VisualStyler.VisualStyler
    Friend WithEvents txtProjectName As System.Windows.Forms.TextBox
    Friend WithEvents labelProjectName As System.Windows.Forms.Label
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents btnStartPaused As System.Windows.Forms.Button
End Class
