Partial Class frmElastic
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmElastic))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.MenuDataformat = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuFixed1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuFixed2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuFixed3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuFixed4 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuFixed5 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuFixed6 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuE1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuE2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuE3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuE4 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtTotalThickness = New System.Windows.Forms.TextBox
        Me.hlpGoTo = New System.Windows.Forms.Button
        Me.hlpInOpt = New System.Windows.Forms.Button
        Me.hlpElform = New System.Windows.Forms.Button
        Me.hlpIntro = New System.Windows.Forms.Button
        Me.hlpLamEs = New System.Windows.Forms.Button
        Me.hlpPlyInp = New System.Windows.Forms.Button
        Me.cmdDatabase = New System.Windows.Forms.Button
        Me.cmdChangeThicknesses = New System.Windows.Forms.Button
        Me.cmdEnter = New System.Windows.Forms.Button
        Me.cmdPaste = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.txtCompositeName = New System.Windows.Forms.TextBox
        Me.txtComments = New System.Windows.Forms.TextBox
        Me.cmdMore = New System.Windows.Forms.Button
        Me.cmdCalculate = New System.Windows.Forms.Button
        Me.cmdFailure = New System.Windows.Forms.Button
        Me.cmdDeform = New System.Windows.Forms.Button
        Me.cmdEnterAllPlies = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.txtNumberOfPlies = New System.Windows.Forms.TextBox
        Me.CMDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.lblG_TotalThickness = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblComments = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblG_NumberOfPlies = New System.Windows.Forms.Label
        Me.cmdCut = New System.Windows.Forms.Button
        Me.cmdCopy = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.Current0 = New System.Windows.Forms.Button
        Me.Current45 = New System.Windows.Forms.Button
        Me.CurrentMinus45 = New System.Windows.Forms.Button
        Me.Current90 = New System.Windows.Forms.Button
        Me.Next90 = New System.Windows.Forms.Button
        Me.Next45 = New System.Windows.Forms.Button
        Me.Next0 = New System.Windows.Forms.Button
        Me.NextMinus45 = New System.Windows.Forms.Button
        Me.PrevMinus45 = New System.Windows.Forms.Button
        Me.Prev90 = New System.Windows.Forms.Button
        Me.Prev45 = New System.Windows.Forms.Button
        Me.Prev0 = New System.Windows.Forms.Button
        Me.txtplyinfo0 = New System.Windows.Forms.TextBox
        Me.txtplyinfo1 = New System.Windows.Forms.TextBox
        Me.txtplyinfo2 = New System.Windows.Forms.TextBox
        Me.LabelUniInfo0 = New System.Windows.Forms.Label
        Me.lblUniInfo1 = New System.Windows.Forms.Label
        Me.lblUniInfo2 = New System.Windows.Forms.Label
        Me.lblPlyProperty0 = New System.Windows.Forms.Label
        Me.lblPlyProperty1 = New System.Windows.Forms.Label
        Me.lblPlyProperty2 = New System.Windows.Forms.Label
        Me.lblPlyProperty3 = New System.Windows.Forms.Label
        Me.lblPlyProperty4 = New System.Windows.Forms.Label
        Me.txtPlyProperty0 = New System.Windows.Forms.TextBox
        Me.txtPlyProperty1 = New System.Windows.Forms.TextBox
        Me.txtPlyProperty2 = New System.Windows.Forms.TextBox
        Me.txtPlyProperty3 = New System.Windows.Forms.TextBox
        Me.txtPlyProperty4 = New System.Windows.Forms.TextBox
        Me.txtEngConst0 = New System.Windows.Forms.TextBox
        Me.txtEngConst1 = New System.Windows.Forms.TextBox
        Me.txtEngConst3 = New System.Windows.Forms.TextBox
        Me.txtEngConst4 = New System.Windows.Forms.TextBox
        Me.txtEngConst5 = New System.Windows.Forms.TextBox
        Me.txtEngConst2 = New System.Windows.Forms.TextBox
        Me.lblEngConst0 = New System.Windows.Forms.Label
        Me.lblEngConst1 = New System.Windows.Forms.Label
        Me.lblEngConst2 = New System.Windows.Forms.Label
        Me.lblEngConst3 = New System.Windows.Forms.Label
        Me.lblEngConst4 = New System.Windows.Forms.Label
        Me.lblEngConst5 = New System.Windows.Forms.Label
        Me.lblInput0 = New System.Windows.Forms.Label
        Me.lblInput2 = New System.Windows.Forms.Label
        Me.lblInput1 = New System.Windows.Forms.Label
        Me.hlpPlyEdit1 = New System.Windows.Forms.Button
        Me.hlpPlyEdit0 = New System.Windows.Forms.Button
        Me.optPlyPropertyOption0 = New System.Windows.Forms.RadioButton
        Me.frameEngorOrt = New System.Windows.Forms.GroupBox
        Me.optPlyPropertyOption1 = New System.Windows.Forms.RadioButton
        Me.frameSymorUnsym = New System.Windows.Forms.GroupBox
        Me.optSymmetricOption1 = New System.Windows.Forms.RadioButton
        Me.optSymmetricOption0 = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.grdPly = New System.Windows.Forms.DataGridView
        Me.PlyNumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Angle = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Thickness = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdAbout = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.hlpChangeAll = New System.Windows.Forms.Button
        Me.MainMenu1.SuspendLayout()
        Me.frameEngorOrt.SuspendLayout()
        Me.frameSymorUnsym.SuspendLayout()
        CType(Me.grdPly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Control
        Me.MainMenu1.Dock = System.Windows.Forms.DockStyle.None
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuDataformat})
        Me.MainMenu1.Location = New System.Drawing.Point(558, 71)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MainMenu1.Size = New System.Drawing.Size(120, 28)
        Me.MainMenu1.TabIndex = 97
        '
        'MenuDataformat
        '
        Me.MenuDataformat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFixed1, Me.MenuFixed2, Me.MenuFixed3, Me.MenuFixed4, Me.MenuFixed5, Me.MenuFixed6, Me.MenuE1, Me.MenuE2, Me.MenuE3, Me.MenuE4})
        Me.MenuDataformat.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.MenuDataformat.Name = "MenuDataformat"
        Me.MenuDataformat.Size = New System.Drawing.Size(111, 24)
        Me.MenuDataformat.Text = "Data Format"
        '
        'MenuFixed1
        '
        Me.MenuFixed1.Name = "MenuFixed1"
        Me.MenuFixed1.Size = New System.Drawing.Size(254, 24)
        Me.MenuFixed1.Text = "Fixed 1:  +1.2"
        '
        'MenuFixed2
        '
        Me.MenuFixed2.Name = "MenuFixed2"
        Me.MenuFixed2.Size = New System.Drawing.Size(254, 24)
        Me.MenuFixed2.Text = "Fixed 2:  +1.23"
        '
        'MenuFixed3
        '
        Me.MenuFixed3.Name = "MenuFixed3"
        Me.MenuFixed3.Size = New System.Drawing.Size(254, 24)
        Me.MenuFixed3.Text = "Fixed 3:  +1.234"
        '
        'MenuFixed4
        '
        Me.MenuFixed4.Name = "MenuFixed4"
        Me.MenuFixed4.Size = New System.Drawing.Size(254, 24)
        Me.MenuFixed4.Text = "Fixed 4:  +1.2345"
        '
        'MenuFixed5
        '
        Me.MenuFixed5.Name = "MenuFixed5"
        Me.MenuFixed5.Size = New System.Drawing.Size(254, 24)
        Me.MenuFixed5.Text = "Fixed 5:  +1.23456"
        '
        'MenuFixed6
        '
        Me.MenuFixed6.Name = "MenuFixed6"
        Me.MenuFixed6.Size = New System.Drawing.Size(254, 24)
        Me.MenuFixed6.Text = "Fixed 6:  +1.234567"
        '
        'MenuE1
        '
        Me.MenuE1.Name = "MenuE1"
        Me.MenuE1.Size = New System.Drawing.Size(254, 24)
        Me.MenuE1.Text = "Scientific 1:  +1.2E00"
        '
        'MenuE2
        '
        Me.MenuE2.Name = "MenuE2"
        Me.MenuE2.Size = New System.Drawing.Size(254, 24)
        Me.MenuE2.Text = "Scientific 2:  +1.23E00"
        '
        'MenuE3
        '
        Me.MenuE3.Name = "MenuE3"
        Me.MenuE3.Size = New System.Drawing.Size(254, 24)
        Me.MenuE3.Text = "Scientific 3:  +1.234E00"
        '
        'MenuE4
        '
        Me.MenuE4.Name = "MenuE4"
        Me.MenuE4.Size = New System.Drawing.Size(254, 24)
        Me.MenuE4.Text = "Scientific 4:  +1.2345E00"
        '
        'txtTotalThickness
        '
        Me.txtTotalThickness.AcceptsReturn = True
        Me.txtTotalThickness.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.txtTotalThickness.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalThickness.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTotalThickness.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTotalThickness.Location = New System.Drawing.Point(158, 124)
        Me.txtTotalThickness.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTotalThickness.MaxLength = 0
        Me.txtTotalThickness.Multiline = True
        Me.txtTotalThickness.Name = "txtTotalThickness"
        Me.txtTotalThickness.ReadOnly = True
        Me.txtTotalThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTotalThickness.Size = New System.Drawing.Size(110, 41)
        Me.txtTotalThickness.TabIndex = 120
        '
        'hlpGoTo
        '
        Me.hlpGoTo.BackColor = System.Drawing.SystemColors.Control
        Me.hlpGoTo.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpGoTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpGoTo.Location = New System.Drawing.Point(776, 398)
        Me.hlpGoTo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.hlpGoTo.Name = "hlpGoTo"
        Me.hlpGoTo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpGoTo.Size = New System.Drawing.Size(19, 28)
        Me.hlpGoTo.TabIndex = 92
        Me.hlpGoTo.Text = "?"
        Me.hlpGoTo.UseVisualStyleBackColor = False
        '
        'hlpInOpt
        '
        Me.hlpInOpt.BackColor = System.Drawing.SystemColors.Control
        Me.hlpInOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpInOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpInOpt.Location = New System.Drawing.Point(151, 11)
        Me.hlpInOpt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.hlpInOpt.Name = "hlpInOpt"
        Me.hlpInOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpInOpt.Size = New System.Drawing.Size(19, 28)
        Me.hlpInOpt.TabIndex = 90
        Me.hlpInOpt.Text = "?"
        Me.hlpInOpt.UseVisualStyleBackColor = False
        '
        'hlpElform
        '
        Me.hlpElform.BackColor = System.Drawing.SystemColors.Control
        Me.hlpElform.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpElform.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpElform.Location = New System.Drawing.Point(430, 68)
        Me.hlpElform.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.hlpElform.Name = "hlpElform"
        Me.hlpElform.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpElform.Size = New System.Drawing.Size(130, 41)
        Me.hlpElform.TabIndex = 89
        Me.hlpElform.Text = "Help - this form"
        Me.hlpElform.UseVisualStyleBackColor = False
        '
        'hlpIntro
        '
        Me.hlpIntro.BackColor = System.Drawing.SystemColors.Control
        Me.hlpIntro.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpIntro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpIntro.Location = New System.Drawing.Point(430, 28)
        Me.hlpIntro.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.hlpIntro.Name = "hlpIntro"
        Me.hlpIntro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpIntro.Size = New System.Drawing.Size(130, 41)
        Me.hlpIntro.TabIndex = 88
        Me.hlpIntro.Text = "Introduction"
        Me.hlpIntro.UseVisualStyleBackColor = False
        '
        'hlpLamEs
        '
        Me.hlpLamEs.BackColor = System.Drawing.SystemColors.Control
        Me.hlpLamEs.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpLamEs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpLamEs.Location = New System.Drawing.Point(572, 468)
        Me.hlpLamEs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.hlpLamEs.Name = "hlpLamEs"
        Me.hlpLamEs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpLamEs.Size = New System.Drawing.Size(19, 28)
        Me.hlpLamEs.TabIndex = 87
        Me.hlpLamEs.Text = "?"
        Me.hlpLamEs.UseVisualStyleBackColor = False
        '
        'hlpPlyInp
        '
        Me.hlpPlyInp.BackColor = System.Drawing.SystemColors.Control
        Me.hlpPlyInp.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpPlyInp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpPlyInp.Location = New System.Drawing.Point(529, 112)
        Me.hlpPlyInp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.hlpPlyInp.Name = "hlpPlyInp"
        Me.hlpPlyInp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpPlyInp.Size = New System.Drawing.Size(19, 28)
        Me.hlpPlyInp.TabIndex = 85
        Me.hlpPlyInp.Text = "?"
        Me.hlpPlyInp.UseVisualStyleBackColor = False
        '
        'cmdDatabase
        '
        Me.cmdDatabase.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDatabase.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDatabase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDatabase.Location = New System.Drawing.Point(298, 352)
        Me.cmdDatabase.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdDatabase.Name = "cmdDatabase"
        Me.cmdDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDatabase.Size = New System.Drawing.Size(124, 41)
        Me.cmdDatabase.TabIndex = 81
        Me.cmdDatabase.Text = "Database"
        Me.cmdDatabase.UseVisualStyleBackColor = False
        '
        'cmdChangeThicknesses
        '
        Me.cmdChangeThicknesses.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChangeThicknesses.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChangeThicknesses.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChangeThicknesses.Location = New System.Drawing.Point(627, 314)
        Me.cmdChangeThicknesses.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdChangeThicknesses.Name = "cmdChangeThicknesses"
        Me.cmdChangeThicknesses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChangeThicknesses.Size = New System.Drawing.Size(151, 31)
        Me.cmdChangeThicknesses.TabIndex = 80
        Me.cmdChangeThicknesses.Text = "Ply thicknesses"
        Me.cmdChangeThicknesses.UseVisualStyleBackColor = False
        '
        'cmdEnter
        '
        Me.cmdEnter.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnter.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnter.Location = New System.Drawing.Point(298, 311)
        Me.cmdEnter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdEnter.Name = "cmdEnter"
        Me.cmdEnter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnter.Size = New System.Drawing.Size(124, 41)
        Me.cmdEnter.TabIndex = 79
        Me.cmdEnter.Text = "Save ply data"
        Me.cmdEnter.UseVisualStyleBackColor = False
        '
        'cmdPaste
        '
        Me.cmdPaste.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPaste.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPaste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPaste.Location = New System.Drawing.Point(440, 382)
        Me.cmdPaste.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdPaste.Name = "cmdPaste"
        Me.cmdPaste.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPaste.Size = New System.Drawing.Size(75, 31)
        Me.cmdPaste.TabIndex = 77
        Me.cmdPaste.Text = "Paste"
        Me.cmdPaste.UseVisualStyleBackColor = False
        '
        'cmdNew
        '
        Me.cmdNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNew.Location = New System.Drawing.Point(602, 521)
        Me.cmdNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNew.Size = New System.Drawing.Size(101, 31)
        Me.cmdNew.TabIndex = 16
        Me.cmdNew.Text = "New"
        Me.cmdNew.UseVisualStyleBackColor = False
        '
        'txtCompositeName
        '
        Me.txtCompositeName.AcceptsReturn = True
        Me.txtCompositeName.BackColor = System.Drawing.Color.White
        Me.txtCompositeName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompositeName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompositeName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompositeName.Location = New System.Drawing.Point(158, 24)
        Me.txtCompositeName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCompositeName.MaxLength = 0
        Me.txtCompositeName.Multiline = True
        Me.txtCompositeName.Name = "txtCompositeName"
        Me.txtCompositeName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompositeName.Size = New System.Drawing.Size(225, 31)
        Me.txtCompositeName.TabIndex = 0
        '
        'txtComments
        '
        Me.txtComments.AcceptsReturn = True
        Me.txtComments.BackColor = System.Drawing.Color.White
        Me.txtComments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComments.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComments.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComments.Location = New System.Drawing.Point(158, 54)
        Me.txtComments.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtComments.MaxLength = 0
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComments.Size = New System.Drawing.Size(225, 41)
        Me.txtComments.TabIndex = 100
        '
        'cmdMore
        '
        Me.cmdMore.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMore.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMore.Enabled = False
        Me.cmdMore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMore.Location = New System.Drawing.Point(602, 428)
        Me.cmdMore.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdMore.Name = "cmdMore"
        Me.cmdMore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMore.Size = New System.Drawing.Size(199, 31)
        Me.cmdMore.TabIndex = 13
        Me.cmdMore.Text = "More Elastic Properties"
        Me.cmdMore.UseVisualStyleBackColor = False
        '
        'cmdCalculate
        '
        Me.cmdCalculate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCalculate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCalculate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCalculate.Location = New System.Drawing.Point(298, 395)
        Me.cmdCalculate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.cmdCalculate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCalculate.Size = New System.Drawing.Size(124, 41)
        Me.cmdCalculate.TabIndex = 12
        Me.cmdCalculate.Text = "Calculate"
        Me.cmdCalculate.UseVisualStyleBackColor = False
        '
        'cmdFailure
        '
        Me.cmdFailure.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFailure.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFailure.Enabled = False
        Me.cmdFailure.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFailure.Location = New System.Drawing.Point(602, 490)
        Me.cmdFailure.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdFailure.Name = "cmdFailure"
        Me.cmdFailure.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFailure.Size = New System.Drawing.Size(199, 31)
        Me.cmdFailure.TabIndex = 15
        Me.cmdFailure.Text = "Failure analysis"
        Me.cmdFailure.UseVisualStyleBackColor = False
        '
        'cmdDeform
        '
        Me.cmdDeform.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeform.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeform.Enabled = False
        Me.cmdDeform.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeform.Location = New System.Drawing.Point(602, 459)
        Me.cmdDeform.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdDeform.Name = "cmdDeform"
        Me.cmdDeform.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeform.Size = New System.Drawing.Size(199, 31)
        Me.cmdDeform.TabIndex = 14
        Me.cmdDeform.Text = "Deformation analysis"
        Me.cmdDeform.UseVisualStyleBackColor = False
        '
        'cmdEnterAllPlies
        '
        Me.cmdEnterAllPlies.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnterAllPlies.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnterAllPlies.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnterAllPlies.Location = New System.Drawing.Point(627, 345)
        Me.cmdEnterAllPlies.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdEnterAllPlies.Name = "cmdEnterAllPlies"
        Me.cmdEnterAllPlies.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnterAllPlies.Size = New System.Drawing.Size(151, 31)
        Me.cmdEnterAllPlies.TabIndex = 11
        Me.cmdEnterAllPlies.Text = "Elastic properties"
        Me.cmdEnterAllPlies.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(700, 521)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(101, 31)
        Me.cmdExit.TabIndex = 19
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'txtNumberOfPlies
        '
        Me.txtNumberOfPlies.AcceptsReturn = True
        Me.txtNumberOfPlies.BackColor = System.Drawing.Color.White
        Me.txtNumberOfPlies.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumberOfPlies.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumberOfPlies.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNumberOfPlies.Location = New System.Drawing.Point(158, 94)
        Me.txtNumberOfPlies.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNumberOfPlies.MaxLength = 0
        Me.txtNumberOfPlies.Multiline = True
        Me.txtNumberOfPlies.Name = "txtNumberOfPlies"
        Me.txtNumberOfPlies.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNumberOfPlies.Size = New System.Drawing.Size(110, 31)
        Me.txtNumberOfPlies.TabIndex = 1
        '
        'CMDialog1Open
        '
        Me.CMDialog1Open.Title = "BRIMELIN"
        '
        'lblG_TotalThickness
        '
        Me.lblG_TotalThickness.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblG_TotalThickness.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblG_TotalThickness.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblG_TotalThickness.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblG_TotalThickness.Location = New System.Drawing.Point(24, 124)
        Me.lblG_TotalThickness.Name = "lblG_TotalThickness"
        Me.lblG_TotalThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblG_TotalThickness.Size = New System.Drawing.Size(135, 41)
        Me.lblG_TotalThickness.TabIndex = 94
        Me.lblG_TotalThickness.Text = "Total Thickness (mm)"
        Me.lblG_TotalThickness.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(627, 285)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(150, 27)
        Me.Label3.TabIndex = 91
        Me.Label3.Text = "Change All"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(440, 322)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(150, 27)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "Ply Editing"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(24, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(135, 31)
        Me.Label12.TabIndex = 74
        Me.Label12.Text = "Composite Name"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(320, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(224, 27)
        Me.Label10.TabIndex = 60
        Me.Label10.Text = "Ply Input"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblComments
        '
        Me.lblComments.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblComments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblComments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblComments.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblComments.Location = New System.Drawing.Point(24, 54)
        Me.lblComments.Name = "lblComments"
        Me.lblComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblComments.Size = New System.Drawing.Size(135, 41)
        Me.lblComments.TabIndex = 51
        Me.lblComments.Text = "Comments"
        Me.lblComments.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(-72, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(73, 21)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "Composite: "
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(604, 398)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(197, 31)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Go to"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(24, 464)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(567, 36)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Calculated laminate stiffnesses (GPa)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblG_NumberOfPlies
        '
        Me.lblG_NumberOfPlies.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblG_NumberOfPlies.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblG_NumberOfPlies.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblG_NumberOfPlies.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblG_NumberOfPlies.Location = New System.Drawing.Point(24, 94)
        Me.lblG_NumberOfPlies.Name = "lblG_NumberOfPlies"
        Me.lblG_NumberOfPlies.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblG_NumberOfPlies.Size = New System.Drawing.Size(135, 31)
        Me.lblG_NumberOfPlies.TabIndex = 38
        Me.lblG_NumberOfPlies.Text = "Number of plies"
        Me.lblG_NumberOfPlies.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdCut
        '
        Me.cmdCut.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCut.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCut.Location = New System.Drawing.Point(440, 351)
        Me.cmdCut.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdCut.Name = "cmdCut"
        Me.cmdCut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCut.Size = New System.Drawing.Size(75, 31)
        Me.cmdCut.TabIndex = 98
        Me.cmdCut.Text = "Cut"
        Me.cmdCut.UseVisualStyleBackColor = False
        '
        'cmdCopy
        '
        Me.cmdCopy.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCopy.Location = New System.Drawing.Point(515, 351)
        Me.cmdCopy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCopy.Size = New System.Drawing.Size(75, 31)
        Me.cmdCopy.TabIndex = 99
        Me.cmdCopy.Text = "Copy"
        Me.cmdCopy.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(515, 382)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(75, 31)
        Me.cmdDelete.TabIndex = 100
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'Current0
        '
        Me.Current0.BackColor = System.Drawing.SystemColors.Control
        Me.Current0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Current0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Current0.Location = New System.Drawing.Point(395, 166)
        Me.Current0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Current0.Name = "Current0"
        Me.Current0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Current0.Size = New System.Drawing.Size(76, 31)
        Me.Current0.TabIndex = 101
        Me.Current0.Text = "0"
        Me.Current0.UseVisualStyleBackColor = False
        '
        'Current45
        '
        Me.Current45.BackColor = System.Drawing.SystemColors.Control
        Me.Current45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Current45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Current45.Location = New System.Drawing.Point(395, 198)
        Me.Current45.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Current45.Name = "Current45"
        Me.Current45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Current45.Size = New System.Drawing.Size(76, 31)
        Me.Current45.TabIndex = 102
        Me.Current45.Text = "45"
        Me.Current45.UseVisualStyleBackColor = False
        '
        'CurrentMinus45
        '
        Me.CurrentMinus45.BackColor = System.Drawing.SystemColors.Control
        Me.CurrentMinus45.Cursor = System.Windows.Forms.Cursors.Default
        Me.CurrentMinus45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CurrentMinus45.Location = New System.Drawing.Point(395, 229)
        Me.CurrentMinus45.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CurrentMinus45.Name = "CurrentMinus45"
        Me.CurrentMinus45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CurrentMinus45.Size = New System.Drawing.Size(76, 31)
        Me.CurrentMinus45.TabIndex = 103
        Me.CurrentMinus45.Text = "-45"
        Me.CurrentMinus45.UseVisualStyleBackColor = False
        '
        'Current90
        '
        Me.Current90.BackColor = System.Drawing.SystemColors.Control
        Me.Current90.Cursor = System.Windows.Forms.Cursors.Default
        Me.Current90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Current90.Location = New System.Drawing.Point(395, 260)
        Me.Current90.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Current90.Name = "Current90"
        Me.Current90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Current90.Size = New System.Drawing.Size(76, 31)
        Me.Current90.TabIndex = 104
        Me.Current90.Text = "90"
        Me.Current90.UseVisualStyleBackColor = False
        '
        'Next90
        '
        Me.Next90.BackColor = System.Drawing.SystemColors.Control
        Me.Next90.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next90.Location = New System.Drawing.Point(470, 260)
        Me.Next90.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Next90.Name = "Next90"
        Me.Next90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next90.Size = New System.Drawing.Size(76, 31)
        Me.Next90.TabIndex = 107
        Me.Next90.Text = "90"
        Me.Next90.UseVisualStyleBackColor = False
        '
        'Next45
        '
        Me.Next45.BackColor = System.Drawing.SystemColors.Control
        Me.Next45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next45.Location = New System.Drawing.Point(470, 198)
        Me.Next45.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Next45.Name = "Next45"
        Me.Next45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next45.Size = New System.Drawing.Size(76, 31)
        Me.Next45.TabIndex = 106
        Me.Next45.Text = "45"
        Me.Next45.UseVisualStyleBackColor = False
        '
        'Next0
        '
        Me.Next0.BackColor = System.Drawing.SystemColors.Control
        Me.Next0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Next0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Next0.Location = New System.Drawing.Point(470, 166)
        Me.Next0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Next0.Name = "Next0"
        Me.Next0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next0.Size = New System.Drawing.Size(76, 31)
        Me.Next0.TabIndex = 105
        Me.Next0.Text = "0"
        Me.Next0.UseVisualStyleBackColor = False
        '
        'NextMinus45
        '
        Me.NextMinus45.BackColor = System.Drawing.SystemColors.Control
        Me.NextMinus45.Cursor = System.Windows.Forms.Cursors.Default
        Me.NextMinus45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NextMinus45.Location = New System.Drawing.Point(470, 229)
        Me.NextMinus45.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NextMinus45.Name = "NextMinus45"
        Me.NextMinus45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NextMinus45.Size = New System.Drawing.Size(76, 31)
        Me.NextMinus45.TabIndex = 108
        Me.NextMinus45.Text = "-45"
        Me.NextMinus45.UseVisualStyleBackColor = False
        '
        'PrevMinus45
        '
        Me.PrevMinus45.BackColor = System.Drawing.SystemColors.Control
        Me.PrevMinus45.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrevMinus45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrevMinus45.Location = New System.Drawing.Point(320, 229)
        Me.PrevMinus45.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PrevMinus45.Name = "PrevMinus45"
        Me.PrevMinus45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrevMinus45.Size = New System.Drawing.Size(76, 31)
        Me.PrevMinus45.TabIndex = 112
        Me.PrevMinus45.Text = "-45"
        Me.PrevMinus45.UseVisualStyleBackColor = False
        '
        'Prev90
        '
        Me.Prev90.BackColor = System.Drawing.SystemColors.Control
        Me.Prev90.Cursor = System.Windows.Forms.Cursors.Default
        Me.Prev90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Prev90.Location = New System.Drawing.Point(320, 260)
        Me.Prev90.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Prev90.Name = "Prev90"
        Me.Prev90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Prev90.Size = New System.Drawing.Size(76, 31)
        Me.Prev90.TabIndex = 111
        Me.Prev90.Text = "90"
        Me.Prev90.UseVisualStyleBackColor = False
        '
        'Prev45
        '
        Me.Prev45.BackColor = System.Drawing.SystemColors.Control
        Me.Prev45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Prev45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Prev45.Location = New System.Drawing.Point(320, 198)
        Me.Prev45.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Prev45.Name = "Prev45"
        Me.Prev45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Prev45.Size = New System.Drawing.Size(76, 31)
        Me.Prev45.TabIndex = 110
        Me.Prev45.Text = "45"
        Me.Prev45.UseVisualStyleBackColor = False
        '
        'Prev0
        '
        Me.Prev0.BackColor = System.Drawing.SystemColors.Control
        Me.Prev0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Prev0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Prev0.Location = New System.Drawing.Point(320, 166)
        Me.Prev0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Prev0.Name = "Prev0"
        Me.Prev0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Prev0.Size = New System.Drawing.Size(76, 31)
        Me.Prev0.TabIndex = 109
        Me.Prev0.Text = "0"
        Me.Prev0.UseVisualStyleBackColor = False
        '
        'txtplyinfo0
        '
        Me.txtplyinfo0.AcceptsReturn = True
        Me.txtplyinfo0.BackColor = System.Drawing.Color.White
        Me.txtplyinfo0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtplyinfo0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtplyinfo0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtplyinfo0.Location = New System.Drawing.Point(158, 169)
        Me.txtplyinfo0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtplyinfo0.MaxLength = 0
        Me.txtplyinfo0.Multiline = True
        Me.txtplyinfo0.Name = "txtplyinfo0"
        Me.txtplyinfo0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtplyinfo0.Size = New System.Drawing.Size(110, 31)
        Me.txtplyinfo0.TabIndex = 2
        '
        'txtplyinfo1
        '
        Me.txtplyinfo1.AcceptsReturn = True
        Me.txtplyinfo1.BackColor = System.Drawing.Color.White
        Me.txtplyinfo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtplyinfo1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtplyinfo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtplyinfo1.Location = New System.Drawing.Point(158, 199)
        Me.txtplyinfo1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtplyinfo1.MaxLength = 0
        Me.txtplyinfo1.Multiline = True
        Me.txtplyinfo1.Name = "txtplyinfo1"
        Me.txtplyinfo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtplyinfo1.Size = New System.Drawing.Size(110, 31)
        Me.txtplyinfo1.TabIndex = 3
        '
        'txtplyinfo2
        '
        Me.txtplyinfo2.AcceptsReturn = True
        Me.txtplyinfo2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtplyinfo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtplyinfo2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtplyinfo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtplyinfo2.Location = New System.Drawing.Point(158, 229)
        Me.txtplyinfo2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtplyinfo2.MaxLength = 0
        Me.txtplyinfo2.Multiline = True
        Me.txtplyinfo2.Name = "txtplyinfo2"
        Me.txtplyinfo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtplyinfo2.Size = New System.Drawing.Size(110, 31)
        Me.txtplyinfo2.TabIndex = 4
        '
        'LabelUniInfo0
        '
        Me.LabelUniInfo0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelUniInfo0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUniInfo0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUniInfo0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelUniInfo0.Location = New System.Drawing.Point(24, 169)
        Me.LabelUniInfo0.Name = "LabelUniInfo0"
        Me.LabelUniInfo0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelUniInfo0.Size = New System.Drawing.Size(135, 31)
        Me.LabelUniInfo0.TabIndex = 121
        Me.LabelUniInfo0.Text = "Ply No."
        Me.LabelUniInfo0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblUniInfo1
        '
        Me.lblUniInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblUniInfo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUniInfo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUniInfo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblUniInfo1.Location = New System.Drawing.Point(24, 199)
        Me.lblUniInfo1.Name = "lblUniInfo1"
        Me.lblUniInfo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUniInfo1.Size = New System.Drawing.Size(135, 31)
        Me.lblUniInfo1.TabIndex = 122
        Me.lblUniInfo1.Text = "Angle (deg)"
        Me.lblUniInfo1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblUniInfo2
        '
        Me.lblUniInfo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblUniInfo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUniInfo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUniInfo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblUniInfo2.Location = New System.Drawing.Point(24, 229)
        Me.lblUniInfo2.Name = "lblUniInfo2"
        Me.lblUniInfo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUniInfo2.Size = New System.Drawing.Size(135, 31)
        Me.lblUniInfo2.TabIndex = 123
        Me.lblUniInfo2.Text = "Thickness (mm)"
        Me.lblUniInfo2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPlyProperty0
        '
        Me.lblPlyProperty0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPlyProperty0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPlyProperty0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlyProperty0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPlyProperty0.Location = New System.Drawing.Point(24, 259)
        Me.lblPlyProperty0.Name = "lblPlyProperty0"
        Me.lblPlyProperty0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlyProperty0.Size = New System.Drawing.Size(135, 31)
        Me.lblPlyProperty0.TabIndex = 124
        Me.lblPlyProperty0.Text = "E11 (GPa)"
        Me.lblPlyProperty0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPlyProperty1
        '
        Me.lblPlyProperty1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPlyProperty1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPlyProperty1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlyProperty1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPlyProperty1.Location = New System.Drawing.Point(24, 289)
        Me.lblPlyProperty1.Name = "lblPlyProperty1"
        Me.lblPlyProperty1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlyProperty1.Size = New System.Drawing.Size(135, 31)
        Me.lblPlyProperty1.TabIndex = 125
        Me.lblPlyProperty1.Text = "E22 (GPa)"
        Me.lblPlyProperty1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPlyProperty2
        '
        Me.lblPlyProperty2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPlyProperty2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPlyProperty2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlyProperty2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPlyProperty2.Location = New System.Drawing.Point(24, 319)
        Me.lblPlyProperty2.Name = "lblPlyProperty2"
        Me.lblPlyProperty2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlyProperty2.Size = New System.Drawing.Size(135, 31)
        Me.lblPlyProperty2.TabIndex = 126
        Me.lblPlyProperty2.Text = "Nu12"
        Me.lblPlyProperty2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPlyProperty3
        '
        Me.lblPlyProperty3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPlyProperty3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPlyProperty3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlyProperty3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPlyProperty3.Location = New System.Drawing.Point(24, 349)
        Me.lblPlyProperty3.Name = "lblPlyProperty3"
        Me.lblPlyProperty3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlyProperty3.Size = New System.Drawing.Size(135, 31)
        Me.lblPlyProperty3.TabIndex = 127
        Me.lblPlyProperty3.Text = "G12 (GPa)"
        Me.lblPlyProperty3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPlyProperty4
        '
        Me.lblPlyProperty4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPlyProperty4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPlyProperty4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlyProperty4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPlyProperty4.Location = New System.Drawing.Point(24, 378)
        Me.lblPlyProperty4.Name = "lblPlyProperty4"
        Me.lblPlyProperty4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlyProperty4.Size = New System.Drawing.Size(135, 31)
        Me.lblPlyProperty4.TabIndex = 128
        Me.lblPlyProperty4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtPlyProperty0
        '
        Me.txtPlyProperty0.AcceptsReturn = True
        Me.txtPlyProperty0.BackColor = System.Drawing.Color.White
        Me.txtPlyProperty0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPlyProperty0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPlyProperty0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPlyProperty0.Location = New System.Drawing.Point(158, 259)
        Me.txtPlyProperty0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPlyProperty0.MaxLength = 0
        Me.txtPlyProperty0.Multiline = True
        Me.txtPlyProperty0.Name = "txtPlyProperty0"
        Me.txtPlyProperty0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPlyProperty0.Size = New System.Drawing.Size(110, 31)
        Me.txtPlyProperty0.TabIndex = 5
        '
        'txtPlyProperty1
        '
        Me.txtPlyProperty1.AcceptsReturn = True
        Me.txtPlyProperty1.BackColor = System.Drawing.Color.White
        Me.txtPlyProperty1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPlyProperty1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPlyProperty1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPlyProperty1.Location = New System.Drawing.Point(158, 289)
        Me.txtPlyProperty1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPlyProperty1.MaxLength = 0
        Me.txtPlyProperty1.Multiline = True
        Me.txtPlyProperty1.Name = "txtPlyProperty1"
        Me.txtPlyProperty1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPlyProperty1.Size = New System.Drawing.Size(110, 31)
        Me.txtPlyProperty1.TabIndex = 6
        '
        'txtPlyProperty2
        '
        Me.txtPlyProperty2.AcceptsReturn = True
        Me.txtPlyProperty2.BackColor = System.Drawing.Color.White
        Me.txtPlyProperty2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPlyProperty2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPlyProperty2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPlyProperty2.Location = New System.Drawing.Point(158, 319)
        Me.txtPlyProperty2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPlyProperty2.MaxLength = 0
        Me.txtPlyProperty2.Multiline = True
        Me.txtPlyProperty2.Name = "txtPlyProperty2"
        Me.txtPlyProperty2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPlyProperty2.Size = New System.Drawing.Size(110, 31)
        Me.txtPlyProperty2.TabIndex = 7
        '
        'txtPlyProperty3
        '
        Me.txtPlyProperty3.AcceptsReturn = True
        Me.txtPlyProperty3.BackColor = System.Drawing.Color.White
        Me.txtPlyProperty3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPlyProperty3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPlyProperty3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPlyProperty3.Location = New System.Drawing.Point(158, 349)
        Me.txtPlyProperty3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPlyProperty3.MaxLength = 0
        Me.txtPlyProperty3.Multiline = True
        Me.txtPlyProperty3.Name = "txtPlyProperty3"
        Me.txtPlyProperty3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPlyProperty3.Size = New System.Drawing.Size(110, 31)
        Me.txtPlyProperty3.TabIndex = 8
        '
        'txtPlyProperty4
        '
        Me.txtPlyProperty4.AcceptsReturn = True
        Me.txtPlyProperty4.BackColor = System.Drawing.Color.White
        Me.txtPlyProperty4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPlyProperty4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPlyProperty4.Enabled = False
        Me.txtPlyProperty4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPlyProperty4.Location = New System.Drawing.Point(158, 378)
        Me.txtPlyProperty4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPlyProperty4.MaxLength = 0
        Me.txtPlyProperty4.Multiline = True
        Me.txtPlyProperty4.Name = "txtPlyProperty4"
        Me.txtPlyProperty4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPlyProperty4.Size = New System.Drawing.Size(110, 31)
        Me.txtPlyProperty4.TabIndex = 9
        '
        'txtEngConst0
        '
        Me.txtEngConst0.AcceptsReturn = True
        Me.txtEngConst0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.txtEngConst0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEngConst0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEngConst0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEngConst0.Location = New System.Drawing.Point(24, 526)
        Me.txtEngConst0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEngConst0.MaxLength = 0
        Me.txtEngConst0.Name = "txtEngConst0"
        Me.txtEngConst0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEngConst0.Size = New System.Drawing.Size(95, 26)
        Me.txtEngConst0.TabIndex = 134
        '
        'txtEngConst1
        '
        Me.txtEngConst1.AcceptsReturn = True
        Me.txtEngConst1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.txtEngConst1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEngConst1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEngConst1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEngConst1.Location = New System.Drawing.Point(118, 526)
        Me.txtEngConst1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEngConst1.MaxLength = 0
        Me.txtEngConst1.Name = "txtEngConst1"
        Me.txtEngConst1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEngConst1.Size = New System.Drawing.Size(95, 26)
        Me.txtEngConst1.TabIndex = 135
        '
        'txtEngConst3
        '
        Me.txtEngConst3.AcceptsReturn = True
        Me.txtEngConst3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.txtEngConst3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEngConst3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEngConst3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEngConst3.Location = New System.Drawing.Point(306, 526)
        Me.txtEngConst3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEngConst3.MaxLength = 0
        Me.txtEngConst3.Name = "txtEngConst3"
        Me.txtEngConst3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEngConst3.Size = New System.Drawing.Size(95, 26)
        Me.txtEngConst3.TabIndex = 136
        '
        'txtEngConst4
        '
        Me.txtEngConst4.AcceptsReturn = True
        Me.txtEngConst4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.txtEngConst4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEngConst4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEngConst4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEngConst4.Location = New System.Drawing.Point(400, 526)
        Me.txtEngConst4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEngConst4.MaxLength = 0
        Me.txtEngConst4.Name = "txtEngConst4"
        Me.txtEngConst4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEngConst4.Size = New System.Drawing.Size(95, 26)
        Me.txtEngConst4.TabIndex = 137
        '
        'txtEngConst5
        '
        Me.txtEngConst5.AcceptsReturn = True
        Me.txtEngConst5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.txtEngConst5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEngConst5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEngConst5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEngConst5.Location = New System.Drawing.Point(495, 526)
        Me.txtEngConst5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEngConst5.MaxLength = 0
        Me.txtEngConst5.Name = "txtEngConst5"
        Me.txtEngConst5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEngConst5.Size = New System.Drawing.Size(95, 26)
        Me.txtEngConst5.TabIndex = 138
        '
        'txtEngConst2
        '
        Me.txtEngConst2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.txtEngConst2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEngConst2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEngConst2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEngConst2.Location = New System.Drawing.Point(213, 526)
        Me.txtEngConst2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEngConst2.MaxLength = 0
        Me.txtEngConst2.Name = "txtEngConst2"
        Me.txtEngConst2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEngConst2.Size = New System.Drawing.Size(95, 26)
        Me.txtEngConst2.TabIndex = 139
        '
        'lblEngConst0
        '
        Me.lblEngConst0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEngConst0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEngConst0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEngConst0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblEngConst0.Location = New System.Drawing.Point(24, 499)
        Me.lblEngConst0.Name = "lblEngConst0"
        Me.lblEngConst0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEngConst0.Size = New System.Drawing.Size(95, 27)
        Me.lblEngConst0.TabIndex = 140
        Me.lblEngConst0.Text = "Ex"
        Me.lblEngConst0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblEngConst1
        '
        Me.lblEngConst1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEngConst1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEngConst1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEngConst1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblEngConst1.Location = New System.Drawing.Point(118, 499)
        Me.lblEngConst1.Name = "lblEngConst1"
        Me.lblEngConst1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEngConst1.Size = New System.Drawing.Size(95, 27)
        Me.lblEngConst1.TabIndex = 141
        Me.lblEngConst1.Text = "Ey"
        Me.lblEngConst1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblEngConst2
        '
        Me.lblEngConst2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEngConst2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEngConst2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEngConst2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblEngConst2.Location = New System.Drawing.Point(213, 499)
        Me.lblEngConst2.Name = "lblEngConst2"
        Me.lblEngConst2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEngConst2.Size = New System.Drawing.Size(95, 27)
        Me.lblEngConst2.TabIndex = 142
        Me.lblEngConst2.Text = "Gxy"
        Me.lblEngConst2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblEngConst3
        '
        Me.lblEngConst3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEngConst3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEngConst3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEngConst3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblEngConst3.Location = New System.Drawing.Point(307, 499)
        Me.lblEngConst3.Name = "lblEngConst3"
        Me.lblEngConst3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEngConst3.Size = New System.Drawing.Size(95, 27)
        Me.lblEngConst3.TabIndex = 143
        Me.lblEngConst3.Text = "Nuxy"
        Me.lblEngConst3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblEngConst4
        '
        Me.lblEngConst4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEngConst4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEngConst4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEngConst4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblEngConst4.Location = New System.Drawing.Point(400, 499)
        Me.lblEngConst4.Name = "lblEngConst4"
        Me.lblEngConst4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEngConst4.Size = New System.Drawing.Size(95, 27)
        Me.lblEngConst4.TabIndex = 144
        Me.lblEngConst4.Text = "Nuyx"
        Me.lblEngConst4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblEngConst5
        '
        Me.lblEngConst5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEngConst5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEngConst5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEngConst5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblEngConst5.Location = New System.Drawing.Point(495, 499)
        Me.lblEngConst5.Name = "lblEngConst5"
        Me.lblEngConst5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEngConst5.Size = New System.Drawing.Size(95, 27)
        Me.lblEngConst5.TabIndex = 145
        Me.lblEngConst5.Text = "E'"
        Me.lblEngConst5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblInput0
        '
        Me.lblInput0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblInput0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInput0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInput0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblInput0.Location = New System.Drawing.Point(318, 140)
        Me.lblInput0.Name = "lblInput0"
        Me.lblInput0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInput0.Size = New System.Drawing.Size(76, 24)
        Me.lblInput0.TabIndex = 146
        Me.lblInput0.Text = "Previous"
        Me.lblInput0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblInput2
        '
        Me.lblInput2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblInput2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInput2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInput2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblInput2.Location = New System.Drawing.Point(469, 140)
        Me.lblInput2.Name = "lblInput2"
        Me.lblInput2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInput2.Size = New System.Drawing.Size(76, 24)
        Me.lblInput2.TabIndex = 147
        Me.lblInput2.Text = "Next"
        Me.lblInput2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblInput1
        '
        Me.lblInput1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblInput1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInput1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInput1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblInput1.Location = New System.Drawing.Point(394, 140)
        Me.lblInput1.Name = "lblInput1"
        Me.lblInput1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInput1.Size = New System.Drawing.Size(76, 24)
        Me.lblInput1.TabIndex = 148
        Me.lblInput1.Text = "Current"
        Me.lblInput1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'hlpPlyEdit1
        '
        Me.hlpPlyEdit1.BackColor = System.Drawing.SystemColors.Control
        Me.hlpPlyEdit1.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpPlyEdit1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpPlyEdit1.Location = New System.Drawing.Point(572, 322)
        Me.hlpPlyEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.hlpPlyEdit1.Name = "hlpPlyEdit1"
        Me.hlpPlyEdit1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpPlyEdit1.Size = New System.Drawing.Size(19, 28)
        Me.hlpPlyEdit1.TabIndex = 149
        Me.hlpPlyEdit1.Text = "?"
        Me.hlpPlyEdit1.UseVisualStyleBackColor = False
        '
        'hlpPlyEdit0
        '
        Me.hlpPlyEdit0.BackColor = System.Drawing.SystemColors.Control
        Me.hlpPlyEdit0.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpPlyEdit0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpPlyEdit0.Location = New System.Drawing.Point(1026, 32)
        Me.hlpPlyEdit0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.hlpPlyEdit0.Name = "hlpPlyEdit0"
        Me.hlpPlyEdit0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpPlyEdit0.Size = New System.Drawing.Size(19, 28)
        Me.hlpPlyEdit0.TabIndex = 150
        Me.hlpPlyEdit0.Text = "?"
        Me.hlpPlyEdit0.UseVisualStyleBackColor = False
        '
        'optPlyPropertyOption0
        '
        Me.optPlyPropertyOption0.AutoSize = True
        Me.optPlyPropertyOption0.ForeColor = System.Drawing.Color.Black
        Me.optPlyPropertyOption0.Location = New System.Drawing.Point(19, 21)
        Me.optPlyPropertyOption0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optPlyPropertyOption0.Name = "optPlyPropertyOption0"
        Me.optPlyPropertyOption0.Size = New System.Drawing.Size(118, 24)
        Me.optPlyPropertyOption0.TabIndex = 151
        Me.optPlyPropertyOption0.TabStop = True
        Me.optPlyPropertyOption0.Text = "Engineering"
        Me.optPlyPropertyOption0.UseVisualStyleBackColor = True
        '
        'frameEngorOrt
        '
        Me.frameEngorOrt.Controls.Add(Me.optPlyPropertyOption1)
        Me.frameEngorOrt.Controls.Add(Me.optPlyPropertyOption0)
        Me.frameEngorOrt.Controls.Add(Me.hlpInOpt)
        Me.frameEngorOrt.ForeColor = System.Drawing.Color.Black
        Me.frameEngorOrt.Location = New System.Drawing.Point(604, 198)
        Me.frameEngorOrt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.frameEngorOrt.Name = "frameEngorOrt"
        Me.frameEngorOrt.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.frameEngorOrt.Size = New System.Drawing.Size(173, 80)
        Me.frameEngorOrt.TabIndex = 152
        Me.frameEngorOrt.TabStop = False
        Me.frameEngorOrt.Text = "Input option"
        '
        'optPlyPropertyOption1
        '
        Me.optPlyPropertyOption1.AutoSize = True
        Me.optPlyPropertyOption1.ForeColor = System.Drawing.Color.Black
        Me.optPlyPropertyOption1.Location = New System.Drawing.Point(18, 50)
        Me.optPlyPropertyOption1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optPlyPropertyOption1.Name = "optPlyPropertyOption1"
        Me.optPlyPropertyOption1.Size = New System.Drawing.Size(147, 24)
        Me.optPlyPropertyOption1.TabIndex = 152
        Me.optPlyPropertyOption1.TabStop = True
        Me.optPlyPropertyOption1.Text = "Micromechanics"
        Me.optPlyPropertyOption1.UseVisualStyleBackColor = True
        '
        'frameSymorUnsym
        '
        Me.frameSymorUnsym.Controls.Add(Me.optSymmetricOption1)
        Me.frameSymorUnsym.Controls.Add(Me.optSymmetricOption0)
        Me.frameSymorUnsym.ForeColor = System.Drawing.Color.Black
        Me.frameSymorUnsym.Location = New System.Drawing.Point(604, 112)
        Me.frameSymorUnsym.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.frameSymorUnsym.Name = "frameSymorUnsym"
        Me.frameSymorUnsym.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.frameSymorUnsym.Size = New System.Drawing.Size(173, 80)
        Me.frameSymorUnsym.TabIndex = 153
        Me.frameSymorUnsym.TabStop = False
        Me.frameSymorUnsym.Text = "Laminate type"
        '
        'optSymmetricOption1
        '
        Me.optSymmetricOption1.AutoSize = True
        Me.optSymmetricOption1.ForeColor = System.Drawing.Color.Black
        Me.optSymmetricOption1.Location = New System.Drawing.Point(18, 50)
        Me.optSymmetricOption1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optSymmetricOption1.Name = "optSymmetricOption1"
        Me.optSymmetricOption1.Size = New System.Drawing.Size(125, 24)
        Me.optSymmetricOption1.TabIndex = 152
        Me.optSymmetricOption1.TabStop = True
        Me.optSymmetricOption1.Text = "Unsymmetric"
        Me.optSymmetricOption1.UseVisualStyleBackColor = True
        '
        'optSymmetricOption0
        '
        Me.optSymmetricOption0.AutoSize = True
        Me.optSymmetricOption0.ForeColor = System.Drawing.Color.Black
        Me.optSymmetricOption0.Location = New System.Drawing.Point(19, 21)
        Me.optSymmetricOption0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optSymmetricOption0.Name = "optSymmetricOption0"
        Me.optSymmetricOption0.Size = New System.Drawing.Size(107, 24)
        Me.optSymmetricOption0.TabIndex = 151
        Me.optSymmetricOption0.TabStop = True
        Me.optSymmetricOption0.Text = "Symmetric"
        Me.optSymmetricOption0.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(814, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(230, 31)
        Me.Label6.TabIndex = 155
        Me.Label6.Text = "Ply Arrangement"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grdPly
        '
        Me.grdPly.AllowUserToAddRows = False
        Me.grdPly.AllowUserToDeleteRows = False
        Me.grdPly.AllowUserToResizeColumns = False
        Me.grdPly.AllowUserToResizeRows = False
        Me.grdPly.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdPly.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PlyNumber, Me.Angle, Me.Thickness})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPly.DefaultCellStyle = DataGridViewCellStyle3
        Me.grdPly.Location = New System.Drawing.Point(816, 59)
        Me.grdPly.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdPly.Name = "grdPly"
        Me.grdPly.ReadOnly = True
        Me.grdPly.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.grdPly.RowHeadersVisible = False
        Me.grdPly.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.grdPly.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grdPly.RowTemplate.Height = 18
        Me.grdPly.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPly.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdPly.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPly.ShowEditingIcon = False
        Me.grdPly.Size = New System.Drawing.Size(228, 494)
        Me.grdPly.TabIndex = 158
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
        Me.PlyNumber.Width = 39
        '
        'Angle
        '
        Me.Angle.FillWeight = 54.0!
        Me.Angle.HeaderText = "Angle"
        Me.Angle.Name = "Angle"
        Me.Angle.ReadOnly = True
        Me.Angle.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Angle.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Angle.Width = 54
        '
        'Thickness
        '
        Me.Thickness.HeaderText = "Thickness"
        Me.Thickness.Name = "Thickness"
        Me.Thickness.ReadOnly = True
        Me.Thickness.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Thickness.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Thickness.Width = 87
        '
        'cmdAbout
        '
        Me.cmdAbout.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAbout.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAbout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAbout.Location = New System.Drawing.Point(561, 28)
        Me.cmdAbout.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAbout.Size = New System.Drawing.Size(130, 41)
        Me.cmdAbout.TabIndex = 160
        Me.cmdAbout.Text = "About"
        Me.cmdAbout.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(561, 68)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(130, 41)
        Me.Button1.TabIndex = 162
        Me.Button1.UseVisualStyleBackColor = False
        '
        'hlpChangeAll
        '
        Me.hlpChangeAll.BackColor = System.Drawing.SystemColors.Control
        Me.hlpChangeAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpChangeAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpChangeAll.Location = New System.Drawing.Point(755, 285)
        Me.hlpChangeAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.hlpChangeAll.Name = "hlpChangeAll"
        Me.hlpChangeAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpChangeAll.Size = New System.Drawing.Size(19, 28)
        Me.hlpChangeAll.TabIndex = 163
        Me.hlpChangeAll.Text = "?"
        Me.hlpChangeAll.UseVisualStyleBackColor = False
        '
        'frmElastic
        '
        Me.AcceptButton = Me.cmdEnter
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1125, 812)
        Me.ControlBox = False
        Me.Controls.Add(Me.hlpChangeAll)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.grdPly)
        Me.Controls.Add(Me.frameEngorOrt)
        Me.Controls.Add(Me.frameSymorUnsym)
        Me.Controls.Add(Me.hlpPlyEdit0)
        Me.Controls.Add(Me.hlpPlyEdit1)
        Me.Controls.Add(Me.lblInput1)
        Me.Controls.Add(Me.lblInput2)
        Me.Controls.Add(Me.lblInput0)
        Me.Controls.Add(Me.lblEngConst5)
        Me.Controls.Add(Me.lblEngConst4)
        Me.Controls.Add(Me.lblEngConst3)
        Me.Controls.Add(Me.lblEngConst2)
        Me.Controls.Add(Me.lblEngConst1)
        Me.Controls.Add(Me.lblEngConst0)
        Me.Controls.Add(Me.txtEngConst2)
        Me.Controls.Add(Me.txtEngConst5)
        Me.Controls.Add(Me.txtEngConst4)
        Me.Controls.Add(Me.txtEngConst3)
        Me.Controls.Add(Me.txtEngConst1)
        Me.Controls.Add(Me.txtEngConst0)
        Me.Controls.Add(Me.txtPlyProperty4)
        Me.Controls.Add(Me.txtPlyProperty3)
        Me.Controls.Add(Me.txtPlyProperty2)
        Me.Controls.Add(Me.txtPlyProperty1)
        Me.Controls.Add(Me.txtPlyProperty0)
        Me.Controls.Add(Me.lblPlyProperty4)
        Me.Controls.Add(Me.lblPlyProperty3)
        Me.Controls.Add(Me.lblPlyProperty2)
        Me.Controls.Add(Me.lblPlyProperty1)
        Me.Controls.Add(Me.lblPlyProperty0)
        Me.Controls.Add(Me.lblUniInfo2)
        Me.Controls.Add(Me.lblUniInfo1)
        Me.Controls.Add(Me.LabelUniInfo0)
        Me.Controls.Add(Me.txtplyinfo2)
        Me.Controls.Add(Me.txtplyinfo1)
        Me.Controls.Add(Me.txtplyinfo0)
        Me.Controls.Add(Me.PrevMinus45)
        Me.Controls.Add(Me.Prev90)
        Me.Controls.Add(Me.Prev45)
        Me.Controls.Add(Me.Prev0)
        Me.Controls.Add(Me.NextMinus45)
        Me.Controls.Add(Me.Next90)
        Me.Controls.Add(Me.Next45)
        Me.Controls.Add(Me.Next0)
        Me.Controls.Add(Me.Current90)
        Me.Controls.Add(Me.CurrentMinus45)
        Me.Controls.Add(Me.Current45)
        Me.Controls.Add(Me.Current0)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdCopy)
        Me.Controls.Add(Me.cmdCut)
        Me.Controls.Add(Me.txtTotalThickness)
        Me.Controls.Add(Me.hlpGoTo)
        Me.Controls.Add(Me.hlpElform)
        Me.Controls.Add(Me.hlpIntro)
        Me.Controls.Add(Me.hlpLamEs)
        Me.Controls.Add(Me.hlpPlyInp)
        Me.Controls.Add(Me.cmdDatabase)
        Me.Controls.Add(Me.cmdChangeThicknesses)
        Me.Controls.Add(Me.cmdEnter)
        Me.Controls.Add(Me.cmdPaste)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.txtCompositeName)
        Me.Controls.Add(Me.txtComments)
        Me.Controls.Add(Me.cmdMore)
        Me.Controls.Add(Me.cmdCalculate)
        Me.Controls.Add(Me.cmdFailure)
        Me.Controls.Add(Me.cmdDeform)
        Me.Controls.Add(Me.cmdEnterAllPlies)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txtNumberOfPlies)
        Me.Controls.Add(Me.lblG_TotalThickness)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblComments)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblG_NumberOfPlies)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmElastic"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.frameEngorOrt.ResumeLayout(False)
        Me.frameEngorOrt.PerformLayout()
        Me.frameSymorUnsym.ResumeLayout(False)
        Me.frameSymorUnsym.PerformLayout()
        CType(Me.grdPly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
