Partial Class frmFailure
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFailure))
        Me.hlpFailform = New System.Windows.Forms.Button()
        Me.hlpEnterStr = New System.Windows.Forms.Button()
        Me.hlpForcePattern = New System.Windows.Forms.Button()
        Me.cmdDatabase = New System.Windows.Forms.Button()
        Me.cmdEnterAllPlyStrengths = New System.Windows.Forms.Button()
        Me.cmdEnterHighlightedPlyStrength = New System.Windows.Forms.Button()
        Me.cmdElastic = New System.Windows.Forms.Button()
        Me.cmdCalculate = New System.Windows.Forms.Button()
        Me.cmdDeform = New System.Windows.Forms.Button()
        Me.picBFCompressive = New System.Windows.Forms.Panel()
        Me.hlpEnterStr1 = New System.Windows.Forms.Button()
        Me.hlpMatrixStrength = New System.Windows.Forms.Button()
        Me.hlpKinkAngle = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdDeform1 = New System.Windows.Forms.Button()
        Me.cmdElastic1 = New System.Windows.Forms.Button()
        Me.label6_1 = New System.Windows.Forms.Label()
        Me.cmdEnterHighlightedPlyStrength1 = New System.Windows.Forms.Button()
        Me.cmdEnterAllPlyStrengths1 = New System.Windows.Forms.Button()
        Me.hlpFailform1 = New System.Windows.Forms.Button()
        Me.frameInputOptionToughness = New System.Windows.Forms.GroupBox()
        Me.InputOptionToughness1 = New System.Windows.Forms.RadioButton()
        Me.InputOptionToughness0 = New System.Windows.Forms.RadioButton()
        Me.label6_2 = New System.Windows.Forms.Label()
        Me.label6_3 = New System.Windows.Forms.Label()
        Me.cmdCalculate1 = New System.Windows.Forms.Button()
        Me.FrameOutputstress = New System.Windows.Forms.GroupBox()
        Me.optOutputStress1 = New System.Windows.Forms.RadioButton()
        Me.optOutputStress0 = New System.Windows.Forms.RadioButton()
        Me.label6_0 = New System.Windows.Forms.Label()
        Me.frameGeometry = New System.Windows.Forms.GroupBox()
        Me.optGeometry4 = New System.Windows.Forms.RadioButton()
        Me.hlpFilledHole = New System.Windows.Forms.Button()
        Me.optGeometry3 = New System.Windows.Forms.RadioButton()
        Me.hlpCountersunkHole = New System.Windows.Forms.Button()
        Me.optGeometry2 = New System.Windows.Forms.RadioButton()
        Me.hlpEquivalentHole = New System.Windows.Forms.Button()
        Me.optGeometry1 = New System.Windows.Forms.RadioButton()
        Me.optGeometry0 = New System.Windows.Forms.RadioButton()
        Me.frameOptUnnotch = New System.Windows.Forms.GroupBox()
        Me.hlpStrInput = New System.Windows.Forms.Button()
        Me.optUnnotch2 = New System.Windows.Forms.RadioButton()
        Me.optUnnotch1 = New System.Windows.Forms.RadioButton()
        Me.optUnnotch0 = New System.Windows.Forms.RadioButton()
        Me.lblBFOutput0 = New System.Windows.Forms.Label()
        Me.txtBFOutput0 = New System.Windows.Forms.TextBox()
        Me.lblParameter4 = New System.Windows.Forms.Label()
        Me.label6_4 = New System.Windows.Forms.Label()
        Me.lblParameter3 = New System.Windows.Forms.Label()
        Me.lblParameter5 = New System.Windows.Forms.Label()
        Me.lblParameter2 = New System.Windows.Forms.Label()
        Me.lblParameter0 = New System.Windows.Forms.Label()
        Me.lblBFOutput3 = New System.Windows.Forms.Label()
        Me.frameInputOptionGeometry = New System.Windows.Forms.GroupBox()
        Me.InputOptionGeometry2 = New System.Windows.Forms.RadioButton()
        Me.InputOptionGeometry1 = New System.Windows.Forms.RadioButton()
        Me.InputOptionGeometry0 = New System.Windows.Forms.RadioButton()
        Me.lblBFOutput2 = New System.Windows.Forms.Label()
        Me.txtBFOutput2 = New System.Windows.Forms.TextBox()
        Me.txtBFOutput3 = New System.Windows.Forms.TextBox()
        Me.txtParameter5 = New System.Windows.Forms.TextBox()
        Me.txtParameter4 = New System.Windows.Forms.TextBox()
        Me.txtParameter3 = New System.Windows.Forms.TextBox()
        Me.txtParameter0 = New System.Windows.Forms.TextBox()
        Me.txtParameter2 = New System.Windows.Forms.TextBox()
        Me.txtParameter1 = New System.Windows.Forms.TextBox()
        Me.hlpKc = New System.Windows.Forms.Button()
        Me.hlpFibreWaviness = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblParameter1 = New System.Windows.Forms.Label()
        Me.picConventional = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFixed1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFixed2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFixed3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFixed4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFixed5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFixed6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuE1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuE2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuE3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuE4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.grdOutputStresses3 = New System.Windows.Forms.TextBox()
        Me.grdOutputStresses2 = New System.Windows.Forms.TextBox()
        Me.grdOutputStresses1 = New System.Windows.Forms.TextBox()
        Me.grdOutputStresses0 = New System.Windows.Forms.TextBox()
        Me.txtStrength4 = New System.Windows.Forms.TextBox()
        Me.labelFailureStressPattern = New System.Windows.Forms.Label()
        Me.LlblStrength4 = New System.Windows.Forms.Label()
        Me.grdOutputStresses5 = New System.Windows.Forms.TextBox()
        Me.grdOutputStresses4 = New System.Windows.Forms.TextBox()
        Me.txtStrength3 = New System.Windows.Forms.TextBox()
        Me.lblStrength3 = New System.Windows.Forms.Label()
        Me.txtStrength2 = New System.Windows.Forms.TextBox()
        Me.lblStrength2 = New System.Windows.Forms.Label()
        Me.txtStrength1 = New System.Windows.Forms.TextBox()
        Me.lblStrength1 = New System.Windows.Forms.Label()
        Me.txtStrength0 = New System.Windows.Forms.TextBox()
        Me.lblStrength0 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblForcesBF = New System.Windows.Forms.Label()
        Me.hlpBFSCrit = New System.Windows.Forms.Button()
        Me.lblForceResultant = New System.Windows.Forms.Label()
        Me.txtForceResultant2 = New System.Windows.Forms.TextBox()
        Me.txtForceResultant5 = New System.Windows.Forms.TextBox()
        Me.txtForceResultant4 = New System.Windows.Forms.TextBox()
        Me.txtForceResultant3 = New System.Windows.Forms.TextBox()
        Me.txtForceResultant1 = New System.Windows.Forms.TextBox()
        Me.txtForceResultant0 = New System.Windows.Forms.TextBox()
        Me.lblForce0 = New System.Windows.Forms.Label()
        Me.lblForce1 = New System.Windows.Forms.Label()
        Me.lblForce2 = New System.Windows.Forms.Label()
        Me.lblForce3 = New System.Windows.Forms.Label()
        Me.lblForce4 = New System.Windows.Forms.Label()
        Me.lblForce5 = New System.Windows.Forms.Label()
        Me.grdPly = New System.Windows.Forms.DataGridView()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.frameCriterion = New System.Windows.Forms.GroupBox()
        Me.optCriterion4 = New System.Windows.Forms.RadioButton()
        Me.optCriterion3 = New System.Windows.Forms.RadioButton()
        Me.optCriterion2 = New System.Windows.Forms.RadioButton()
        Me.optCriterion1 = New System.Windows.Forms.RadioButton()
        Me.optCriterion0 = New System.Windows.Forms.RadioButton()
        Me.PlyNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Angle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Thickness = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Failure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.picBFCompressive.SuspendLayout()
        Me.frameInputOptionToughness.SuspendLayout()
        Me.FrameOutputstress.SuspendLayout()
        Me.frameGeometry.SuspendLayout()
        Me.frameOptUnnotch.SuspendLayout()
        Me.frameInputOptionGeometry.SuspendLayout()
        Me.picConventional.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.grdPly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frameCriterion.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpFailform
        '
        Me.hlpFailform.BackColor = System.Drawing.SystemColors.Control
        Me.hlpFailform.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpFailform.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpFailform.Location = New System.Drawing.Point(65, 95)
        Me.hlpFailform.Margin = New System.Windows.Forms.Padding(4)
        Me.hlpFailform.Name = "hlpFailform"
        Me.hlpFailform.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpFailform.Size = New System.Drawing.Size(119, 60)
        Me.hlpFailform.TabIndex = 112
        Me.hlpFailform.Text = "Help about this form"
        Me.hlpFailform.UseVisualStyleBackColor = False
        '
        'hlpEnterStr
        '
        Me.hlpEnterStr.BackColor = System.Drawing.SystemColors.Control
        Me.hlpEnterStr.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpEnterStr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpEnterStr.Location = New System.Drawing.Point(260, 331)
        Me.hlpEnterStr.Margin = New System.Windows.Forms.Padding(4)
        Me.hlpEnterStr.Name = "hlpEnterStr"
        Me.hlpEnterStr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpEnterStr.Size = New System.Drawing.Size(23, 29)
        Me.hlpEnterStr.TabIndex = 111
        Me.hlpEnterStr.Text = "?"
        Me.hlpEnterStr.UseVisualStyleBackColor = False
        '
        'hlpForcePattern
        '
        Me.hlpForcePattern.BackColor = System.Drawing.SystemColors.Control
        Me.hlpForcePattern.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpForcePattern.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.hlpForcePattern.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpForcePattern.Location = New System.Drawing.Point(470, 68)
        Me.hlpForcePattern.Margin = New System.Windows.Forms.Padding(1)
        Me.hlpForcePattern.Name = "hlpForcePattern"
        Me.hlpForcePattern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpForcePattern.Size = New System.Drawing.Size(20, 24)
        Me.hlpForcePattern.TabIndex = 89
        Me.hlpForcePattern.Text = "?"
        Me.hlpForcePattern.UseVisualStyleBackColor = False
        '
        'cmdDatabase
        '
        Me.cmdDatabase.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDatabase.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDatabase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDatabase.Location = New System.Drawing.Point(291, 322)
        Me.cmdDatabase.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdDatabase.Name = "cmdDatabase"
        Me.cmdDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDatabase.Size = New System.Drawing.Size(110, 53)
        Me.cmdDatabase.TabIndex = 87
        Me.cmdDatabase.Text = "Database"
        Me.cmdDatabase.UseVisualStyleBackColor = False
        '
        'cmdEnterAllPlyStrengths
        '
        Me.cmdEnterAllPlyStrengths.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnterAllPlyStrengths.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnterAllPlyStrengths.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnterAllPlyStrengths.Location = New System.Drawing.Point(510, 322)
        Me.cmdEnterAllPlyStrengths.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdEnterAllPlyStrengths.Name = "cmdEnterAllPlyStrengths"
        Me.cmdEnterAllPlyStrengths.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnterAllPlyStrengths.Size = New System.Drawing.Size(119, 53)
        Me.cmdEnterAllPlyStrengths.TabIndex = 86
        Me.cmdEnterAllPlyStrengths.Text = "     Save data      - all plies"
        Me.cmdEnterAllPlyStrengths.UseVisualStyleBackColor = False
        '
        'cmdEnterHighlightedPlyStrength
        '
        Me.cmdEnterHighlightedPlyStrength.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnterHighlightedPlyStrength.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnterHighlightedPlyStrength.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnterHighlightedPlyStrength.Location = New System.Drawing.Point(399, 322)
        Me.cmdEnterHighlightedPlyStrength.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdEnterHighlightedPlyStrength.Name = "cmdEnterHighlightedPlyStrength"
        Me.cmdEnterHighlightedPlyStrength.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnterHighlightedPlyStrength.Size = New System.Drawing.Size(111, 53)
        Me.cmdEnterHighlightedPlyStrength.TabIndex = 85
        Me.cmdEnterHighlightedPlyStrength.Text = "   Save data     - this ply"
        Me.cmdEnterHighlightedPlyStrength.UseVisualStyleBackColor = False
        '
        'cmdElastic
        '
        Me.cmdElastic.BackColor = System.Drawing.SystemColors.Control
        Me.cmdElastic.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdElastic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdElastic.Location = New System.Drawing.Point(65, 217)
        Me.cmdElastic.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdElastic.Name = "cmdElastic"
        Me.cmdElastic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdElastic.Size = New System.Drawing.Size(119, 40)
        Me.cmdElastic.TabIndex = 19
        Me.cmdElastic.Text = "&Elastic"
        Me.cmdElastic.UseVisualStyleBackColor = False
        '
        'cmdCalculate
        '
        Me.cmdCalculate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCalculate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCalculate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCalculate.Location = New System.Drawing.Point(399, 383)
        Me.cmdCalculate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.cmdCalculate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCalculate.Size = New System.Drawing.Size(111, 41)
        Me.cmdCalculate.TabIndex = 7
        Me.cmdCalculate.Text = "Calculate"
        Me.cmdCalculate.UseVisualStyleBackColor = False
        '
        'cmdDeform
        '
        Me.cmdDeform.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeform.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeform.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeform.Location = New System.Drawing.Point(65, 256)
        Me.cmdDeform.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdDeform.Name = "cmdDeform"
        Me.cmdDeform.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeform.Size = New System.Drawing.Size(119, 40)
        Me.cmdDeform.TabIndex = 20
        Me.cmdDeform.Text = "&Deform"
        Me.cmdDeform.UseVisualStyleBackColor = False
        '
        'picBFCompressive
        '
        Me.picBFCompressive.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.picBFCompressive.Controls.Add(Me.hlpEnterStr1)
        Me.picBFCompressive.Controls.Add(Me.hlpMatrixStrength)
        Me.picBFCompressive.Controls.Add(Me.hlpKinkAngle)
        Me.picBFCompressive.Controls.Add(Me.Label3)
        Me.picBFCompressive.Controls.Add(Me.cmdDeform1)
        Me.picBFCompressive.Controls.Add(Me.cmdElastic1)
        Me.picBFCompressive.Controls.Add(Me.label6_1)
        Me.picBFCompressive.Controls.Add(Me.cmdEnterHighlightedPlyStrength1)
        Me.picBFCompressive.Controls.Add(Me.cmdEnterAllPlyStrengths1)
        Me.picBFCompressive.Controls.Add(Me.hlpFailform1)
        Me.picBFCompressive.Controls.Add(Me.frameInputOptionToughness)
        Me.picBFCompressive.Controls.Add(Me.label6_2)
        Me.picBFCompressive.Controls.Add(Me.label6_3)
        Me.picBFCompressive.Controls.Add(Me.cmdCalculate1)
        Me.picBFCompressive.Controls.Add(Me.FrameOutputstress)
        Me.picBFCompressive.Controls.Add(Me.label6_0)
        Me.picBFCompressive.Controls.Add(Me.frameGeometry)
        Me.picBFCompressive.Controls.Add(Me.frameOptUnnotch)
        Me.picBFCompressive.Controls.Add(Me.lblBFOutput0)
        Me.picBFCompressive.Controls.Add(Me.txtBFOutput0)
        Me.picBFCompressive.Controls.Add(Me.lblParameter4)
        Me.picBFCompressive.Controls.Add(Me.label6_4)
        Me.picBFCompressive.Controls.Add(Me.lblParameter3)
        Me.picBFCompressive.Controls.Add(Me.lblParameter5)
        Me.picBFCompressive.Controls.Add(Me.lblParameter2)
        Me.picBFCompressive.Controls.Add(Me.lblParameter0)
        Me.picBFCompressive.Controls.Add(Me.lblBFOutput3)
        Me.picBFCompressive.Controls.Add(Me.frameInputOptionGeometry)
        Me.picBFCompressive.Controls.Add(Me.lblBFOutput2)
        Me.picBFCompressive.Controls.Add(Me.txtBFOutput2)
        Me.picBFCompressive.Controls.Add(Me.txtBFOutput3)
        Me.picBFCompressive.Controls.Add(Me.txtParameter5)
        Me.picBFCompressive.Controls.Add(Me.txtParameter4)
        Me.picBFCompressive.Controls.Add(Me.txtParameter3)
        Me.picBFCompressive.Controls.Add(Me.txtParameter0)
        Me.picBFCompressive.Controls.Add(Me.txtParameter2)
        Me.picBFCompressive.Controls.Add(Me.txtParameter1)
        Me.picBFCompressive.Controls.Add(Me.hlpKc)
        Me.picBFCompressive.Controls.Add(Me.hlpFibreWaviness)
        Me.picBFCompressive.Controls.Add(Me.Label5)
        Me.picBFCompressive.Controls.Add(Me.lblParameter1)
        Me.picBFCompressive.Cursor = System.Windows.Forms.Cursors.Default
        Me.picBFCompressive.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picBFCompressive.Location = New System.Drawing.Point(948, 137)
        Me.picBFCompressive.Margin = New System.Windows.Forms.Padding(4)
        Me.picBFCompressive.Name = "picBFCompressive"
        Me.picBFCompressive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picBFCompressive.Size = New System.Drawing.Size(556, 495)
        Me.picBFCompressive.TabIndex = 50
        Me.picBFCompressive.TabStop = True
        '
        'hlpEnterStr1
        '
        Me.hlpEnterStr1.BackColor = System.Drawing.SystemColors.Control
        Me.hlpEnterStr1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpEnterStr1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpEnterStr1.Location = New System.Drawing.Point(259, 98)
        Me.hlpEnterStr1.Margin = New System.Windows.Forms.Padding(4)
        Me.hlpEnterStr1.Name = "hlpEnterStr1"
        Me.hlpEnterStr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpEnterStr1.Size = New System.Drawing.Size(23, 29)
        Me.hlpEnterStr1.TabIndex = 238
        Me.hlpEnterStr1.Text = "?"
        Me.hlpEnterStr1.UseVisualStyleBackColor = False
        '
        'hlpMatrixStrength
        '
        Me.hlpMatrixStrength.BackColor = System.Drawing.SystemColors.Control
        Me.hlpMatrixStrength.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpMatrixStrength.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.hlpMatrixStrength.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpMatrixStrength.Location = New System.Drawing.Point(424, 69)
        Me.hlpMatrixStrength.Margin = New System.Windows.Forms.Padding(2)
        Me.hlpMatrixStrength.Name = "hlpMatrixStrength"
        Me.hlpMatrixStrength.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpMatrixStrength.Size = New System.Drawing.Size(23, 21)
        Me.hlpMatrixStrength.TabIndex = 92
        Me.hlpMatrixStrength.Text = "?"
        Me.hlpMatrixStrength.UseVisualStyleBackColor = False
        '
        'hlpKinkAngle
        '
        Me.hlpKinkAngle.BackColor = System.Drawing.SystemColors.Control
        Me.hlpKinkAngle.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpKinkAngle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.hlpKinkAngle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpKinkAngle.Location = New System.Drawing.Point(428, 144)
        Me.hlpKinkAngle.Margin = New System.Windows.Forms.Padding(2)
        Me.hlpKinkAngle.Name = "hlpKinkAngle"
        Me.hlpKinkAngle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpKinkAngle.Size = New System.Drawing.Size(20, 22)
        Me.hlpKinkAngle.TabIndex = 91
        Me.hlpKinkAngle.Text = "?"
        Me.hlpKinkAngle.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(417, 311)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(118, 20)
        Me.Label3.TabIndex = 240
        Me.Label3.Text = "Go to ..."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdDeform1
        '
        Me.cmdDeform1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeform1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeform1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeform1.Location = New System.Drawing.Point(417, 363)
        Me.cmdDeform1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdDeform1.Name = "cmdDeform1"
        Me.cmdDeform1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeform1.Size = New System.Drawing.Size(119, 30)
        Me.cmdDeform1.TabIndex = 241
        Me.cmdDeform1.Text = "&Deform"
        Me.cmdDeform1.UseVisualStyleBackColor = False
        '
        'cmdElastic1
        '
        Me.cmdElastic1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdElastic1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdElastic1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdElastic1.Location = New System.Drawing.Point(417, 332)
        Me.cmdElastic1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdElastic1.Name = "cmdElastic1"
        Me.cmdElastic1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdElastic1.Size = New System.Drawing.Size(119, 30)
        Me.cmdElastic1.TabIndex = 242
        Me.cmdElastic1.Text = "&Elastic"
        Me.cmdElastic1.UseVisualStyleBackColor = False
        '
        'label6_1
        '
        Me.label6_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.label6_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label6_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.label6_1.ForeColor = System.Drawing.Color.White
        Me.label6_1.Location = New System.Drawing.Point(260, 408)
        Me.label6_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label6_1.Name = "label6_1"
        Me.label6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label6_1.Size = New System.Drawing.Size(277, 32)
        Me.label6_1.TabIndex = 232
        Me.label6_1.Text = "Notched failure strength"
        Me.label6_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdEnterHighlightedPlyStrength1
        '
        Me.cmdEnterHighlightedPlyStrength1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnterHighlightedPlyStrength1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnterHighlightedPlyStrength1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnterHighlightedPlyStrength1.Location = New System.Drawing.Point(138, 126)
        Me.cmdEnterHighlightedPlyStrength1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdEnterHighlightedPlyStrength1.Name = "cmdEnterHighlightedPlyStrength1"
        Me.cmdEnterHighlightedPlyStrength1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnterHighlightedPlyStrength1.Size = New System.Drawing.Size(144, 30)
        Me.cmdEnterHighlightedPlyStrength1.TabIndex = 236
        Me.cmdEnterHighlightedPlyStrength1.Text = "Save data  - this ply"
        Me.cmdEnterHighlightedPlyStrength1.UseVisualStyleBackColor = False
        '
        'cmdEnterAllPlyStrengths1
        '
        Me.cmdEnterAllPlyStrengths1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnterAllPlyStrengths1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnterAllPlyStrengths1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnterAllPlyStrengths1.Location = New System.Drawing.Point(138, 156)
        Me.cmdEnterAllPlyStrengths1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdEnterAllPlyStrengths1.Name = "cmdEnterAllPlyStrengths1"
        Me.cmdEnterAllPlyStrengths1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnterAllPlyStrengths1.Size = New System.Drawing.Size(144, 30)
        Me.cmdEnterAllPlyStrengths1.TabIndex = 237
        Me.cmdEnterAllPlyStrengths1.Text = "Save data - all plies"
        Me.cmdEnterAllPlyStrengths1.UseVisualStyleBackColor = False
        '
        'hlpFailform1
        '
        Me.hlpFailform1.BackColor = System.Drawing.SystemColors.Control
        Me.hlpFailform1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpFailform1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpFailform1.Location = New System.Drawing.Point(417, 249)
        Me.hlpFailform1.Margin = New System.Windows.Forms.Padding(4)
        Me.hlpFailform1.Name = "hlpFailform1"
        Me.hlpFailform1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpFailform1.Size = New System.Drawing.Size(119, 45)
        Me.hlpFailform1.TabIndex = 239
        Me.hlpFailform1.Text = "Help about this form"
        Me.hlpFailform1.UseVisualStyleBackColor = False
        '
        'frameInputOptionToughness
        '
        Me.frameInputOptionToughness.Controls.Add(Me.InputOptionToughness1)
        Me.frameInputOptionToughness.Controls.Add(Me.InputOptionToughness0)
        Me.frameInputOptionToughness.ForeColor = System.Drawing.Color.Black
        Me.frameInputOptionToughness.Location = New System.Drawing.Point(257, 336)
        Me.frameInputOptionToughness.Name = "frameInputOptionToughness"
        Me.frameInputOptionToughness.Size = New System.Drawing.Size(143, 58)
        Me.frameInputOptionToughness.TabIndex = 207
        Me.frameInputOptionToughness.TabStop = False
        Me.frameInputOptionToughness.Text = "Toughness"
        '
        'InputOptionToughness1
        '
        Me.InputOptionToughness1.AutoSize = True
        Me.InputOptionToughness1.ForeColor = System.Drawing.Color.Black
        Me.InputOptionToughness1.Location = New System.Drawing.Point(16, 35)
        Me.InputOptionToughness1.Name = "InputOptionToughness1"
        Me.InputOptionToughness1.Size = New System.Drawing.Size(85, 21)
        Me.InputOptionToughness1.TabIndex = 152
        Me.InputOptionToughness1.Text = "Gc given"
        Me.InputOptionToughness1.UseVisualStyleBackColor = True
        '
        'InputOptionToughness0
        '
        Me.InputOptionToughness0.AutoSize = True
        Me.InputOptionToughness0.Checked = True
        Me.InputOptionToughness0.ForeColor = System.Drawing.Color.Black
        Me.InputOptionToughness0.Location = New System.Drawing.Point(15, 16)
        Me.InputOptionToughness0.Name = "InputOptionToughness0"
        Me.InputOptionToughness0.Size = New System.Drawing.Size(83, 21)
        Me.InputOptionToughness0.TabIndex = 151
        Me.InputOptionToughness0.TabStop = True
        Me.InputOptionToughness0.Text = "Kc given"
        Me.InputOptionToughness0.UseVisualStyleBackColor = True
        '
        'label6_2
        '
        Me.label6_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.label6_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label6_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.label6_2.ForeColor = System.Drawing.Color.White
        Me.label6_2.Location = New System.Drawing.Point(-1, 386)
        Me.label6_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label6_2.Name = "label6_2"
        Me.label6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label6_2.Size = New System.Drawing.Size(246, 32)
        Me.label6_2.TabIndex = 231
        Me.label6_2.Text = "Inputs for the notched body"
        Me.label6_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'label6_3
        '
        Me.label6_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.label6_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label6_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.label6_3.ForeColor = System.Drawing.Color.White
        Me.label6_3.Location = New System.Drawing.Point(289, 166)
        Me.label6_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label6_3.Name = "label6_3"
        Me.label6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label6_3.Size = New System.Drawing.Size(247, 25)
        Me.label6_3.TabIndex = 230
        Me.label6_3.Text = "Laminate unnotched strength"
        Me.label6_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdCalculate1
        '
        Me.cmdCalculate1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCalculate1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCalculate1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCalculate1.Location = New System.Drawing.Point(138, 186)
        Me.cmdCalculate1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdCalculate1.Name = "cmdCalculate1"
        Me.cmdCalculate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCalculate1.Size = New System.Drawing.Size(144, 30)
        Me.cmdCalculate1.TabIndex = 235
        Me.cmdCalculate1.Text = "Calculate"
        Me.cmdCalculate1.UseVisualStyleBackColor = False
        '
        'FrameOutputstress
        '
        Me.FrameOutputstress.Controls.Add(Me.optOutputStress1)
        Me.FrameOutputstress.Controls.Add(Me.optOutputStress0)
        Me.FrameOutputstress.ForeColor = System.Drawing.Color.Black
        Me.FrameOutputstress.Location = New System.Drawing.Point(11, 129)
        Me.FrameOutputstress.Name = "FrameOutputstress"
        Me.FrameOutputstress.Size = New System.Drawing.Size(120, 72)
        Me.FrameOutputstress.TabIndex = 208
        Me.FrameOutputstress.TabStop = False
        Me.FrameOutputstress.Text = "Output options"
        '
        'optOutputStress1
        '
        Me.optOutputStress1.AutoSize = True
        Me.optOutputStress1.ForeColor = System.Drawing.Color.Black
        Me.optOutputStress1.Location = New System.Drawing.Point(16, 40)
        Me.optOutputStress1.Name = "optOutputStress1"
        Me.optOutputStress1.Size = New System.Drawing.Size(66, 21)
        Me.optOutputStress1.TabIndex = 152
        Me.optOutputStress1.Text = "Strain"
        Me.optOutputStress1.UseVisualStyleBackColor = True
        '
        'optOutputStress0
        '
        Me.optOutputStress0.AutoSize = True
        Me.optOutputStress0.ForeColor = System.Drawing.Color.Black
        Me.optOutputStress0.Location = New System.Drawing.Point(17, 17)
        Me.optOutputStress0.Name = "optOutputStress0"
        Me.optOutputStress0.Size = New System.Drawing.Size(69, 21)
        Me.optOutputStress0.TabIndex = 151
        Me.optOutputStress0.Text = "Stress"
        Me.optOutputStress0.UseVisualStyleBackColor = True
        '
        'label6_0
        '
        Me.label6_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.label6_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.label6_0.ForeColor = System.Drawing.Color.Black
        Me.label6_0.Location = New System.Drawing.Point(0, 216)
        Me.label6_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label6_0.Name = "label6_0"
        Me.label6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label6_0.Size = New System.Drawing.Size(536, 25)
        Me.label6_0.TabIndex = 228
        Me.label6_0.Text = "Notched strength"
        Me.label6_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frameGeometry
        '
        Me.frameGeometry.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.frameGeometry.Controls.Add(Me.optGeometry4)
        Me.frameGeometry.Controls.Add(Me.hlpFilledHole)
        Me.frameGeometry.Controls.Add(Me.optGeometry3)
        Me.frameGeometry.Controls.Add(Me.hlpCountersunkHole)
        Me.frameGeometry.Controls.Add(Me.optGeometry2)
        Me.frameGeometry.Controls.Add(Me.hlpEquivalentHole)
        Me.frameGeometry.Controls.Add(Me.optGeometry1)
        Me.frameGeometry.Controls.Add(Me.optGeometry0)
        Me.frameGeometry.ForeColor = System.Drawing.Color.Black
        Me.frameGeometry.Location = New System.Drawing.Point(4, 243)
        Me.frameGeometry.Margin = New System.Windows.Forms.Padding(4)
        Me.frameGeometry.Name = "frameGeometry"
        Me.frameGeometry.Padding = New System.Windows.Forms.Padding(0)
        Me.frameGeometry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameGeometry.Size = New System.Drawing.Size(226, 135)
        Me.frameGeometry.TabIndex = 102
        Me.frameGeometry.TabStop = False
        Me.frameGeometry.Text = "Geometry"
        '
        'optGeometry4
        '
        Me.optGeometry4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.optGeometry4.Cursor = System.Windows.Forms.Cursors.Default
        Me.optGeometry4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.optGeometry4.Location = New System.Drawing.Point(32, 104)
        Me.optGeometry4.Margin = New System.Windows.Forms.Padding(4)
        Me.optGeometry4.Name = "optGeometry4"
        Me.optGeometry4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optGeometry4.Size = New System.Drawing.Size(129, 21)
        Me.optGeometry4.TabIndex = 104
        Me.optGeometry4.Text = "Filled hole"
        Me.optGeometry4.UseVisualStyleBackColor = False
        '
        'hlpFilledHole
        '
        Me.hlpFilledHole.BackColor = System.Drawing.SystemColors.Control
        Me.hlpFilledHole.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpFilledHole.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpFilledHole.Location = New System.Drawing.Point(2, 107)
        Me.hlpFilledHole.Margin = New System.Windows.Forms.Padding(4)
        Me.hlpFilledHole.Name = "hlpFilledHole"
        Me.hlpFilledHole.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpFilledHole.Size = New System.Drawing.Size(22, 25)
        Me.hlpFilledHole.TabIndex = 232
        Me.hlpFilledHole.Text = "?"
        Me.hlpFilledHole.UseVisualStyleBackColor = False
        '
        'optGeometry3
        '
        Me.optGeometry3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.optGeometry3.Cursor = System.Windows.Forms.Cursors.Default
        Me.optGeometry3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.optGeometry3.Location = New System.Drawing.Point(32, 83)
        Me.optGeometry3.Margin = New System.Windows.Forms.Padding(4)
        Me.optGeometry3.Name = "optGeometry3"
        Me.optGeometry3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optGeometry3.Size = New System.Drawing.Size(153, 21)
        Me.optGeometry3.TabIndex = 103
        Me.optGeometry3.Text = "Countersunk hole"
        Me.optGeometry3.UseVisualStyleBackColor = False
        '
        'hlpCountersunkHole
        '
        Me.hlpCountersunkHole.BackColor = System.Drawing.SystemColors.Control
        Me.hlpCountersunkHole.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpCountersunkHole.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpCountersunkHole.Location = New System.Drawing.Point(2, 83)
        Me.hlpCountersunkHole.Margin = New System.Windows.Forms.Padding(4)
        Me.hlpCountersunkHole.Name = "hlpCountersunkHole"
        Me.hlpCountersunkHole.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpCountersunkHole.Size = New System.Drawing.Size(22, 25)
        Me.hlpCountersunkHole.TabIndex = 231
        Me.hlpCountersunkHole.Text = "?"
        Me.hlpCountersunkHole.UseVisualStyleBackColor = False
        '
        'optGeometry2
        '
        Me.optGeometry2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.optGeometry2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optGeometry2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.optGeometry2.Location = New System.Drawing.Point(32, 60)
        Me.optGeometry2.Margin = New System.Windows.Forms.Padding(4)
        Me.optGeometry2.Name = "optGeometry2"
        Me.optGeometry2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optGeometry2.Size = New System.Drawing.Size(172, 21)
        Me.optGeometry2.TabIndex = 102
        Me.optGeometry2.Text = "Open/equivalent hole"
        Me.optGeometry2.UseVisualStyleBackColor = False
        '
        'hlpEquivalentHole
        '
        Me.hlpEquivalentHole.BackColor = System.Drawing.SystemColors.Control
        Me.hlpEquivalentHole.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpEquivalentHole.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpEquivalentHole.Location = New System.Drawing.Point(2, 58)
        Me.hlpEquivalentHole.Margin = New System.Windows.Forms.Padding(4)
        Me.hlpEquivalentHole.Name = "hlpEquivalentHole"
        Me.hlpEquivalentHole.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpEquivalentHole.Size = New System.Drawing.Size(22, 25)
        Me.hlpEquivalentHole.TabIndex = 230
        Me.hlpEquivalentHole.Text = "?"
        Me.hlpEquivalentHole.UseVisualStyleBackColor = False
        '
        'optGeometry1
        '
        Me.optGeometry1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.optGeometry1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optGeometry1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.optGeometry1.Location = New System.Drawing.Point(32, 38)
        Me.optGeometry1.Margin = New System.Windows.Forms.Padding(4)
        Me.optGeometry1.Name = "optGeometry1"
        Me.optGeometry1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optGeometry1.Size = New System.Drawing.Size(153, 21)
        Me.optGeometry1.TabIndex = 101
        Me.optGeometry1.Text = "Single edge notch"
        Me.optGeometry1.UseVisualStyleBackColor = False
        '
        'optGeometry0
        '
        Me.optGeometry0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.optGeometry0.Cursor = System.Windows.Forms.Cursors.Default
        Me.optGeometry0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.optGeometry0.Location = New System.Drawing.Point(32, 18)
        Me.optGeometry0.Margin = New System.Windows.Forms.Padding(4)
        Me.optGeometry0.Name = "optGeometry0"
        Me.optGeometry0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optGeometry0.Size = New System.Drawing.Size(122, 21)
        Me.optGeometry0.TabIndex = 100
        Me.optGeometry0.Text = "Centre notch"
        Me.optGeometry0.UseVisualStyleBackColor = False
        '
        'frameOptUnnotch
        '
        Me.frameOptUnnotch.Controls.Add(Me.hlpStrInput)
        Me.frameOptUnnotch.Controls.Add(Me.optUnnotch2)
        Me.frameOptUnnotch.Controls.Add(Me.optUnnotch1)
        Me.frameOptUnnotch.Controls.Add(Me.optUnnotch0)
        Me.frameOptUnnotch.ForeColor = System.Drawing.Color.Black
        Me.frameOptUnnotch.Location = New System.Drawing.Point(6, 30)
        Me.frameOptUnnotch.Name = "frameOptUnnotch"
        Me.frameOptUnnotch.Size = New System.Drawing.Size(219, 93)
        Me.frameOptUnnotch.TabIndex = 193
        Me.frameOptUnnotch.TabStop = False
        Me.frameOptUnnotch.Text = "Strength input options"
        '
        'hlpStrInput
        '
        Me.hlpStrInput.BackColor = System.Drawing.SystemColors.Control
        Me.hlpStrInput.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpStrInput.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpStrInput.Location = New System.Drawing.Point(196, 40)
        Me.hlpStrInput.Margin = New System.Windows.Forms.Padding(4)
        Me.hlpStrInput.Name = "hlpStrInput"
        Me.hlpStrInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpStrInput.Size = New System.Drawing.Size(22, 25)
        Me.hlpStrInput.TabIndex = 233
        Me.hlpStrInput.Text = "?"
        Me.hlpStrInput.UseVisualStyleBackColor = False
        '
        'optUnnotch2
        '
        Me.optUnnotch2.AutoSize = True
        Me.optUnnotch2.ForeColor = System.Drawing.Color.Black
        Me.optUnnotch2.Location = New System.Drawing.Point(16, 63)
        Me.optUnnotch2.Name = "optUnnotch2"
        Me.optUnnotch2.Size = New System.Drawing.Size(173, 21)
        Me.optUnnotch2.TabIndex = 153
        Me.optUnnotch2.Text = "Input laminate strength"
        Me.optUnnotch2.UseVisualStyleBackColor = True
        '
        'optUnnotch1
        '
        Me.optUnnotch1.AutoSize = True
        Me.optUnnotch1.ForeColor = System.Drawing.Color.Black
        Me.optUnnotch1.Location = New System.Drawing.Point(16, 40)
        Me.optUnnotch1.Name = "optUnnotch1"
        Me.optUnnotch1.Size = New System.Drawing.Size(145, 21)
        Me.optUnnotch1.TabIndex = 152
        Me.optUnnotch1.Text = "Input ply strengths"
        Me.optUnnotch1.UseVisualStyleBackColor = True
        '
        'optUnnotch0
        '
        Me.optUnnotch0.AutoSize = True
        Me.optUnnotch0.ForeColor = System.Drawing.Color.Black
        Me.optUnnotch0.Location = New System.Drawing.Point(17, 17)
        Me.optUnnotch0.Name = "optUnnotch0"
        Me.optUnnotch0.Size = New System.Drawing.Size(172, 21)
        Me.optUnnotch0.TabIndex = 151
        Me.optUnnotch0.Text = "Micromechanics model"
        Me.optUnnotch0.UseVisualStyleBackColor = True
        '
        'lblBFOutput0
        '
        Me.lblBFOutput0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblBFOutput0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBFOutput0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBFOutput0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblBFOutput0.Location = New System.Drawing.Point(289, 190)
        Me.lblBFOutput0.Name = "lblBFOutput0"
        Me.lblBFOutput0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBFOutput0.Size = New System.Drawing.Size(158, 25)
        Me.lblBFOutput0.TabIndex = 209
        Me.lblBFOutput0.Text = "Sigma_L (MPa)"
        Me.lblBFOutput0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtBFOutput0
        '
        Me.txtBFOutput0.AcceptsReturn = True
        Me.txtBFOutput0.BackColor = System.Drawing.Color.White
        Me.txtBFOutput0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBFOutput0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBFOutput0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBFOutput0.Location = New System.Drawing.Point(446, 190)
        Me.txtBFOutput0.MaxLength = 0
        Me.txtBFOutput0.Multiline = True
        Me.txtBFOutput0.Name = "txtBFOutput0"
        Me.txtBFOutput0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBFOutput0.Size = New System.Drawing.Size(90, 25)
        Me.txtBFOutput0.TabIndex = 208
        '
        'lblParameter4
        '
        Me.lblParameter4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblParameter4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblParameter4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblParameter4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblParameter4.Location = New System.Drawing.Point(1, 441)
        Me.lblParameter4.Name = "lblParameter4"
        Me.lblParameter4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblParameter4.Size = New System.Drawing.Size(155, 25)
        Me.lblParameter4.TabIndex = 216
        Me.lblParameter4.Text = "Ligament b (mm)"
        Me.lblParameter4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'label6_4
        '
        Me.label6_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.label6_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label6_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.label6_4.ForeColor = System.Drawing.Color.White
        Me.label6_4.Location = New System.Drawing.Point(289, 25)
        Me.label6_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label6_4.Name = "label6_4"
        Me.label6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label6_4.Size = New System.Drawing.Size(247, 25)
        Me.label6_4.TabIndex = 217
        Me.label6_4.Text = "Lamina strength properties"
        Me.label6_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblParameter3
        '
        Me.lblParameter3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblParameter3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblParameter3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblParameter3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblParameter3.Location = New System.Drawing.Point(1, 417)
        Me.lblParameter3.Name = "lblParameter3"
        Me.lblParameter3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblParameter3.Size = New System.Drawing.Size(155, 25)
        Me.lblParameter3.TabIndex = 215
        Me.lblParameter3.Text = "Hole radius R (mm)"
        Me.lblParameter3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblParameter5
        '
        Me.lblParameter5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblParameter5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblParameter5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblParameter5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblParameter5.Location = New System.Drawing.Point(1, 465)
        Me.lblParameter5.Name = "lblParameter5"
        Me.lblParameter5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblParameter5.Size = New System.Drawing.Size(155, 25)
        Me.lblParameter5.TabIndex = 217
        Me.lblParameter5.Text = "Kc (MPa m^1/2)"
        Me.lblParameter5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblParameter2
        '
        Me.lblParameter2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblParameter2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblParameter2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblParameter2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblParameter2.Location = New System.Drawing.Point(289, 126)
        Me.lblParameter2.Name = "lblParameter2"
        Me.lblParameter2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblParameter2.Size = New System.Drawing.Size(158, 40)
        Me.lblParameter2.TabIndex = 214
        Me.lblParameter2.Text = "Kink band inclination angle beta (deg.)"
        Me.lblParameter2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblParameter0
        '
        Me.lblParameter0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblParameter0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblParameter0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblParameter0.ForeColor = System.Drawing.Color.Black
        Me.lblParameter0.Location = New System.Drawing.Point(289, 50)
        Me.lblParameter0.Name = "lblParameter0"
        Me.lblParameter0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblParameter0.Size = New System.Drawing.Size(158, 40)
        Me.lblParameter0.TabIndex = 210
        Me.lblParameter0.Text = "Matrix shear strength k (MPa)"
        Me.lblParameter0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblBFOutput3
        '
        Me.lblBFOutput3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblBFOutput3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBFOutput3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBFOutput3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblBFOutput3.Location = New System.Drawing.Point(260, 463)
        Me.lblBFOutput3.Name = "lblBFOutput3"
        Me.lblBFOutput3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBFOutput3.Size = New System.Drawing.Size(188, 25)
        Me.lblBFOutput3.TabIndex = 211
        Me.lblBFOutput3.Text = "Critical m/b length lc (mm)"
        Me.lblBFOutput3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frameInputOptionGeometry
        '
        Me.frameInputOptionGeometry.Controls.Add(Me.InputOptionGeometry2)
        Me.frameInputOptionGeometry.Controls.Add(Me.InputOptionGeometry1)
        Me.frameInputOptionGeometry.Controls.Add(Me.InputOptionGeometry0)
        Me.frameInputOptionGeometry.ForeColor = System.Drawing.Color.Black
        Me.frameInputOptionGeometry.Location = New System.Drawing.Point(257, 243)
        Me.frameInputOptionGeometry.Name = "frameInputOptionGeometry"
        Me.frameInputOptionGeometry.Size = New System.Drawing.Size(143, 77)
        Me.frameInputOptionGeometry.TabIndex = 192
        Me.frameInputOptionGeometry.TabStop = False
        Me.frameInputOptionGeometry.Text = "Geometry input"
        '
        'InputOptionGeometry2
        '
        Me.InputOptionGeometry2.AutoSize = True
        Me.InputOptionGeometry2.ForeColor = System.Drawing.Color.Black
        Me.InputOptionGeometry2.Location = New System.Drawing.Point(16, 54)
        Me.InputOptionGeometry2.Name = "InputOptionGeometry2"
        Me.InputOptionGeometry2.Size = New System.Drawing.Size(93, 21)
        Me.InputOptionGeometry2.TabIndex = 153
        Me.InputOptionGeometry2.Text = "R/w and w"
        Me.InputOptionGeometry2.UseVisualStyleBackColor = True
        '
        'InputOptionGeometry1
        '
        Me.InputOptionGeometry1.AutoSize = True
        Me.InputOptionGeometry1.ForeColor = System.Drawing.Color.Black
        Me.InputOptionGeometry1.Location = New System.Drawing.Point(16, 35)
        Me.InputOptionGeometry1.Name = "InputOptionGeometry1"
        Me.InputOptionGeometry1.Size = New System.Drawing.Size(80, 21)
        Me.InputOptionGeometry1.TabIndex = 152
        Me.InputOptionGeometry1.Text = "R and w"
        Me.InputOptionGeometry1.UseVisualStyleBackColor = True
        '
        'InputOptionGeometry0
        '
        Me.InputOptionGeometry0.AutoSize = True
        Me.InputOptionGeometry0.Checked = True
        Me.InputOptionGeometry0.ForeColor = System.Drawing.Color.Black
        Me.InputOptionGeometry0.Location = New System.Drawing.Point(16, 17)
        Me.InputOptionGeometry0.Name = "InputOptionGeometry0"
        Me.InputOptionGeometry0.Size = New System.Drawing.Size(79, 21)
        Me.InputOptionGeometry0.TabIndex = 151
        Me.InputOptionGeometry0.TabStop = True
        Me.InputOptionGeometry0.Text = "R and b"
        Me.InputOptionGeometry0.UseVisualStyleBackColor = True
        '
        'lblBFOutput2
        '
        Me.lblBFOutput2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblBFOutput2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBFOutput2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBFOutput2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblBFOutput2.Location = New System.Drawing.Point(260, 439)
        Me.lblBFOutput2.Name = "lblBFOutput2"
        Me.lblBFOutput2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBFOutput2.Size = New System.Drawing.Size(188, 25)
        Me.lblBFOutput2.TabIndex = 212
        Me.lblBFOutput2.Text = "Remote stress_L (MPa)"
        Me.lblBFOutput2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtBFOutput2
        '
        Me.txtBFOutput2.AcceptsReturn = True
        Me.txtBFOutput2.BackColor = System.Drawing.Color.White
        Me.txtBFOutput2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBFOutput2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBFOutput2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBFOutput2.Location = New System.Drawing.Point(447, 439)
        Me.txtBFOutput2.MaxLength = 0
        Me.txtBFOutput2.Multiline = True
        Me.txtBFOutput2.Name = "txtBFOutput2"
        Me.txtBFOutput2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBFOutput2.Size = New System.Drawing.Size(90, 25)
        Me.txtBFOutput2.TabIndex = 210
        '
        'txtBFOutput3
        '
        Me.txtBFOutput3.AcceptsReturn = True
        Me.txtBFOutput3.BackColor = System.Drawing.Color.White
        Me.txtBFOutput3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBFOutput3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBFOutput3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBFOutput3.Location = New System.Drawing.Point(447, 463)
        Me.txtBFOutput3.MaxLength = 0
        Me.txtBFOutput3.Multiline = True
        Me.txtBFOutput3.Name = "txtBFOutput3"
        Me.txtBFOutput3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBFOutput3.Size = New System.Drawing.Size(90, 25)
        Me.txtBFOutput3.TabIndex = 211
        '
        'txtParameter5
        '
        Me.txtParameter5.AcceptsReturn = True
        Me.txtParameter5.BackColor = System.Drawing.Color.White
        Me.txtParameter5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtParameter5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtParameter5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtParameter5.Location = New System.Drawing.Point(155, 465)
        Me.txtParameter5.MaxLength = 0
        Me.txtParameter5.Multiline = True
        Me.txtParameter5.Name = "txtParameter5"
        Me.txtParameter5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtParameter5.Size = New System.Drawing.Size(90, 25)
        Me.txtParameter5.TabIndex = 212
        '
        'txtParameter4
        '
        Me.txtParameter4.AcceptsReturn = True
        Me.txtParameter4.BackColor = System.Drawing.Color.White
        Me.txtParameter4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtParameter4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtParameter4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtParameter4.Location = New System.Drawing.Point(155, 441)
        Me.txtParameter4.MaxLength = 0
        Me.txtParameter4.Multiline = True
        Me.txtParameter4.Name = "txtParameter4"
        Me.txtParameter4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtParameter4.Size = New System.Drawing.Size(90, 25)
        Me.txtParameter4.TabIndex = 211
        '
        'txtParameter3
        '
        Me.txtParameter3.AcceptsReturn = True
        Me.txtParameter3.BackColor = System.Drawing.Color.White
        Me.txtParameter3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtParameter3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtParameter3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtParameter3.Location = New System.Drawing.Point(155, 417)
        Me.txtParameter3.MaxLength = 0
        Me.txtParameter3.Multiline = True
        Me.txtParameter3.Name = "txtParameter3"
        Me.txtParameter3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtParameter3.Size = New System.Drawing.Size(90, 25)
        Me.txtParameter3.TabIndex = 210
        '
        'txtParameter0
        '
        Me.txtParameter0.AcceptsReturn = True
        Me.txtParameter0.BackColor = System.Drawing.Color.White
        Me.txtParameter0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtParameter0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtParameter0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtParameter0.Location = New System.Drawing.Point(446, 50)
        Me.txtParameter0.MaxLength = 0
        Me.txtParameter0.Multiline = True
        Me.txtParameter0.Name = "txtParameter0"
        Me.txtParameter0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtParameter0.Size = New System.Drawing.Size(90, 40)
        Me.txtParameter0.TabIndex = 207
        '
        'txtParameter2
        '
        Me.txtParameter2.AcceptsReturn = True
        Me.txtParameter2.BackColor = System.Drawing.Color.White
        Me.txtParameter2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtParameter2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtParameter2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtParameter2.Location = New System.Drawing.Point(446, 126)
        Me.txtParameter2.MaxLength = 0
        Me.txtParameter2.Multiline = True
        Me.txtParameter2.Name = "txtParameter2"
        Me.txtParameter2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtParameter2.Size = New System.Drawing.Size(90, 40)
        Me.txtParameter2.TabIndex = 209
        '
        'txtParameter1
        '
        Me.txtParameter1.AcceptsReturn = True
        Me.txtParameter1.BackColor = System.Drawing.Color.White
        Me.txtParameter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtParameter1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtParameter1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtParameter1.Location = New System.Drawing.Point(446, 88)
        Me.txtParameter1.MaxLength = 0
        Me.txtParameter1.Multiline = True
        Me.txtParameter1.Name = "txtParameter1"
        Me.txtParameter1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtParameter1.Size = New System.Drawing.Size(90, 40)
        Me.txtParameter1.TabIndex = 208
        '
        'hlpKc
        '
        Me.hlpKc.BackColor = System.Drawing.SystemColors.Control
        Me.hlpKc.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpKc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpKc.Location = New System.Drawing.Point(223, 386)
        Me.hlpKc.Margin = New System.Windows.Forms.Padding(4)
        Me.hlpKc.Name = "hlpKc"
        Me.hlpKc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpKc.Size = New System.Drawing.Size(22, 25)
        Me.hlpKc.TabIndex = 93
        Me.hlpKc.Text = "?"
        Me.hlpKc.UseVisualStyleBackColor = False
        '
        'hlpFibreWaviness
        '
        Me.hlpFibreWaviness.BackColor = System.Drawing.SystemColors.Control
        Me.hlpFibreWaviness.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpFibreWaviness.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.hlpFibreWaviness.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpFibreWaviness.Location = New System.Drawing.Point(427, 105)
        Me.hlpFibreWaviness.Margin = New System.Windows.Forms.Padding(2)
        Me.hlpFibreWaviness.Name = "hlpFibreWaviness"
        Me.hlpFibreWaviness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpFibreWaviness.Size = New System.Drawing.Size(23, 21)
        Me.hlpFibreWaviness.TabIndex = 90
        Me.hlpFibreWaviness.Text = "?"
        Me.hlpFibreWaviness.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(536, 25)
        Me.Label5.TabIndex = 80
        Me.Label5.Text = "Unnotched strength:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblParameter1
        '
        Me.lblParameter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblParameter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblParameter1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblParameter1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblParameter1.Location = New System.Drawing.Point(289, 89)
        Me.lblParameter1.Name = "lblParameter1"
        Me.lblParameter1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblParameter1.Size = New System.Drawing.Size(158, 40)
        Me.lblParameter1.TabIndex = 213
        Me.lblParameter1.Text = "Fibre waviness phi (deg.)"
        Me.lblParameter1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picConventional
        '
        Me.picConventional.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.picConventional.Controls.Add(Me.MenuStrip1)
        Me.picConventional.Controls.Add(Me.Button1)
        Me.picConventional.Controls.Add(Me.grdOutputStresses3)
        Me.picConventional.Controls.Add(Me.grdOutputStresses2)
        Me.picConventional.Controls.Add(Me.grdOutputStresses1)
        Me.picConventional.Controls.Add(Me.grdOutputStresses0)
        Me.picConventional.Controls.Add(Me.txtStrength4)
        Me.picConventional.Controls.Add(Me.labelFailureStressPattern)
        Me.picConventional.Controls.Add(Me.LlblStrength4)
        Me.picConventional.Controls.Add(Me.grdOutputStresses5)
        Me.picConventional.Controls.Add(Me.grdOutputStresses4)
        Me.picConventional.Controls.Add(Me.txtStrength3)
        Me.picConventional.Controls.Add(Me.lblStrength3)
        Me.picConventional.Controls.Add(Me.txtStrength2)
        Me.picConventional.Controls.Add(Me.lblStrength2)
        Me.picConventional.Controls.Add(Me.txtStrength1)
        Me.picConventional.Controls.Add(Me.lblStrength1)
        Me.picConventional.Controls.Add(Me.txtStrength0)
        Me.picConventional.Controls.Add(Me.lblStrength0)
        Me.picConventional.Controls.Add(Me.Label4)
        Me.picConventional.Controls.Add(Me.cmdDatabase)
        Me.picConventional.Controls.Add(Me.cmdEnterHighlightedPlyStrength)
        Me.picConventional.Controls.Add(Me.cmdEnterAllPlyStrengths)
        Me.picConventional.Controls.Add(Me.cmdDeform)
        Me.picConventional.Controls.Add(Me.hlpEnterStr)
        Me.picConventional.Controls.Add(Me.cmdCalculate)
        Me.picConventional.Controls.Add(Me.hlpFailform)
        Me.picConventional.Controls.Add(Me.cmdElastic)
        Me.picConventional.Controls.Add(Me.Label2)
        Me.picConventional.Cursor = System.Windows.Forms.Cursors.Default
        Me.picConventional.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picConventional.Location = New System.Drawing.Point(230, 92)
        Me.picConventional.Margin = New System.Windows.Forms.Padding(4)
        Me.picConventional.Name = "picConventional"
        Me.picConventional.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picConventional.Size = New System.Drawing.Size(678, 454)
        Me.picConventional.TabIndex = 47
        Me.picConventional.TabStop = True
        Me.picConventional.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4})
        Me.MenuStrip1.Location = New System.Drawing.Point(66, 161)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(106, 25)
        Me.MenuStrip1.TabIndex = 229
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFixed1, Me.MenuFixed2, Me.MenuFixed3, Me.MenuFixed4, Me.MenuFixed5, Me.MenuFixed6, Me.MenuE1, Me.MenuE2, Me.MenuE3, Me.MenuE4})
        Me.ToolStripMenuItem4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(98, 21)
        Me.ToolStripMenuItem4.Text = "Data Format"
        '
        'MenuFixed1
        '
        Me.MenuFixed1.Name = "MenuFixed1"
        Me.MenuFixed1.Size = New System.Drawing.Size(233, 22)
        Me.MenuFixed1.Text = "Fixed 1:  +1.2"
        '
        'MenuFixed2
        '
        Me.MenuFixed2.Name = "MenuFixed2"
        Me.MenuFixed2.Size = New System.Drawing.Size(233, 22)
        Me.MenuFixed2.Text = "Fixed 2:  +1.23"
        '
        'MenuFixed3
        '
        Me.MenuFixed3.Name = "MenuFixed3"
        Me.MenuFixed3.Size = New System.Drawing.Size(233, 22)
        Me.MenuFixed3.Text = "Fixed 3:  +1.234"
        '
        'MenuFixed4
        '
        Me.MenuFixed4.Name = "MenuFixed4"
        Me.MenuFixed4.Size = New System.Drawing.Size(233, 22)
        Me.MenuFixed4.Text = "Fixed 4:  +1.2345"
        '
        'MenuFixed5
        '
        Me.MenuFixed5.Name = "MenuFixed5"
        Me.MenuFixed5.Size = New System.Drawing.Size(233, 22)
        Me.MenuFixed5.Text = "Fixed 5:  +1.23456"
        '
        'MenuFixed6
        '
        Me.MenuFixed6.Name = "MenuFixed6"
        Me.MenuFixed6.Size = New System.Drawing.Size(233, 22)
        Me.MenuFixed6.Text = "Fixed 6:  +1.234567"
        '
        'MenuE1
        '
        Me.MenuE1.Name = "MenuE1"
        Me.MenuE1.Size = New System.Drawing.Size(233, 22)
        Me.MenuE1.Text = "Scientific 1:  +1.2E00"
        '
        'MenuE2
        '
        Me.MenuE2.Name = "MenuE2"
        Me.MenuE2.Size = New System.Drawing.Size(233, 22)
        Me.MenuE2.Text = "Scientific 2:  +1.23E00"
        '
        'MenuE3
        '
        Me.MenuE3.Name = "MenuE3"
        Me.MenuE3.Size = New System.Drawing.Size(233, 22)
        Me.MenuE3.Text = "Scientific 3:  +1.234E00"
        '
        'MenuE4
        '
        Me.MenuE4.Name = "MenuE4"
        Me.MenuE4.Size = New System.Drawing.Size(233, 22)
        Me.MenuE4.Text = "Scientific 4:  +1.2345E00"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(65, 156)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(119, 39)
        Me.Button1.TabIndex = 235
        Me.Button1.UseVisualStyleBackColor = False
        '
        'grdOutputStresses3
        '
        Me.grdOutputStresses3.AcceptsReturn = True
        Me.grdOutputStresses3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.grdOutputStresses3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdOutputStresses3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.grdOutputStresses3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.grdOutputStresses3.Location = New System.Drawing.Point(467, 0)
        Me.grdOutputStresses3.MaxLength = 0
        Me.grdOutputStresses3.Multiline = True
        Me.grdOutputStresses3.Name = "grdOutputStresses3"
        Me.grdOutputStresses3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grdOutputStresses3.Size = New System.Drawing.Size(70, 35)
        Me.grdOutputStresses3.TabIndex = 225
        '
        'grdOutputStresses2
        '
        Me.grdOutputStresses2.AcceptsReturn = True
        Me.grdOutputStresses2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.grdOutputStresses2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdOutputStresses2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.grdOutputStresses2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.grdOutputStresses2.Location = New System.Drawing.Point(398, 0)
        Me.grdOutputStresses2.MaxLength = 0
        Me.grdOutputStresses2.Multiline = True
        Me.grdOutputStresses2.Name = "grdOutputStresses2"
        Me.grdOutputStresses2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grdOutputStresses2.Size = New System.Drawing.Size(70, 35)
        Me.grdOutputStresses2.TabIndex = 224
        '
        'grdOutputStresses1
        '
        Me.grdOutputStresses1.AcceptsReturn = True
        Me.grdOutputStresses1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.grdOutputStresses1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdOutputStresses1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.grdOutputStresses1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.grdOutputStresses1.Location = New System.Drawing.Point(329, 0)
        Me.grdOutputStresses1.MaxLength = 0
        Me.grdOutputStresses1.Multiline = True
        Me.grdOutputStresses1.Name = "grdOutputStresses1"
        Me.grdOutputStresses1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grdOutputStresses1.Size = New System.Drawing.Size(70, 35)
        Me.grdOutputStresses1.TabIndex = 223
        '
        'grdOutputStresses0
        '
        Me.grdOutputStresses0.AcceptsReturn = True
        Me.grdOutputStresses0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.grdOutputStresses0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdOutputStresses0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.grdOutputStresses0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.grdOutputStresses0.Location = New System.Drawing.Point(260, 0)
        Me.grdOutputStresses0.MaxLength = 0
        Me.grdOutputStresses0.Multiline = True
        Me.grdOutputStresses0.Name = "grdOutputStresses0"
        Me.grdOutputStresses0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grdOutputStresses0.Size = New System.Drawing.Size(70, 35)
        Me.grdOutputStresses0.TabIndex = 222
        '
        'txtStrength4
        '
        Me.txtStrength4.AcceptsReturn = True
        Me.txtStrength4.BackColor = System.Drawing.Color.White
        Me.txtStrength4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrength4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStrength4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStrength4.Location = New System.Drawing.Point(566, 258)
        Me.txtStrength4.MaxLength = 0
        Me.txtStrength4.Multiline = True
        Me.txtStrength4.Name = "txtStrength4"
        Me.txtStrength4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStrength4.Size = New System.Drawing.Size(110, 40)
        Me.txtStrength4.TabIndex = 221
        '
        'labelFailureStressPattern
        '
        Me.labelFailureStressPattern.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labelFailureStressPattern.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelFailureStressPattern.Cursor = System.Windows.Forms.Cursors.Default
        Me.labelFailureStressPattern.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.labelFailureStressPattern.ForeColor = System.Drawing.SystemColors.WindowText
        Me.labelFailureStressPattern.Location = New System.Drawing.Point(40, 0)
        Me.labelFailureStressPattern.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labelFailureStressPattern.Name = "labelFailureStressPattern"
        Me.labelFailureStressPattern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labelFailureStressPattern.Size = New System.Drawing.Size(221, 35)
        Me.labelFailureStressPattern.TabIndex = 234
        Me.labelFailureStressPattern.Text = "Forces to give failure"
        '
        'LlblStrength4
        '
        Me.LlblStrength4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LlblStrength4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LlblStrength4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LlblStrength4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LlblStrength4.Location = New System.Drawing.Point(224, 258)
        Me.LlblStrength4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LlblStrength4.Name = "LlblStrength4"
        Me.LlblStrength4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LlblStrength4.Size = New System.Drawing.Size(343, 40)
        Me.LlblStrength4.TabIndex = 221
        Me.LlblStrength4.Text = "In-plane shear strength SLT (MPa)"
        Me.LlblStrength4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grdOutputStresses5
        '
        Me.grdOutputStresses5.AcceptsReturn = True
        Me.grdOutputStresses5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.grdOutputStresses5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdOutputStresses5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.grdOutputStresses5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.grdOutputStresses5.Location = New System.Drawing.Point(604, 0)
        Me.grdOutputStresses5.MaxLength = 0
        Me.grdOutputStresses5.Multiline = True
        Me.grdOutputStresses5.Name = "grdOutputStresses5"
        Me.grdOutputStresses5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grdOutputStresses5.Size = New System.Drawing.Size(70, 35)
        Me.grdOutputStresses5.TabIndex = 227
        '
        'grdOutputStresses4
        '
        Me.grdOutputStresses4.AcceptsReturn = True
        Me.grdOutputStresses4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.grdOutputStresses4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdOutputStresses4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.grdOutputStresses4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.grdOutputStresses4.Location = New System.Drawing.Point(536, 0)
        Me.grdOutputStresses4.MaxLength = 0
        Me.grdOutputStresses4.Multiline = True
        Me.grdOutputStresses4.Name = "grdOutputStresses4"
        Me.grdOutputStresses4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grdOutputStresses4.Size = New System.Drawing.Size(70, 35)
        Me.grdOutputStresses4.TabIndex = 226
        '
        'txtStrength3
        '
        Me.txtStrength3.AcceptsReturn = True
        Me.txtStrength3.BackColor = System.Drawing.Color.White
        Me.txtStrength3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrength3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStrength3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStrength3.Location = New System.Drawing.Point(566, 219)
        Me.txtStrength3.MaxLength = 0
        Me.txtStrength3.Multiline = True
        Me.txtStrength3.Name = "txtStrength3"
        Me.txtStrength3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStrength3.Size = New System.Drawing.Size(110, 40)
        Me.txtStrength3.TabIndex = 220
        '
        'lblStrength3
        '
        Me.lblStrength3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblStrength3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStrength3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStrength3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStrength3.Location = New System.Drawing.Point(224, 219)
        Me.lblStrength3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStrength3.Name = "lblStrength3"
        Me.lblStrength3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStrength3.Size = New System.Drawing.Size(343, 40)
        Me.lblStrength3.TabIndex = 220
        Me.lblStrength3.Text = "Transverse compressive strength ST- (MPa)"
        Me.lblStrength3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtStrength2
        '
        Me.txtStrength2.AcceptsReturn = True
        Me.txtStrength2.BackColor = System.Drawing.Color.White
        Me.txtStrength2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrength2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStrength2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStrength2.Location = New System.Drawing.Point(566, 180)
        Me.txtStrength2.MaxLength = 0
        Me.txtStrength2.Multiline = True
        Me.txtStrength2.Name = "txtStrength2"
        Me.txtStrength2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStrength2.Size = New System.Drawing.Size(110, 40)
        Me.txtStrength2.TabIndex = 219
        '
        'lblStrength2
        '
        Me.lblStrength2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblStrength2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStrength2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStrength2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStrength2.Location = New System.Drawing.Point(224, 180)
        Me.lblStrength2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStrength2.Name = "lblStrength2"
        Me.lblStrength2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStrength2.Size = New System.Drawing.Size(343, 40)
        Me.lblStrength2.TabIndex = 219
        Me.lblStrength2.Text = "Transverse tensile strength ST+ (MPa)"
        Me.lblStrength2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtStrength1
        '
        Me.txtStrength1.AcceptsReturn = True
        Me.txtStrength1.BackColor = System.Drawing.Color.White
        Me.txtStrength1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrength1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStrength1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStrength1.Location = New System.Drawing.Point(566, 141)
        Me.txtStrength1.MaxLength = 0
        Me.txtStrength1.Multiline = True
        Me.txtStrength1.Name = "txtStrength1"
        Me.txtStrength1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStrength1.Size = New System.Drawing.Size(110, 40)
        Me.txtStrength1.TabIndex = 218
        '
        'lblStrength1
        '
        Me.lblStrength1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblStrength1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStrength1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStrength1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStrength1.Location = New System.Drawing.Point(224, 141)
        Me.lblStrength1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStrength1.Name = "lblStrength1"
        Me.lblStrength1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStrength1.Size = New System.Drawing.Size(343, 40)
        Me.lblStrength1.TabIndex = 218
        Me.lblStrength1.Text = "Longitudinal compressive strength SL- (MPa)"
        Me.lblStrength1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtStrength0
        '
        Me.txtStrength0.AcceptsReturn = True
        Me.txtStrength0.BackColor = System.Drawing.Color.White
        Me.txtStrength0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrength0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStrength0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStrength0.Location = New System.Drawing.Point(566, 102)
        Me.txtStrength0.MaxLength = 0
        Me.txtStrength0.Multiline = True
        Me.txtStrength0.Name = "txtStrength0"
        Me.txtStrength0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStrength0.Size = New System.Drawing.Size(110, 40)
        Me.txtStrength0.TabIndex = 217
        '
        'lblStrength0
        '
        Me.lblStrength0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblStrength0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStrength0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStrength0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStrength0.Location = New System.Drawing.Point(224, 102)
        Me.lblStrength0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStrength0.Name = "lblStrength0"
        Me.lblStrength0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStrength0.Size = New System.Drawing.Size(343, 40)
        Me.lblStrength0.TabIndex = 217
        Me.lblStrength0.Text = "Longitudinal tensile strength SL+ (MPa)"
        Me.lblStrength0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(224, 72)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(452, 30)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Ply strengths"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(66, 196)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(118, 20)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Go to ..."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblForcesBF
        '
        Me.lblForcesBF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblForcesBF.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForcesBF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForcesBF.Location = New System.Drawing.Point(705, 33)
        Me.lblForcesBF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblForcesBF.Name = "lblForcesBF"
        Me.lblForcesBF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForcesBF.Size = New System.Drawing.Size(198, 58)
        Me.lblForcesBF.TabIndex = 102
        Me.lblForcesBF.Text = "Bending moments are taken as zero for the BFS compressive criterion"
        '
        'hlpBFSCrit
        '
        Me.hlpBFSCrit.BackColor = System.Drawing.SystemColors.Control
        Me.hlpBFSCrit.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpBFSCrit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpBFSCrit.Location = New System.Drawing.Point(195, 140)
        Me.hlpBFSCrit.Margin = New System.Windows.Forms.Padding(4)
        Me.hlpBFSCrit.Name = "hlpBFSCrit"
        Me.hlpBFSCrit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpBFSCrit.Size = New System.Drawing.Size(22, 25)
        Me.hlpBFSCrit.TabIndex = 218
        Me.hlpBFSCrit.Text = "?"
        Me.hlpBFSCrit.UseVisualStyleBackColor = False
        '
        'lblForceResultant
        '
        Me.lblForceResultant.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblForceResultant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblForceResultant.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForceResultant.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.lblForceResultant.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForceResultant.Location = New System.Drawing.Point(269, 34)
        Me.lblForceResultant.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblForceResultant.Name = "lblForceResultant"
        Me.lblForceResultant.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForceResultant.Size = New System.Drawing.Size(221, 59)
        Me.lblForceResultant.TabIndex = 72
        Me.lblForceResultant.Text = "Stress pattern applied to laminate. (Only the ratio of stresses is important.)"
        '
        'txtForceResultant2
        '
        Me.txtForceResultant2.AcceptsReturn = True
        Me.txtForceResultant2.BackColor = System.Drawing.Color.White
        Me.txtForceResultant2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtForceResultant2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtForceResultant2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtForceResultant2.Location = New System.Drawing.Point(629, 58)
        Me.txtForceResultant2.MaxLength = 0
        Me.txtForceResultant2.Multiline = True
        Me.txtForceResultant2.Name = "txtForceResultant2"
        Me.txtForceResultant2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtForceResultant2.Size = New System.Drawing.Size(70, 35)
        Me.txtForceResultant2.TabIndex = 205
        Me.txtForceResultant2.Text = "0"
        '
        'txtForceResultant5
        '
        Me.txtForceResultant5.AcceptsReturn = True
        Me.txtForceResultant5.BackColor = System.Drawing.Color.White
        Me.txtForceResultant5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtForceResultant5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtForceResultant5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtForceResultant5.Location = New System.Drawing.Point(835, 58)
        Me.txtForceResultant5.MaxLength = 0
        Me.txtForceResultant5.Multiline = True
        Me.txtForceResultant5.Name = "txtForceResultant5"
        Me.txtForceResultant5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtForceResultant5.Size = New System.Drawing.Size(70, 35)
        Me.txtForceResultant5.TabIndex = 204
        Me.txtForceResultant5.Text = "0"
        '
        'txtForceResultant4
        '
        Me.txtForceResultant4.AcceptsReturn = True
        Me.txtForceResultant4.BackColor = System.Drawing.Color.White
        Me.txtForceResultant4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtForceResultant4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtForceResultant4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtForceResultant4.Location = New System.Drawing.Point(767, 58)
        Me.txtForceResultant4.MaxLength = 0
        Me.txtForceResultant4.Multiline = True
        Me.txtForceResultant4.Name = "txtForceResultant4"
        Me.txtForceResultant4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtForceResultant4.Size = New System.Drawing.Size(70, 35)
        Me.txtForceResultant4.TabIndex = 203
        Me.txtForceResultant4.Text = "0"
        '
        'txtForceResultant3
        '
        Me.txtForceResultant3.AcceptsReturn = True
        Me.txtForceResultant3.BackColor = System.Drawing.Color.White
        Me.txtForceResultant3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtForceResultant3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtForceResultant3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtForceResultant3.Location = New System.Drawing.Point(698, 58)
        Me.txtForceResultant3.MaxLength = 0
        Me.txtForceResultant3.Multiline = True
        Me.txtForceResultant3.Name = "txtForceResultant3"
        Me.txtForceResultant3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtForceResultant3.Size = New System.Drawing.Size(70, 35)
        Me.txtForceResultant3.TabIndex = 202
        Me.txtForceResultant3.Text = "0"
        '
        'txtForceResultant1
        '
        Me.txtForceResultant1.AcceptsReturn = True
        Me.txtForceResultant1.BackColor = System.Drawing.Color.White
        Me.txtForceResultant1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtForceResultant1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtForceResultant1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtForceResultant1.Location = New System.Drawing.Point(560, 58)
        Me.txtForceResultant1.MaxLength = 0
        Me.txtForceResultant1.Multiline = True
        Me.txtForceResultant1.Name = "txtForceResultant1"
        Me.txtForceResultant1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtForceResultant1.Size = New System.Drawing.Size(70, 35)
        Me.txtForceResultant1.TabIndex = 201
        Me.txtForceResultant1.Text = "0"
        '
        'txtForceResultant0
        '
        Me.txtForceResultant0.AcceptsReturn = True
        Me.txtForceResultant0.BackColor = System.Drawing.Color.White
        Me.txtForceResultant0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtForceResultant0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtForceResultant0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtForceResultant0.Location = New System.Drawing.Point(490, 58)
        Me.txtForceResultant0.MaxLength = 0
        Me.txtForceResultant0.Multiline = True
        Me.txtForceResultant0.Name = "txtForceResultant0"
        Me.txtForceResultant0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtForceResultant0.Size = New System.Drawing.Size(70, 35)
        Me.txtForceResultant0.TabIndex = 200
        Me.txtForceResultant0.Text = "0"
        '
        'lblForce0
        '
        Me.lblForce0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblForce0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblForce0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForce0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForce0.Location = New System.Drawing.Point(490, 34)
        Me.lblForce0.Name = "lblForce0"
        Me.lblForce0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForce0.Size = New System.Drawing.Size(70, 25)
        Me.lblForce0.TabIndex = 199
        Me.lblForce0.Text = "Nx (MN/m)"
        Me.lblForce0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblForce1
        '
        Me.lblForce1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblForce1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblForce1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForce1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForce1.Location = New System.Drawing.Point(560, 34)
        Me.lblForce1.Name = "lblForce1"
        Me.lblForce1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForce1.Size = New System.Drawing.Size(70, 25)
        Me.lblForce1.TabIndex = 198
        Me.lblForce1.Text = "Ny (MN/m)"
        Me.lblForce1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblForce2
        '
        Me.lblForce2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblForce2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblForce2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForce2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForce2.Location = New System.Drawing.Point(629, 34)
        Me.lblForce2.Name = "lblForce2"
        Me.lblForce2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForce2.Size = New System.Drawing.Size(70, 25)
        Me.lblForce2.TabIndex = 197
        Me.lblForce2.Text = "Nxy (MN/m)"
        Me.lblForce2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblForce3
        '
        Me.lblForce3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblForce3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblForce3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForce3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForce3.Location = New System.Drawing.Point(698, 34)
        Me.lblForce3.Name = "lblForce3"
        Me.lblForce3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForce3.Size = New System.Drawing.Size(70, 25)
        Me.lblForce3.TabIndex = 196
        Me.lblForce3.Text = "Mx (MN)"
        Me.lblForce3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblForce4
        '
        Me.lblForce4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblForce4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblForce4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForce4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForce4.Location = New System.Drawing.Point(767, 34)
        Me.lblForce4.Name = "lblForce4"
        Me.lblForce4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForce4.Size = New System.Drawing.Size(70, 25)
        Me.lblForce4.TabIndex = 195
        Me.lblForce4.Text = "My (MN)"
        Me.lblForce4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblForce5
        '
        Me.lblForce5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblForce5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblForce5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForce5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblForce5.Location = New System.Drawing.Point(835, 34)
        Me.lblForce5.Name = "lblForce5"
        Me.lblForce5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForce5.Size = New System.Drawing.Size(70, 25)
        Me.lblForce5.TabIndex = 194
        Me.lblForce5.Text = "Mxy (MN)"
        Me.lblForce5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grdPly
        '
        Me.grdPly.AllowUserToAddRows = False
        Me.grdPly.AllowUserToDeleteRows = False
        Me.grdPly.AllowUserToResizeColumns = False
        Me.grdPly.AllowUserToResizeRows = False
        Me.grdPly.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdPly.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PlyNumber, Me.Angle, Me.Thickness, Me.Failure})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPly.DefaultCellStyle = DataGridViewCellStyle7
        Me.grdPly.Location = New System.Drawing.Point(11, 195)
        Me.grdPly.Name = "grdPly"
        Me.grdPly.ReadOnly = True
        Me.grdPly.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.grdPly.RowHeadersVisible = False
        Me.grdPly.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.grdPly.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.grdPly.RowTemplate.Height = 18
        Me.grdPly.RowTemplate.ReadOnly = True
        Me.grdPly.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPly.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdPly.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPly.ShowEditingIcon = False
        Me.grdPly.Size = New System.Drawing.Size(252, 351)
        Me.grdPly.TabIndex = 206
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(11, 172)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(252, 25)
        Me.Label12.TabIndex = 193
        Me.Label12.Text = "Ply Arrangement"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frameCriterion
        '
        Me.frameCriterion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.frameCriterion.Controls.Add(Me.optCriterion4)
        Me.frameCriterion.Controls.Add(Me.optCriterion3)
        Me.frameCriterion.Controls.Add(Me.optCriterion2)
        Me.frameCriterion.Controls.Add(Me.optCriterion1)
        Me.frameCriterion.Controls.Add(Me.optCriterion0)
        Me.frameCriterion.ForeColor = System.Drawing.Color.Black
        Me.frameCriterion.Location = New System.Drawing.Point(24, 33)
        Me.frameCriterion.Margin = New System.Windows.Forms.Padding(4)
        Me.frameCriterion.Name = "frameCriterion"
        Me.frameCriterion.Padding = New System.Windows.Forms.Padding(0)
        Me.frameCriterion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameCriterion.Size = New System.Drawing.Size(182, 131)
        Me.frameCriterion.TabIndex = 228
        Me.frameCriterion.TabStop = False
        Me.frameCriterion.Text = "Failure Criterion"
        '
        'optCriterion4
        '
        Me.optCriterion4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.optCriterion4.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCriterion4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.optCriterion4.Location = New System.Drawing.Point(26, 107)
        Me.optCriterion4.Margin = New System.Windows.Forms.Padding(4)
        Me.optCriterion4.Name = "optCriterion4"
        Me.optCriterion4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCriterion4.Size = New System.Drawing.Size(148, 21)
        Me.optCriterion4.TabIndex = 104
        Me.optCriterion4.Text = "BFS Compressive"
        Me.optCriterion4.UseVisualStyleBackColor = False
        '
        'optCriterion3
        '
        Me.optCriterion3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.optCriterion3.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCriterion3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.optCriterion3.Location = New System.Drawing.Point(26, 86)
        Me.optCriterion3.Margin = New System.Windows.Forms.Padding(4)
        Me.optCriterion3.Name = "optCriterion3"
        Me.optCriterion3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCriterion3.Size = New System.Drawing.Size(116, 21)
        Me.optCriterion3.TabIndex = 103
        Me.optCriterion3.Text = "Tsai-Wu"
        Me.optCriterion3.UseVisualStyleBackColor = False
        '
        'optCriterion2
        '
        Me.optCriterion2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.optCriterion2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCriterion2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.optCriterion2.Location = New System.Drawing.Point(26, 63)
        Me.optCriterion2.Margin = New System.Windows.Forms.Padding(4)
        Me.optCriterion2.Name = "optCriterion2"
        Me.optCriterion2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCriterion2.Size = New System.Drawing.Size(134, 21)
        Me.optCriterion2.TabIndex = 102
        Me.optCriterion2.Text = "Tsai-Hill"
        Me.optCriterion2.UseVisualStyleBackColor = False
        '
        'optCriterion1
        '
        Me.optCriterion1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.optCriterion1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCriterion1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.optCriterion1.Location = New System.Drawing.Point(26, 42)
        Me.optCriterion1.Margin = New System.Windows.Forms.Padding(4)
        Me.optCriterion1.Name = "optCriterion1"
        Me.optCriterion1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCriterion1.Size = New System.Drawing.Size(129, 21)
        Me.optCriterion1.TabIndex = 101
        Me.optCriterion1.Text = "Maximum strain"
        Me.optCriterion1.UseVisualStyleBackColor = False
        '
        'optCriterion0
        '
        Me.optCriterion0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.optCriterion0.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCriterion0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.optCriterion0.Location = New System.Drawing.Point(26, 20)
        Me.optCriterion0.Margin = New System.Windows.Forms.Padding(4)
        Me.optCriterion0.Name = "optCriterion0"
        Me.optCriterion0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCriterion0.Size = New System.Drawing.Size(148, 21)
        Me.optCriterion0.TabIndex = 100
        Me.optCriterion0.Text = "Maximum stress"
        Me.optCriterion0.UseVisualStyleBackColor = False
        '
        'PlyNumber
        '
        Me.PlyNumber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.PlyNumber.FillWeight = 39.0!
        Me.PlyNumber.Frozen = True
        Me.PlyNumber.HeaderText = "No."
        Me.PlyNumber.Name = "PlyNumber"
        Me.PlyNumber.ReadOnly = True
        Me.PlyNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PlyNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PlyNumber.Width = 30
        '
        'Angle
        '
        Me.Angle.FillWeight = 54.0!
        Me.Angle.HeaderText = "Angle"
        Me.Angle.Name = "Angle"
        Me.Angle.ReadOnly = True
        Me.Angle.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Angle.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Angle.Width = 45
        '
        'Thickness
        '
        Me.Thickness.HeaderText = "Thickness"
        Me.Thickness.Name = "Thickness"
        Me.Thickness.ReadOnly = True
        Me.Thickness.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Thickness.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Thickness.Width = 75
        '
        'Failure
        '
        Me.Failure.HeaderText = "Fails first?"
        Me.Failure.Name = "Failure"
        Me.Failure.ReadOnly = True
        Me.Failure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Failure.Width = 90
        '
        'frmFailure
        '
        Me.AcceptButton = Me.cmdCalculate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1612, 912)
        Me.ControlBox = False
        Me.Controls.Add(Me.hlpBFSCrit)
        Me.Controls.Add(Me.frameCriterion)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.grdPly)
        Me.Controls.Add(Me.txtForceResultant2)
        Me.Controls.Add(Me.txtForceResultant5)
        Me.Controls.Add(Me.txtForceResultant4)
        Me.Controls.Add(Me.txtForceResultant3)
        Me.Controls.Add(Me.txtForceResultant1)
        Me.Controls.Add(Me.txtForceResultant0)
        Me.Controls.Add(Me.lblForce0)
        Me.Controls.Add(Me.lblForce1)
        Me.Controls.Add(Me.picBFCompressive)
        Me.Controls.Add(Me.lblForce2)
        Me.Controls.Add(Me.lblForce3)
        Me.Controls.Add(Me.lblForce4)
        Me.Controls.Add(Me.lblForce5)
        Me.Controls.Add(Me.hlpForcePattern)
        Me.Controls.Add(Me.lblForcesBF)
        Me.Controls.Add(Me.picConventional)
        Me.Controls.Add(Me.lblForceResultant)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFailure"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.picBFCompressive.ResumeLayout(False)
        Me.picBFCompressive.PerformLayout()
        Me.frameInputOptionToughness.ResumeLayout(False)
        Me.frameInputOptionToughness.PerformLayout()
        Me.FrameOutputstress.ResumeLayout(False)
        Me.FrameOutputstress.PerformLayout()
        Me.frameGeometry.ResumeLayout(False)
        Me.frameOptUnnotch.ResumeLayout(False)
        Me.frameOptUnnotch.PerformLayout()
        Me.frameInputOptionGeometry.ResumeLayout(False)
        Me.frameInputOptionGeometry.PerformLayout()
        Me.picConventional.ResumeLayout(False)
        Me.picConventional.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.grdPly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frameCriterion.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
