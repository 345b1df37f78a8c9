<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fPreview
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fPreview))
        Me.questionPreview = New System.Windows.Forms.RichTextBox
        Me.answerPreview = New System.Windows.Forms.RichTextBox
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.printFile = New System.Windows.Forms.ToolStripButton
        Me.generateForms = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.saveAllButton = New System.Windows.Forms.ToolStripButton
        Me.saveOneOnly = New System.Windows.Forms.ToolStripButton
        Me.preview = New System.Windows.Forms.ToolStripButton
        Me.createHeader = New System.Windows.Forms.ToolStripButton
        Me.numForms = New System.Windows.Forms.ToolStripComboBox
        Me.clear = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.quesType2 = New System.Windows.Forms.NumericUpDown
        Me.quesType1 = New System.Windows.Forms.NumericUpDown
        Me.ratioToPercent = New System.Windows.Forms.CheckBox
        Me.ratioToDecimal = New System.Windows.Forms.CheckBox
        Me.quesType4 = New System.Windows.Forms.NumericUpDown
        Me.quesType3 = New System.Windows.Forms.NumericUpDown
        Me.decimalToRatio = New System.Windows.Forms.CheckBox
        Me.percentToRatio = New System.Windows.Forms.CheckBox
        Me.quesType6 = New System.Windows.Forms.NumericUpDown
        Me.quesType5 = New System.Windows.Forms.NumericUpDown
        Me.percentToDecimal = New System.Windows.Forms.CheckBox
        Me.decimalToPercent = New System.Windows.Forms.CheckBox
        Me.questype7 = New System.Windows.Forms.NumericUpDown
        Me.integerToInteger = New System.Windows.Forms.CheckBox
        Me.quesType8 = New System.Windows.Forms.NumericUpDown
        Me.percentOfNumber = New System.Windows.Forms.CheckBox
        Me.maxPercent = New System.Windows.Forms.RadioButton
        Me.percentOnly = New System.Windows.Forms.RadioButton
        Me.percentOption = New System.Windows.Forms.NumericUpDown
        Me.openEnded = New System.Windows.Forms.RadioButton
        Me.multChoice = New System.Windows.Forms.RadioButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.maxNumber = New System.Windows.Forms.NumericUpDown
        Me.ratioAbove1 = New System.Windows.Forms.CheckBox
        Me.reduceOption = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.largePreview = New System.Windows.Forms.Button
        Me.denominator = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.numerator = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.decimalPlaces = New System.Windows.Forms.NumericUpDown
        Me.pageNum = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.total = New System.Windows.Forms.TextBox
        Me.separator = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.warnings = New System.Windows.Forms.Label
        Me.toggleAnswers = New System.Windows.Forms.CheckBox
        Me.toggleQuestions = New System.Windows.Forms.CheckBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.totalPagez = New System.Windows.Forms.TextBox
        Me.maxProblems = New System.Windows.Forms.NumericUpDown
        Me.verticalNumbering = New System.Windows.Forms.CheckBox
        Me.hints = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.Panel
        Me.percentBox = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.panelPreview = New System.Windows.Forms.Panel
        Me.userViewAnswers = New System.Windows.Forms.RichTextBox
        Me.userViewQuestions = New System.Windows.Forms.RichTextBox
        Me.ToolStrip1.SuspendLayout()
        CType(Me.quesType2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quesType1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quesType4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quesType3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quesType6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quesType5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.questype7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quesType8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.percentOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maxNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.denominator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numerator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.decimalPlaces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pageNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maxProblems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.percentBox.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panelPreview.SuspendLayout()
        Me.SuspendLayout()
        '
        'questionPreview
        '
        Me.questionPreview.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.questionPreview.Location = New System.Drawing.Point(614, 213)
        Me.questionPreview.Name = "questionPreview"
        Me.questionPreview.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.questionPreview.Size = New System.Drawing.Size(775, 242)
        Me.questionPreview.TabIndex = 0
        Me.questionPreview.Text = " "
        Me.questionPreview.Visible = False
        '
        'answerPreview
        '
        Me.answerPreview.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.answerPreview.Location = New System.Drawing.Point(872, 193)
        Me.answerPreview.Name = "answerPreview"
        Me.answerPreview.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.answerPreview.Size = New System.Drawing.Size(140, 242)
        Me.answerPreview.TabIndex = 1
        Me.answerPreview.Text = ""
        Me.answerPreview.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'printFile
        '
        Me.printFile.Enabled = False
        Me.printFile.ForeColor = System.Drawing.Color.White
        Me.printFile.Image = CType(resources.GetObject("printFile.Image"), System.Drawing.Image)
        Me.printFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.printFile.Name = "printFile"
        Me.printFile.Size = New System.Drawing.Size(77, 20)
        Me.printFile.Text = "Print"
        Me.printFile.ToolTipText = "Print Worksheet"
        '
        'generateForms
        '
        Me.generateForms.Enabled = False
        Me.generateForms.ForeColor = System.Drawing.Color.White
        Me.generateForms.Image = CType(resources.GetObject("generateForms.Image"), System.Drawing.Image)
        Me.generateForms.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.generateForms.Name = "generateForms"
        Me.generateForms.Size = New System.Drawing.Size(77, 20)
        Me.generateForms.Text = "Generate"
        Me.generateForms.ToolTipText = "Generate Worksheet"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackgroundImage = My.Resources.toolBarColor_copy
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.printFile, Me.saveAllButton, Me.saveOneOnly, Me.preview, Me.generateForms, Me.createHeader, Me.numForms, Me.clear, Me.ToolStripSeparator1, Me.ToolStripLabel1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(80, 490)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'saveAllButton
        '
        Me.saveAllButton.Enabled = False
        Me.saveAllButton.ForeColor = System.Drawing.Color.White
        Me.saveAllButton.Image = CType(resources.GetObject("saveAllButton.Image"), System.Drawing.Image)
        Me.saveAllButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.saveAllButton.Name = "saveAllButton"
        Me.saveAllButton.Size = New System.Drawing.Size(77, 20)
        Me.saveAllButton.Text = "Save All"
        Me.saveAllButton.ToolTipText = "Save all worksheets."
        '
        'saveOneOnly
        '
        Me.saveOneOnly.Enabled = False
        Me.saveOneOnly.ForeColor = System.Drawing.Color.White
        Me.saveOneOnly.Image = CType(resources.GetObject("saveOneOnly.Image"), System.Drawing.Image)
        Me.saveOneOnly.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.saveOneOnly.Name = "saveOneOnly"
        Me.saveOneOnly.Size = New System.Drawing.Size(77, 20)
        Me.saveOneOnly.Text = "Save Only"
        Me.saveOneOnly.ToolTipText = "Save only the worksheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in the p" & _
            "review box."
        '
        'preview
        '
        Me.preview.Enabled = False
        Me.preview.ForeColor = System.Drawing.Color.White
        Me.preview.Image = CType(resources.GetObject("preview.Image"), System.Drawing.Image)
        Me.preview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.preview.Name = "preview"
        Me.preview.Size = New System.Drawing.Size(77, 20)
        Me.preview.Text = "Preview"
        Me.preview.ToolTipText = "Preview Worksheet"
        '
        'createHeader
        '
        Me.createHeader.ForeColor = System.Drawing.Color.White
        Me.createHeader.Image = CType(resources.GetObject("createHeader.Image"), System.Drawing.Image)
        Me.createHeader.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.createHeader.Name = "createHeader"
        Me.createHeader.Size = New System.Drawing.Size(77, 20)
        Me.createHeader.Text = "Header"
        Me.createHeader.ToolTipText = "Create header for worksheet."
        '
        'numForms
        '
        Me.numForms.AutoSize = False
        Me.numForms.DropDownWidth = 35
        Me.numForms.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.numForms.MaxDropDownItems = 5
        Me.numForms.Name = "numForms"
        Me.numForms.Size = New System.Drawing.Size(30, 23)
        Me.numForms.Text = "1"
        Me.numForms.ToolTipText = "Choose the number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of forms."
        '
        'clear
        '
        Me.clear.Enabled = False
        Me.clear.ForeColor = System.Drawing.Color.White
        Me.clear.Image = CType(resources.GetObject("clear.Image"), System.Drawing.Image)
        Me.clear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.clear.Name = "clear"
        Me.clear.Size = New System.Drawing.Size(77, 20)
        Me.clear.Text = "Clear"
        Me.clear.ToolTipText = "Clear questions and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "answers."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(77, 6)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.IsLink = True
        Me.ToolStripLabel1.LinkColor = System.Drawing.Color.White
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(77, 15)
        Me.ToolStripLabel1.Text = "Go To Ralnonix"
        '
        'quesType2
        '
        Me.quesType2.Enabled = False
        Me.quesType2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quesType2.Location = New System.Drawing.Point(225, 37)
        Me.quesType2.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.quesType2.Name = "quesType2"
        Me.quesType2.Size = New System.Drawing.Size(46, 20)
        Me.quesType2.TabIndex = 45
        Me.quesType2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'quesType1
        '
        Me.quesType1.Enabled = False
        Me.quesType1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quesType1.Location = New System.Drawing.Point(225, 14)
        Me.quesType1.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.quesType1.Name = "quesType1"
        Me.quesType1.Size = New System.Drawing.Size(46, 20)
        Me.quesType1.TabIndex = 44
        Me.quesType1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ratioToPercent
        '
        Me.ratioToPercent.AutoSize = True
        Me.ratioToPercent.BackColor = System.Drawing.Color.Transparent
        Me.ratioToPercent.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ratioToPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ratioToPercent.Location = New System.Drawing.Point(10, 34)
        Me.ratioToPercent.Name = "ratioToPercent"
        Me.ratioToPercent.Size = New System.Drawing.Size(103, 17)
        Me.ratioToPercent.TabIndex = 43
        Me.ratioToPercent.Text = "Ratio to Percent"
        Me.ToolTip1.SetToolTip(Me.ratioToPercent, "2/5 = 40%")
        Me.ratioToPercent.UseVisualStyleBackColor = False
        '
        'ratioToDecimal
        '
        Me.ratioToDecimal.AutoSize = True
        Me.ratioToDecimal.BackColor = System.Drawing.Color.Transparent
        Me.ratioToDecimal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ratioToDecimal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ratioToDecimal.Location = New System.Drawing.Point(10, 11)
        Me.ratioToDecimal.Name = "ratioToDecimal"
        Me.ratioToDecimal.Size = New System.Drawing.Size(104, 17)
        Me.ratioToDecimal.TabIndex = 42
        Me.ratioToDecimal.Text = "Ratio to Decimal"
        Me.ToolTip1.SetToolTip(Me.ratioToDecimal, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2/5 = 0.40")
        Me.ratioToDecimal.UseVisualStyleBackColor = False
        '
        'quesType4
        '
        Me.quesType4.Enabled = False
        Me.quesType4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quesType4.Location = New System.Drawing.Point(225, 83)
        Me.quesType4.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.quesType4.Name = "quesType4"
        Me.quesType4.Size = New System.Drawing.Size(46, 20)
        Me.quesType4.TabIndex = 49
        Me.quesType4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'quesType3
        '
        Me.quesType3.Enabled = False
        Me.quesType3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quesType3.Location = New System.Drawing.Point(225, 60)
        Me.quesType3.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.quesType3.Name = "quesType3"
        Me.quesType3.Size = New System.Drawing.Size(46, 20)
        Me.quesType3.TabIndex = 48
        Me.quesType3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'decimalToRatio
        '
        Me.decimalToRatio.AutoSize = True
        Me.decimalToRatio.BackColor = System.Drawing.Color.Transparent
        Me.decimalToRatio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.decimalToRatio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.decimalToRatio.Location = New System.Drawing.Point(10, 57)
        Me.decimalToRatio.Name = "decimalToRatio"
        Me.decimalToRatio.Size = New System.Drawing.Size(104, 17)
        Me.decimalToRatio.TabIndex = 47
        Me.decimalToRatio.Text = "Decimal to Ratio"
        Me.ToolTip1.SetToolTip(Me.decimalToRatio, "0.40 = 2/5")
        Me.decimalToRatio.UseVisualStyleBackColor = False
        '
        'percentToRatio
        '
        Me.percentToRatio.AutoSize = True
        Me.percentToRatio.BackColor = System.Drawing.Color.Transparent
        Me.percentToRatio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.percentToRatio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.percentToRatio.Location = New System.Drawing.Point(10, 80)
        Me.percentToRatio.Name = "percentToRatio"
        Me.percentToRatio.Size = New System.Drawing.Size(103, 17)
        Me.percentToRatio.TabIndex = 46
        Me.percentToRatio.Text = "Percent to Ratio"
        Me.ToolTip1.SetToolTip(Me.percentToRatio, "40% = 2/5")
        Me.percentToRatio.UseVisualStyleBackColor = False
        '
        'quesType6
        '
        Me.quesType6.Enabled = False
        Me.quesType6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quesType6.Location = New System.Drawing.Point(225, 129)
        Me.quesType6.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.quesType6.Name = "quesType6"
        Me.quesType6.Size = New System.Drawing.Size(46, 20)
        Me.quesType6.TabIndex = 53
        Me.quesType6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'quesType5
        '
        Me.quesType5.Enabled = False
        Me.quesType5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quesType5.Location = New System.Drawing.Point(225, 106)
        Me.quesType5.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.quesType5.Name = "quesType5"
        Me.quesType5.Size = New System.Drawing.Size(46, 20)
        Me.quesType5.TabIndex = 52
        Me.quesType5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'percentToDecimal
        '
        Me.percentToDecimal.AutoSize = True
        Me.percentToDecimal.BackColor = System.Drawing.Color.Transparent
        Me.percentToDecimal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.percentToDecimal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.percentToDecimal.Location = New System.Drawing.Point(10, 103)
        Me.percentToDecimal.Name = "percentToDecimal"
        Me.percentToDecimal.Size = New System.Drawing.Size(116, 17)
        Me.percentToDecimal.TabIndex = 51
        Me.percentToDecimal.Text = "+ Of Two Decimals"
        Me.ToolTip1.SetToolTip(Me.percentToDecimal, "1.23 + 4.56")
        Me.percentToDecimal.UseVisualStyleBackColor = False
        '
        'decimalToPercent
        '
        Me.decimalToPercent.AutoSize = True
        Me.decimalToPercent.BackColor = System.Drawing.Color.Transparent
        Me.decimalToPercent.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.decimalToPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.decimalToPercent.Location = New System.Drawing.Point(10, 126)
        Me.decimalToPercent.Name = "decimalToPercent"
        Me.decimalToPercent.Size = New System.Drawing.Size(113, 17)
        Me.decimalToPercent.TabIndex = 50
        Me.decimalToPercent.Text = "- Of Two Decimals"
        Me.ToolTip1.SetToolTip(Me.decimalToPercent, "4.56 - 1.23")
        Me.decimalToPercent.UseVisualStyleBackColor = False
        '
        'questype7
        '
        Me.questype7.Enabled = False
        Me.questype7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.questype7.Location = New System.Drawing.Point(225, 152)
        Me.questype7.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.questype7.Name = "questype7"
        Me.questype7.Size = New System.Drawing.Size(46, 20)
        Me.questype7.TabIndex = 58
        Me.questype7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'integerToInteger
        '
        Me.integerToInteger.AutoSize = True
        Me.integerToInteger.BackColor = System.Drawing.Color.Transparent
        Me.integerToInteger.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.integerToInteger.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.integerToInteger.Location = New System.Drawing.Point(10, 149)
        Me.integerToInteger.Name = "integerToInteger"
        Me.integerToInteger.Size = New System.Drawing.Size(88, 17)
        Me.integerToInteger.TabIndex = 57
        Me.integerToInteger.Text = "Two Integers"
        Me.ToolTip1.SetToolTip(Me.integerToInteger, "2 is what percent of 5?")
        Me.integerToInteger.UseVisualStyleBackColor = False
        '
        'quesType8
        '
        Me.quesType8.Enabled = False
        Me.quesType8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quesType8.Location = New System.Drawing.Point(225, 175)
        Me.quesType8.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.quesType8.Name = "quesType8"
        Me.quesType8.Size = New System.Drawing.Size(46, 20)
        Me.quesType8.TabIndex = 56
        Me.quesType8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'percentOfNumber
        '
        Me.percentOfNumber.AutoSize = True
        Me.percentOfNumber.BackColor = System.Drawing.Color.Transparent
        Me.percentOfNumber.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.percentOfNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.percentOfNumber.Location = New System.Drawing.Point(10, 172)
        Me.percentOfNumber.Name = "percentOfNumber"
        Me.percentOfNumber.Size = New System.Drawing.Size(124, 17)
        Me.percentOfNumber.TabIndex = 55
        Me.percentOfNumber.Text = "Percent of a Number"
        Me.ToolTip1.SetToolTip(Me.percentOfNumber, "40% of 50 = 20")
        Me.percentOfNumber.UseVisualStyleBackColor = False
        '
        'maxPercent
        '
        Me.maxPercent.AutoSize = True
        Me.maxPercent.BackColor = System.Drawing.Color.Transparent
        Me.maxPercent.Location = New System.Drawing.Point(7, 32)
        Me.maxPercent.Name = "maxPercent"
        Me.maxPercent.Size = New System.Drawing.Size(108, 17)
        Me.maxPercent.TabIndex = 1
        Me.maxPercent.Text = "Maximum percent"
        Me.maxPercent.UseVisualStyleBackColor = False
        '
        'percentOnly
        '
        Me.percentOnly.AutoSize = True
        Me.percentOnly.BackColor = System.Drawing.Color.Transparent
        Me.percentOnly.Checked = True
        Me.percentOnly.Location = New System.Drawing.Point(7, 6)
        Me.percentOnly.Name = "percentOnly"
        Me.percentOnly.Size = New System.Drawing.Size(84, 17)
        Me.percentOnly.TabIndex = 0
        Me.percentOnly.TabStop = True
        Me.percentOnly.Text = "Percent only"
        Me.percentOnly.UseVisualStyleBackColor = False
        '
        'percentOption
        '
        Me.percentOption.Enabled = False
        Me.percentOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.percentOption.Location = New System.Drawing.Point(225, 220)
        Me.percentOption.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.percentOption.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.percentOption.Name = "percentOption"
        Me.percentOption.Size = New System.Drawing.Size(48, 22)
        Me.percentOption.TabIndex = 59
        Me.percentOption.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.percentOption, "Choose the value of the percent.")
        Me.percentOption.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'openEnded
        '
        Me.openEnded.AutoSize = True
        Me.openEnded.BackColor = System.Drawing.Color.Transparent
        Me.openEnded.Checked = My.MySettings.Default.keepChoice
        Me.openEnded.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "keepChoice", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.openEnded.Location = New System.Drawing.Point(11, 30)
        Me.openEnded.Name = "openEnded"
        Me.openEnded.Size = New System.Drawing.Size(97, 17)
        Me.openEnded.TabIndex = 1
        Me.openEnded.Text = "Free Response"
        Me.openEnded.UseVisualStyleBackColor = False
        '
        'multChoice
        '
        Me.multChoice.AutoSize = True
        Me.multChoice.BackColor = System.Drawing.Color.Transparent
        Me.multChoice.Checked = Not My.MySettings.Default.keepChoice
        Me.multChoice.Location = New System.Drawing.Point(11, 4)
        Me.multChoice.Name = "multChoice"
        Me.multChoice.Size = New System.Drawing.Size(97, 17)
        Me.multChoice.TabIndex = 0
        Me.multChoice.TabStop = True
        Me.multChoice.Text = "Multiple Choice"
        Me.multChoice.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'maxNumber
        '
        Me.maxNumber.Enabled = False
        Me.maxNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.maxNumber.Location = New System.Drawing.Point(225, 246)
        Me.maxNumber.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.maxNumber.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.maxNumber.Name = "maxNumber"
        Me.maxNumber.Size = New System.Drawing.Size(48, 22)
        Me.maxNumber.TabIndex = 74
        Me.maxNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.maxNumber, "Choose the maximum number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to take the percent of." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.maxNumber.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ratioAbove1
        '
        Me.ratioAbove1.AutoSize = True
        Me.ratioAbove1.BackColor = System.Drawing.Color.Transparent
        Me.ratioAbove1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ratioAbove1.CheckState = My.MySettings.Default.keepRatio
        Me.ratioAbove1.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "keepRatio", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ratioAbove1.Location = New System.Drawing.Point(10, 112)
        Me.ratioAbove1.Name = "ratioAbove1"
        Me.ratioAbove1.Size = New System.Drawing.Size(131, 17)
        Me.ratioAbove1.TabIndex = 108
        Me.ratioAbove1.Text = "Include ratios above 1"
        Me.ToolTip1.SetToolTip(Me.ratioAbove1, "Ratios above 1 will be included.")
        Me.ratioAbove1.UseVisualStyleBackColor = False
        '
        'reduceOption
        '
        Me.reduceOption.AutoSize = True
        Me.reduceOption.BackColor = System.Drawing.Color.Transparent
        Me.reduceOption.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.reduceOption.CheckState = My.MySettings.Default.keepReduce
        Me.reduceOption.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "keepReduce", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.reduceOption.Location = New System.Drawing.Point(10, 76)
        Me.reduceOption.Name = "reduceOption"
        Me.reduceOption.Size = New System.Drawing.Size(98, 30)
        Me.reduceOption.TabIndex = 77
        Me.reduceOption.Text = "Reduce ratio(s)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to lowest terms"
        Me.ToolTip1.SetToolTip(Me.reduceOption, "2/4 and 1/2 are different question.")
        Me.reduceOption.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 109
        Me.Label5.Text = "Total pages"
        Me.ToolTip1.SetToolTip(Me.Label5, "Total does not include the page" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the answers.")
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.percentBackPanel
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.ratioToDecimal)
        Me.Panel1.Controls.Add(Me.ratioToPercent)
        Me.Panel1.Controls.Add(Me.decimalToRatio)
        Me.Panel1.Controls.Add(Me.percentToRatio)
        Me.Panel1.Controls.Add(Me.percentToDecimal)
        Me.Panel1.Controls.Add(Me.decimalToPercent)
        Me.Panel1.Controls.Add(Me.integerToInteger)
        Me.Panel1.Controls.Add(Me.percentOfNumber)
        Me.Panel1.Location = New System.Drawing.Point(95, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(188, 206)
        Me.Panel1.TabIndex = 185
        Me.ToolTip1.SetToolTip(Me.Panel1, "Questions will generate in")
        '
        'largePreview
        '
        Me.largePreview.BackColor = System.Drawing.Color.Transparent
        Me.largePreview.Location = New System.Drawing.Point(456, 433)
        Me.largePreview.Name = "largePreview"
        Me.largePreview.Size = New System.Drawing.Size(57, 33)
        Me.largePreview.TabIndex = 191
        Me.largePreview.Text = "LP"
        Me.ToolTip1.SetToolTip(Me.largePreview, "Click for a larger" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "preview window" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to open.")
        Me.largePreview.UseVisualStyleBackColor = False
        Me.largePreview.Visible = False
        '
        'denominator
        '
        Me.denominator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.denominator.Location = New System.Drawing.Point(226, 398)
        Me.denominator.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.denominator.Name = "denominator"
        Me.denominator.Size = New System.Drawing.Size(46, 22)
        Me.denominator.TabIndex = 66
        Me.denominator.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.denominator.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 26)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "Choose a maximum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "denominator."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 26)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "Choose a maximum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "numerator."
        '
        'numerator
        '
        Me.numerator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numerator.Location = New System.Drawing.Point(225, 362)
        Me.numerator.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numerator.Name = "numerator"
        Me.numerator.Size = New System.Drawing.Size(46, 22)
        Me.numerator.TabIndex = 63
        Me.numerator.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numerator.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 26)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Choose the number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of places to round."
        '
        'decimalPlaces
        '
        Me.decimalPlaces.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.decimalPlaces.Location = New System.Drawing.Point(224, 290)
        Me.decimalPlaces.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.decimalPlaces.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.decimalPlaces.Name = "decimalPlaces"
        Me.decimalPlaces.Size = New System.Drawing.Size(47, 22)
        Me.decimalPlaces.TabIndex = 67
        Me.decimalPlaces.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.decimalPlaces.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'pageNum
        '
        Me.pageNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pageNum.Location = New System.Drawing.Point(529, 452)
        Me.pageNum.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.pageNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.pageNum.Name = "pageNum"
        Me.pageNum.Size = New System.Drawing.Size(46, 20)
        Me.pageNum.TabIndex = 71
        Me.pageNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.pageNum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.pageNum.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "Total questions"
        '
        'total
        '
        Me.total.Enabled = False
        Me.total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.Location = New System.Drawing.Point(93, 9)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(33, 22)
        Me.total.TabIndex = 73
        Me.total.Text = "0"
        Me.total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'separator
        '
        Me.separator.AutoSize = True
        Me.separator.BackColor = System.Drawing.Color.Transparent
        Me.separator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.separator.Location = New System.Drawing.Point(10, 158)
        Me.separator.Name = "separator"
        Me.separator.Size = New System.Drawing.Size(104, 30)
        Me.separator.TabIndex = 75
        Me.separator.Text = "Include question" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "separator"
        Me.separator.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(514, 433)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 16)
        Me.Label6.TabIndex = 76
        Me.Label6.Text = "Form Scroll"
        Me.Label6.Visible = False
        '
        'warnings
        '
        Me.warnings.AutoSize = True
        Me.warnings.BackColor = System.Drawing.Color.Transparent
        Me.warnings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.warnings.Location = New System.Drawing.Point(98, 433)
        Me.warnings.Name = "warnings"
        Me.warnings.Size = New System.Drawing.Size(55, 13)
        Me.warnings.TabIndex = 78
        Me.warnings.Text = "Messages"
        '
        'toggleAnswers
        '
        Me.toggleAnswers.AutoSize = True
        Me.toggleAnswers.BackColor = System.Drawing.Color.Transparent
        Me.toggleAnswers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toggleAnswers.Location = New System.Drawing.Point(10, 30)
        Me.toggleAnswers.Name = "toggleAnswers"
        Me.toggleAnswers.Size = New System.Drawing.Size(101, 17)
        Me.toggleAnswers.TabIndex = 80
        Me.toggleAnswers.Text = "Shuffle answers"
        Me.toggleAnswers.UseVisualStyleBackColor = False
        '
        'toggleQuestions
        '
        Me.toggleQuestions.AutoSize = True
        Me.toggleQuestions.BackColor = System.Drawing.Color.Transparent
        Me.toggleQuestions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toggleQuestions.Location = New System.Drawing.Point(10, 7)
        Me.toggleQuestions.Name = "toggleQuestions"
        Me.toggleQuestions.Size = New System.Drawing.Size(107, 17)
        Me.toggleQuestions.TabIndex = 81
        Me.toggleQuestions.Text = "Shuffle questions"
        Me.toggleQuestions.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ProgressBar1.Location = New System.Drawing.Point(99, 438)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(347, 17)
        Me.ProgressBar1.Step = 100
        Me.ProgressBar1.TabIndex = 107
        Me.ProgressBar1.Visible = False
        '
        'totalPagez
        '
        Me.totalPagez.Enabled = False
        Me.totalPagez.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPagez.Location = New System.Drawing.Point(93, 41)
        Me.totalPagez.Name = "totalPagez"
        Me.totalPagez.Size = New System.Drawing.Size(33, 22)
        Me.totalPagez.TabIndex = 110
        Me.totalPagez.Text = "1"
        Me.totalPagez.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'maxProblems
        '
        Me.maxProblems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.maxProblems.Location = New System.Drawing.Point(225, 326)
        Me.maxProblems.Maximum = New Decimal(New Integer() {26, 0, 0, 0})
        Me.maxProblems.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.maxProblems.Name = "maxProblems"
        Me.maxProblems.Size = New System.Drawing.Size(47, 22)
        Me.maxProblems.TabIndex = 162
        Me.maxProblems.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.maxProblems.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'verticalNumbering
        '
        Me.verticalNumbering.AutoSize = True
        Me.verticalNumbering.BackColor = System.Drawing.Color.Transparent
        Me.verticalNumbering.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.verticalNumbering.Location = New System.Drawing.Point(10, 135)
        Me.verticalNumbering.Name = "verticalNumbering"
        Me.verticalNumbering.Size = New System.Drawing.Size(115, 17)
        Me.verticalNumbering.TabIndex = 166
        Me.verticalNumbering.Text = "Vertical Numbering"
        Me.verticalNumbering.UseVisualStyleBackColor = False
        '
        'hints
        '
        Me.hints.AutoSize = True
        Me.hints.BackColor = System.Drawing.Color.Transparent
        Me.hints.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.hints.CheckState = My.MySettings.Default.checkStatus
        Me.hints.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "checkStatus", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.hints.Location = New System.Drawing.Point(10, 53)
        Me.hints.Name = "hints"
        Me.hints.Size = New System.Drawing.Size(116, 17)
        Me.hints.TabIndex = 79
        Me.hints.Text = "Turn off mouse tips"
        Me.hints.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 26)
        Me.Label7.TabIndex = 184
        Me.Label7.Text = "Choose the number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of problems per page."
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.percentBackPanel
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.toggleQuestions)
        Me.Panel2.Controls.Add(Me.reduceOption)
        Me.Panel2.Controls.Add(Me.hints)
        Me.Panel2.Controls.Add(Me.verticalNumbering)
        Me.Panel2.Controls.Add(Me.toggleAnswers)
        Me.Panel2.Controls.Add(Me.ratioAbove1)
        Me.Panel2.Controls.Add(Me.separator)
        Me.Panel2.Location = New System.Drawing.Point(289, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(161, 206)
        Me.Panel2.TabIndex = 186
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImage = My.Resources.percentBackPanel
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox1.Controls.Add(Me.multChoice)
        Me.GroupBox1.Controls.Add(Me.openEnded)
        Me.GroupBox1.Location = New System.Drawing.Point(289, 216)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(161, 58)
        Me.GroupBox1.TabIndex = 187
        '
        'percentBox
        '
        Me.percentBox.BackgroundImage = My.Resources.percentBackPanel
        Me.percentBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.percentBox.Controls.Add(Me.percentOnly)
        Me.percentBox.Controls.Add(Me.maxPercent)
        Me.percentBox.Location = New System.Drawing.Point(95, 216)
        Me.percentBox.Name = "percentBox"
        Me.percentBox.Size = New System.Drawing.Size(188, 58)
        Me.percentBox.TabIndex = 188
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.percentBackPanel
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Location = New System.Drawing.Point(95, 280)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(188, 150)
        Me.Panel3.TabIndex = 192
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.percentBackPanel
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.total)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.totalPagez)
        Me.Panel4.Location = New System.Drawing.Point(289, 280)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(161, 73)
        Me.Panel4.TabIndex = 193
        '
        'panelPreview
        '
        Me.panelPreview.Controls.Add(Me.userViewAnswers)
        Me.panelPreview.Controls.Add(Me.userViewQuestions)
        Me.panelPreview.Location = New System.Drawing.Point(95, 4)
        Me.panelPreview.Name = "panelPreview"
        Me.panelPreview.Size = New System.Drawing.Size(639, 426)
        Me.panelPreview.TabIndex = 194
        Me.panelPreview.Visible = False
        '
        'userViewAnswers
        '
        Me.userViewAnswers.Location = New System.Drawing.Point(515, -1)
        Me.userViewAnswers.Name = "userViewAnswers"
        Me.userViewAnswers.ReadOnly = True
        Me.userViewAnswers.Size = New System.Drawing.Size(138, 427)
        Me.userViewAnswers.TabIndex = 2
        Me.userViewAnswers.Text = ""
        Me.userViewAnswers.Visible = False
        '
        'userViewQuestions
        '
        Me.userViewQuestions.Location = New System.Drawing.Point(0, 0)
        Me.userViewQuestions.Name = "userViewQuestions"
        Me.userViewQuestions.ReadOnly = True
        Me.userViewQuestions.Size = New System.Drawing.Size(511, 428)
        Me.userViewQuestions.TabIndex = 1
        Me.userViewQuestions.Text = ""
        Me.userViewQuestions.Visible = False
        '
        'fPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.BackgroundImage = My.Resources.toolStripColor
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(459, 490)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.warnings)
        Me.Controls.Add(Me.maxProblems)
        Me.Controls.Add(Me.maxNumber)
        Me.Controls.Add(Me.decimalPlaces)
        Me.Controls.Add(Me.denominator)
        Me.Controls.Add(Me.numerator)
        Me.Controls.Add(Me.percentOption)
        Me.Controls.Add(Me.questype7)
        Me.Controls.Add(Me.quesType8)
        Me.Controls.Add(Me.quesType6)
        Me.Controls.Add(Me.quesType5)
        Me.Controls.Add(Me.quesType4)
        Me.Controls.Add(Me.quesType3)
        Me.Controls.Add(Me.quesType2)
        Me.Controls.Add(Me.percentBox)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.largePreview)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.pageNum)
        Me.Controls.Add(Me.quesType1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.answerPreview)
        Me.Controls.Add(Me.questionPreview)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panelPreview)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fPreview"
        Me.Text = "Percents and Decimals"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.quesType2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quesType1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quesType4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quesType3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quesType6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quesType5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.questype7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quesType8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.percentOption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maxNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.denominator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numerator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.decimalPlaces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pageNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maxProblems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.percentBox.ResumeLayout(False)
        Me.percentBox.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panelPreview.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents questionPreview As System.Windows.Forms.RichTextBox
    Friend WithEvents answerPreview As System.Windows.Forms.RichTextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents printFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents generateForms As System.Windows.Forms.ToolStripButton
    Friend WithEvents quesType2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents quesType1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ratioToPercent As System.Windows.Forms.CheckBox
    Friend WithEvents ratioToDecimal As System.Windows.Forms.CheckBox
    Friend WithEvents quesType4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents quesType3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents decimalToRatio As System.Windows.Forms.CheckBox
    Friend WithEvents percentToRatio As System.Windows.Forms.CheckBox
    Friend WithEvents quesType6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents quesType5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents percentToDecimal As System.Windows.Forms.CheckBox
    Friend WithEvents decimalToPercent As System.Windows.Forms.CheckBox
    Friend WithEvents questype7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents integerToInteger As System.Windows.Forms.CheckBox
    Friend WithEvents quesType8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents percentOfNumber As System.Windows.Forms.CheckBox
    Friend WithEvents maxPercent As System.Windows.Forms.RadioButton
    Friend WithEvents percentOnly As System.Windows.Forms.RadioButton
    Friend WithEvents percentOption As System.Windows.Forms.NumericUpDown
    Friend WithEvents openEnded As System.Windows.Forms.RadioButton
    Friend WithEvents multChoice As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents denominator As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numerator As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents decimalPlaces As System.Windows.Forms.NumericUpDown
    Friend WithEvents numForms As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents pageNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents createHeader As System.Windows.Forms.ToolStripButton
    Friend WithEvents saveAllButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents saveOneOnly As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents total As System.Windows.Forms.TextBox
    Friend WithEvents maxNumber As System.Windows.Forms.NumericUpDown
    Friend WithEvents separator As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents reduceOption As System.Windows.Forms.CheckBox
    Friend WithEvents warnings As System.Windows.Forms.Label
    Friend WithEvents hints As System.Windows.Forms.CheckBox
    Friend WithEvents toggleAnswers As System.Windows.Forms.CheckBox
    Friend WithEvents toggleQuestions As System.Windows.Forms.CheckBox
    Friend WithEvents clear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ratioAbove1 As System.Windows.Forms.CheckBox
    Friend WithEvents totalPagez As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents maxProblems As System.Windows.Forms.NumericUpDown
    Friend WithEvents verticalNumbering As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents preview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.Panel
    Friend WithEvents percentBox As System.Windows.Forms.Panel
    Friend WithEvents largePreview As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents panelPreview As System.Windows.Forms.Panel
    Friend WithEvents userViewAnswers As System.Windows.Forms.RichTextBox
    Friend WithEvents userViewQuestions As System.Windows.Forms.RichTextBox
End Class
