<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fHeader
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fHeader))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveStandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.titleCount = New System.Windows.Forms.Label
        Me.instructionCount = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.addStandard = New System.Windows.Forms.Button
        Me.newStandard = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.stateStandards = New System.Windows.Forms.ComboBox
        Me.clear = New System.Windows.Forms.Button
        Me.ok = New System.Windows.Forms.Button
        Me.instructions = New System.Windows.Forms.TextBox
        Me.title = New System.Windows.Forms.TextBox
        Me.DandP = New System.Windows.Forms.CheckBox
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveStandardToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(161, 26)
        '
        'RemoveStandardToolStripMenuItem
        '
        Me.RemoveStandardToolStripMenuItem.Name = "RemoveStandardToolStripMenuItem"
        Me.RemoveStandardToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.RemoveStandardToolStripMenuItem.Text = "Remove Standard"
        '
        'titleCount
        '
        Me.titleCount.AutoSize = True
        Me.titleCount.BackColor = System.Drawing.Color.Transparent
        Me.titleCount.Location = New System.Drawing.Point(238, 23)
        Me.titleCount.Name = "titleCount"
        Me.titleCount.Size = New System.Drawing.Size(19, 13)
        Me.titleCount.TabIndex = 54
        Me.titleCount.Text = "50"
        '
        'instructionCount
        '
        Me.instructionCount.AutoSize = True
        Me.instructionCount.BackColor = System.Drawing.Color.Transparent
        Me.instructionCount.Location = New System.Drawing.Point(339, 170)
        Me.instructionCount.Name = "instructionCount"
        Me.instructionCount.Size = New System.Drawing.Size(19, 13)
        Me.instructionCount.TabIndex = 53
        Me.instructionCount.Text = "75"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(12, 157)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 26)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Enter special instructions." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Maximum of 75 characters."
        '
        'addStandard
        '
        Me.addStandard.Location = New System.Drawing.Point(121, 69)
        Me.addStandard.Name = "addStandard"
        Me.addStandard.Size = New System.Drawing.Size(136, 38)
        Me.addStandard.TabIndex = 46
        Me.addStandard.Text = "Click to add" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "title/standard."
        Me.addStandard.UseVisualStyleBackColor = True
        '
        'newStandard
        '
        Me.newStandard.Location = New System.Drawing.Point(121, 113)
        Me.newStandard.MaxLength = 30
        Me.newStandard.Name = "newStandard"
        Me.newStandard.Size = New System.Drawing.Size(136, 20)
        Me.newStandard.TabIndex = 45
        Me.newStandard.Text = "Type here to add."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 13)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "State Standard/Title"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 26)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Enter worksheet title." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Maximum of 50 characters."
        '
        'stateStandards
        '
        Me.stateStandards.ContextMenuStrip = Me.ContextMenuStrip1
        Me.stateStandards.Location = New System.Drawing.Point(15, 85)
        Me.stateStandards.Name = "stateStandards"
        Me.stateStandards.Size = New System.Drawing.Size(98, 21)
        Me.stateStandards.Sorted = True
        Me.stateStandards.TabIndex = 44
        '
        'clear
        '
        Me.clear.Location = New System.Drawing.Point(263, 39)
        Me.clear.Name = "clear"
        Me.clear.Size = New System.Drawing.Size(50, 47)
        Me.clear.TabIndex = 49
        Me.clear.Text = "Clear All"
        Me.clear.UseVisualStyleBackColor = True
        '
        'ok
        '
        Me.ok.Location = New System.Drawing.Point(263, 94)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(50, 47)
        Me.ok.TabIndex = 48
        Me.ok.Text = "OK"
        Me.ok.UseVisualStyleBackColor = True
        '
        'instructions
        '
        Me.instructions.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "keepText", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.instructions.Location = New System.Drawing.Point(12, 186)
        Me.instructions.MaxLength = 75
        Me.instructions.Name = "instructions"
        Me.instructions.Size = New System.Drawing.Size(346, 20)
        Me.instructions.TabIndex = 47
        Me.instructions.Text = My.MySettings.Default.keepText
        '
        'title
        '
        Me.title.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "keepTitle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.title.Location = New System.Drawing.Point(15, 39)
        Me.title.MaxLength = 50
        Me.title.Name = "title"
        Me.title.Size = New System.Drawing.Size(242, 20)
        Me.title.TabIndex = 43
        Me.title.Text = My.MySettings.Default.keepTitle
        '
        'DandP
        '
        Me.DandP.AutoSize = True
        Me.DandP.BackColor = System.Drawing.Color.Transparent
        Me.DandP.Location = New System.Drawing.Point(121, 137)
        Me.DandP.Name = "DandP"
        Me.DandP.Size = New System.Drawing.Size(103, 17)
        Me.DandP.TabIndex = 55
        Me.DandP.Text = "Date and Period"
        Me.DandP.UseVisualStyleBackColor = False
        '
        'fHeader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.toolBarColor_copy
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(370, 217)
        Me.Controls.Add(Me.DandP)
        Me.Controls.Add(Me.titleCount)
        Me.Controls.Add(Me.instructionCount)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.instructions)
        Me.Controls.Add(Me.addStandard)
        Me.Controls.Add(Me.newStandard)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.title)
        Me.Controls.Add(Me.stateStandards)
        Me.Controls.Add(Me.clear)
        Me.Controls.Add(Me.ok)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fHeader"
        Me.Text = "Create Header"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveStandardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents titleCount As System.Windows.Forms.Label
    Friend WithEvents instructionCount As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents instructions As System.Windows.Forms.TextBox
    Friend WithEvents addStandard As System.Windows.Forms.Button
    Friend WithEvents newStandard As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents title As System.Windows.Forms.TextBox
    Friend WithEvents stateStandards As System.Windows.Forms.ComboBox
    Friend WithEvents clear As System.Windows.Forms.Button
    Friend WithEvents ok As System.Windows.Forms.Button
    Friend WithEvents DandP As System.Windows.Forms.CheckBox
End Class
