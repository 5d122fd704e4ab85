<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeform
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents hlpDefform As System.Windows.Forms.Button
	Public WithEvents hlpStrainInput As System.Windows.Forms.Button
	Public WithEvents cmdElastic As System.Windows.Forms.Button
	Public WithEvents cmdEnter As System.Windows.Forms.Button
	Public WithEvents cmdFailure As System.Windows.Forms.Button
    Public WithEvents _lblMidStrain_5 As System.Windows.Forms.Label
    Public WithEvents _lblMidStrain_4 As System.Windows.Forms.Label
    Public WithEvents _lblMidStrain_3 As System.Windows.Forms.Label
    Public WithEvents _lblMidStrain_2 As System.Windows.Forms.Label
    Public WithEvents _lblMidStrain_1 As System.Windows.Forms.Label
    Public WithEvents _lblMidStrain_0 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _lblVector_1 As System.Windows.Forms.Label
    Public WithEvents _lblForce_0 As System.Windows.Forms.Label
    Public WithEvents _lblForce_1 As System.Windows.Forms.Label
    Public WithEvents _lblForce_2 As System.Windows.Forms.Label
    Public WithEvents _lblForce_3 As System.Windows.Forms.Label
    Public WithEvents _lblForce_4 As System.Windows.Forms.Label
    Public WithEvents _lblForce_5 As System.Windows.Forms.Label
    Public WithEvents lblGoto As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeform))
        Me.hlpDefform = New System.Windows.Forms.Button()
        Me.hlpStrainInput = New System.Windows.Forms.Button()
        Me.cmdElastic = New System.Windows.Forms.Button()
        Me.cmdEnter = New System.Windows.Forms.Button()
        Me.cmdFailure = New System.Windows.Forms.Button()
        Me._lblMidStrain_5 = New System.Windows.Forms.Label()
        Me._lblMidStrain_4 = New System.Windows.Forms.Label()
        Me._lblMidStrain_3 = New System.Windows.Forms.Label()
        Me._lblMidStrain_2 = New System.Windows.Forms.Label()
        Me._lblMidStrain_1 = New System.Windows.Forms.Label()
        Me._lblMidStrain_0 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me._lblVector_1 = New System.Windows.Forms.Label()
        Me._lblForce_0 = New System.Windows.Forms.Label()
        Me._lblForce_1 = New System.Windows.Forms.Label()
        Me._lblForce_2 = New System.Windows.Forms.Label()
        Me._lblForce_3 = New System.Windows.Forms.Label()
        Me._lblForce_4 = New System.Windows.Forms.Label()
        Me._lblForce_5 = New System.Windows.Forms.Label()
        Me.lblGoto = New System.Windows.Forms.Label()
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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.grdPly = New System.Windows.Forms.DataGridView()
        Me.PlyNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Angle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Thickness = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdMatrix = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblMatrixTop = New System.Windows.Forms.Label()
        Me.lblMatrix0 = New System.Windows.Forms.Label()
        Me.lblMatrix1 = New System.Windows.Forms.Label()
        Me.lblMatrix2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtForceResultant0 = New System.Windows.Forms.TextBox()
        Me.txtForceResultant1 = New System.Windows.Forms.TextBox()
        Me.txtForceResultant3 = New System.Windows.Forms.TextBox()
        Me.txtForceResultant4 = New System.Windows.Forms.TextBox()
        Me.txtForceResultant5 = New System.Windows.Forms.TextBox()
        Me.txtForceResultant2 = New System.Windows.Forms.TextBox()
        Me.txtStrainResultant2 = New System.Windows.Forms.TextBox()
        Me.txtStrainResultant5 = New System.Windows.Forms.TextBox()
        Me.txtStrainResultant4 = New System.Windows.Forms.TextBox()
        Me.txtStrainResultant3 = New System.Windows.Forms.TextBox()
        Me.txtStrainResultant1 = New System.Windows.Forms.TextBox()
        Me.txtStrainResultant0 = New System.Windows.Forms.TextBox()
        Me.optCoordinates0 = New System.Windows.Forms.RadioButton()
        Me.optCoordinates1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optViewOpt0 = New System.Windows.Forms.RadioButton()
        Me.optViewOpt1 = New System.Windows.Forms.RadioButton()
        Me.frameOutputForce = New System.Windows.Forms.GroupBox()
        Me.optInputForceOption0 = New System.Windows.Forms.RadioButton()
        Me.optInputForceOption1 = New System.Windows.Forms.RadioButton()
        Me.frameForceOption = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.grdPly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMatrix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.frameOutputForce.SuspendLayout()
        Me.frameForceOption.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpDefform
        '
        Me.hlpDefform.BackColor = System.Drawing.SystemColors.Control
        Me.hlpDefform.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpDefform.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpDefform.Location = New System.Drawing.Point(543, 226)
        Me.hlpDefform.Name = "hlpDefform"
        Me.hlpDefform.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpDefform.Size = New System.Drawing.Size(121, 45)
        Me.hlpDefform.TabIndex = 60
        Me.hlpDefform.Text = "Help for this form"
        Me.hlpDefform.UseVisualStyleBackColor = False
        '
        'hlpStrainInput
        '
        Me.hlpStrainInput.BackColor = System.Drawing.SystemColors.Control
        Me.hlpStrainInput.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpStrainInput.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpStrainInput.Location = New System.Drawing.Point(170, 109)
        Me.hlpStrainInput.Name = "hlpStrainInput"
        Me.hlpStrainInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpStrainInput.Size = New System.Drawing.Size(18, 25)
        Me.hlpStrainInput.TabIndex = 56
        Me.hlpStrainInput.Text = "?"
        Me.hlpStrainInput.UseVisualStyleBackColor = False
        '
        'cmdElastic
        '
        Me.cmdElastic.BackColor = System.Drawing.SystemColors.Control
        Me.cmdElastic.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdElastic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdElastic.Location = New System.Drawing.Point(545, 395)
        Me.cmdElastic.Name = "cmdElastic"
        Me.cmdElastic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdElastic.Size = New System.Drawing.Size(121, 33)
        Me.cmdElastic.TabIndex = 7
        Me.cmdElastic.Text = "Elastic Analysis"
        Me.cmdElastic.UseVisualStyleBackColor = False
        '
        'cmdEnter
        '
        Me.cmdEnter.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnter.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnter.Location = New System.Drawing.Point(543, 313)
        Me.cmdEnter.Name = "cmdEnter"
        Me.cmdEnter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnter.Size = New System.Drawing.Size(121, 45)
        Me.cmdEnter.TabIndex = 6
        Me.cmdEnter.Text = "Calculate"
        Me.cmdEnter.UseVisualStyleBackColor = False
        '
        'cmdFailure
        '
        Me.cmdFailure.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFailure.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFailure.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFailure.Location = New System.Drawing.Point(545, 427)
        Me.cmdFailure.Name = "cmdFailure"
        Me.cmdFailure.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFailure.Size = New System.Drawing.Size(121, 33)
        Me.cmdFailure.TabIndex = 8
        Me.cmdFailure.Text = "Failure Analysis"
        Me.cmdFailure.UseVisualStyleBackColor = False
        '
        '_lblMidStrain_5
        '
        Me._lblMidStrain_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblMidStrain_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblMidStrain_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMidStrain_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMidStrain_5.Location = New System.Drawing.Point(632, 83)
        Me._lblMidStrain_5.Name = "_lblMidStrain_5"
        Me._lblMidStrain_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMidStrain_5.Size = New System.Drawing.Size(90, 25)
        Me._lblMidStrain_5.TabIndex = 20
        Me._lblMidStrain_5.Text = "Kxy (1/m)"
        Me._lblMidStrain_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMidStrain_4
        '
        Me._lblMidStrain_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblMidStrain_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblMidStrain_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMidStrain_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMidStrain_4.Location = New System.Drawing.Point(543, 83)
        Me._lblMidStrain_4.Name = "_lblMidStrain_4"
        Me._lblMidStrain_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMidStrain_4.Size = New System.Drawing.Size(90, 25)
        Me._lblMidStrain_4.TabIndex = 21
        Me._lblMidStrain_4.Text = "Ky (1/m)"
        Me._lblMidStrain_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMidStrain_3
        '
        Me._lblMidStrain_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblMidStrain_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblMidStrain_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMidStrain_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMidStrain_3.Location = New System.Drawing.Point(454, 83)
        Me._lblMidStrain_3.Name = "_lblMidStrain_3"
        Me._lblMidStrain_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMidStrain_3.Size = New System.Drawing.Size(90, 25)
        Me._lblMidStrain_3.TabIndex = 22
        Me._lblMidStrain_3.Text = "Kx (1/m)"
        Me._lblMidStrain_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMidStrain_2
        '
        Me._lblMidStrain_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblMidStrain_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblMidStrain_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMidStrain_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMidStrain_2.Location = New System.Drawing.Point(365, 83)
        Me._lblMidStrain_2.Name = "_lblMidStrain_2"
        Me._lblMidStrain_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMidStrain_2.Size = New System.Drawing.Size(90, 25)
        Me._lblMidStrain_2.TabIndex = 23
        Me._lblMidStrain_2.Text = "Gamma xy"
        Me._lblMidStrain_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMidStrain_1
        '
        Me._lblMidStrain_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblMidStrain_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblMidStrain_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMidStrain_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMidStrain_1.Location = New System.Drawing.Point(276, 83)
        Me._lblMidStrain_1.Name = "_lblMidStrain_1"
        Me._lblMidStrain_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMidStrain_1.Size = New System.Drawing.Size(90, 25)
        Me._lblMidStrain_1.TabIndex = 24
        Me._lblMidStrain_1.Text = "E0 y"
        Me._lblMidStrain_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMidStrain_0
        '
        Me._lblMidStrain_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblMidStrain_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblMidStrain_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMidStrain_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMidStrain_0.Location = New System.Drawing.Point(187, 83)
        Me._lblMidStrain_0.Name = "_lblMidStrain_0"
        Me._lblMidStrain_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMidStrain_0.Size = New System.Drawing.Size(90, 25)
        Me._lblMidStrain_0.TabIndex = 25
        Me._lblMidStrain_0.Text = "E0 x "
        Me._lblMidStrain_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(11, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(177, 49)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Force resultants on laminate"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblVector_1
        '
        Me._lblVector_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblVector_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblVector_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblVector_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me._lblVector_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblVector_1.Location = New System.Drawing.Point(11, 83)
        Me._lblVector_1.Name = "_lblVector_1"
        Me._lblVector_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblVector_1.Size = New System.Drawing.Size(177, 49)
        Me._lblVector_1.TabIndex = 28
        Me._lblVector_1.Text = "Mid-plane (micro) strains and curvatures "
        Me._lblVector_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblForce_0
        '
        Me._lblForce_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblForce_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblForce_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblForce_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblForce_0.Location = New System.Drawing.Point(187, 27)
        Me._lblForce_0.Name = "_lblForce_0"
        Me._lblForce_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblForce_0.Size = New System.Drawing.Size(90, 25)
        Me._lblForce_0.TabIndex = 46
        Me._lblForce_0.Text = "Nx(MN/m)"
        Me._lblForce_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblForce_1
        '
        Me._lblForce_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblForce_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblForce_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblForce_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblForce_1.Location = New System.Drawing.Point(276, 27)
        Me._lblForce_1.Name = "_lblForce_1"
        Me._lblForce_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblForce_1.Size = New System.Drawing.Size(90, 25)
        Me._lblForce_1.TabIndex = 45
        Me._lblForce_1.Text = "Ny(MN/m)"
        Me._lblForce_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblForce_2
        '
        Me._lblForce_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblForce_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblForce_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblForce_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblForce_2.Location = New System.Drawing.Point(365, 27)
        Me._lblForce_2.Name = "_lblForce_2"
        Me._lblForce_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblForce_2.Size = New System.Drawing.Size(90, 25)
        Me._lblForce_2.TabIndex = 44
        Me._lblForce_2.Text = "Nxy(MN/m)"
        Me._lblForce_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblForce_3
        '
        Me._lblForce_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblForce_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblForce_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblForce_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblForce_3.Location = New System.Drawing.Point(454, 27)
        Me._lblForce_3.Name = "_lblForce_3"
        Me._lblForce_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblForce_3.Size = New System.Drawing.Size(90, 25)
        Me._lblForce_3.TabIndex = 43
        Me._lblForce_3.Text = "Mx (MN)"
        Me._lblForce_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblForce_4
        '
        Me._lblForce_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblForce_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblForce_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblForce_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblForce_4.Location = New System.Drawing.Point(543, 27)
        Me._lblForce_4.Name = "_lblForce_4"
        Me._lblForce_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblForce_4.Size = New System.Drawing.Size(90, 25)
        Me._lblForce_4.TabIndex = 42
        Me._lblForce_4.Text = "My (MN)"
        Me._lblForce_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblForce_5
        '
        Me._lblForce_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblForce_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblForce_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblForce_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblForce_5.Location = New System.Drawing.Point(632, 27)
        Me._lblForce_5.Name = "_lblForce_5"
        Me._lblForce_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblForce_5.Size = New System.Drawing.Size(90, 25)
        Me._lblForce_5.TabIndex = 41
        Me._lblForce_5.Text = "Mxy (MN)"
        Me._lblForce_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGoto
        '
        Me.lblGoto.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGoto.ForeColor = System.Drawing.Color.White
        Me.lblGoto.Location = New System.Drawing.Point(545, 374)
        Me.lblGoto.Name = "lblGoto"
        Me.lblGoto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGoto.Size = New System.Drawing.Size(121, 19)
        Me.lblGoto.TabIndex = 35
        Me.lblGoto.Text = "Go to ..."
        Me.lblGoto.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4})
        Me.MenuStrip1.Location = New System.Drawing.Point(551, 277)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(106, 25)
        Me.MenuStrip1.TabIndex = 165
        '
        'ToolStripMenuItem4
        '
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
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(729, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(204, 33)
        Me.Label6.TabIndex = 166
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
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPly.DefaultCellStyle = DataGridViewCellStyle9
        Me.grdPly.Location = New System.Drawing.Point(730, 61)
        Me.grdPly.Name = "grdPly"
        Me.grdPly.ReadOnly = True
        Me.grdPly.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.grdPly.RowHeadersVisible = False
        Me.grdPly.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.grdPly.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.grdPly.RowTemplate.Height = 18
        Me.grdPly.RowTemplate.ReadOnly = True
        Me.grdPly.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPly.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdPly.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPly.ShowEditingIcon = False
        Me.grdPly.Size = New System.Drawing.Size(203, 418)
        Me.grdPly.TabIndex = 167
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
        'grdMatrix
        '
        Me.grdMatrix.AllowUserToAddRows = False
        Me.grdMatrix.AllowUserToDeleteRows = False
        Me.grdMatrix.AllowUserToResizeColumns = False
        Me.grdMatrix.AllowUserToResizeRows = False
        Me.grdMatrix.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdMatrix.ColumnHeadersVisible = False
        Me.grdMatrix.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMatrix.DefaultCellStyle = DataGridViewCellStyle11
        Me.grdMatrix.Location = New System.Drawing.Point(146, 322)
        Me.grdMatrix.Name = "grdMatrix"
        Me.grdMatrix.ReadOnly = True
        Me.grdMatrix.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.grdMatrix.RowHeadersVisible = False
        Me.grdMatrix.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        Me.grdMatrix.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.grdMatrix.RowTemplate.Height = 40
        Me.grdMatrix.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMatrix.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grdMatrix.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMatrix.ShowEditingIcon = False
        Me.grdMatrix.Size = New System.Drawing.Size(330, 160)
        Me.grdMatrix.TabIndex = 168
        '
        'Column1
        '
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 110
        '
        'Column2
        '
        Me.Column2.Frozen = True
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 110
        '
        'Column3
        '
        Me.Column3.Frozen = True
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 110
        '
        'lblMatrixTop
        '
        Me.lblMatrixTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblMatrixTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMatrixTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMatrixTop.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMatrixTop.Location = New System.Drawing.Point(19, 258)
        Me.lblMatrixTop.Name = "lblMatrixTop"
        Me.lblMatrixTop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMatrixTop.Size = New System.Drawing.Size(457, 29)
        Me.lblMatrixTop.TabIndex = 169
        Me.lblMatrixTop.Text = "Stress state"
        Me.lblMatrixTop.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblMatrix0
        '
        Me.lblMatrix0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblMatrix0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMatrix0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMatrix0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMatrix0.Location = New System.Drawing.Point(148, 286)
        Me.lblMatrix0.Name = "lblMatrix0"
        Me.lblMatrix0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMatrix0.Size = New System.Drawing.Size(110, 40)
        Me.lblMatrix0.TabIndex = 171
        Me.lblMatrix0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMatrix1
        '
        Me.lblMatrix1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblMatrix1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMatrix1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMatrix1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMatrix1.Location = New System.Drawing.Point(257, 286)
        Me.lblMatrix1.Name = "lblMatrix1"
        Me.lblMatrix1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMatrix1.Size = New System.Drawing.Size(110, 40)
        Me.lblMatrix1.TabIndex = 172
        Me.lblMatrix1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMatrix2
        '
        Me.lblMatrix2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblMatrix2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMatrix2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMatrix2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMatrix2.Location = New System.Drawing.Point(366, 286)
        Me.lblMatrix2.Name = "lblMatrix2"
        Me.lblMatrix2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMatrix2.Size = New System.Drawing.Size(110, 40)
        Me.lblMatrix2.TabIndex = 173
        Me.lblMatrix2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(19, 286)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(130, 40)
        Me.Label4.TabIndex = 174
        Me.Label4.Text = "Location through the thickness"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(19, 325)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(130, 40)
        Me.Label5.TabIndex = 175
        Me.Label5.Text = "Top"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(19, 364)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(130, 40)
        Me.Label7.TabIndex = 176
        Me.Label7.Text = "Middle"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(19, 403)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(130, 40)
        Me.Label8.TabIndex = 177
        Me.Label8.Text = "Bottom"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(19, 442)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(130, 40)
        Me.Label9.TabIndex = 178
        Me.Label9.Text = "Average over laminate"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtForceResultant0
        '
        Me.txtForceResultant0.AcceptsReturn = True
        Me.txtForceResultant0.BackColor = System.Drawing.Color.White
        Me.txtForceResultant0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtForceResultant0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtForceResultant0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtForceResultant0.Location = New System.Drawing.Point(187, 51)
        Me.txtForceResultant0.MaxLength = 0
        Me.txtForceResultant0.Multiline = True
        Me.txtForceResultant0.Name = "txtForceResultant0"
        Me.txtForceResultant0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtForceResultant0.Size = New System.Drawing.Size(90, 25)
        Me.txtForceResultant0.TabIndex = 179
        Me.txtForceResultant0.Text = "0"
        '
        'txtForceResultant1
        '
        Me.txtForceResultant1.AcceptsReturn = True
        Me.txtForceResultant1.BackColor = System.Drawing.Color.White
        Me.txtForceResultant1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtForceResultant1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtForceResultant1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtForceResultant1.Location = New System.Drawing.Point(276, 51)
        Me.txtForceResultant1.MaxLength = 0
        Me.txtForceResultant1.Multiline = True
        Me.txtForceResultant1.Name = "txtForceResultant1"
        Me.txtForceResultant1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtForceResultant1.Size = New System.Drawing.Size(90, 25)
        Me.txtForceResultant1.TabIndex = 180
        Me.txtForceResultant1.Text = "0"
        '
        'txtForceResultant3
        '
        Me.txtForceResultant3.AcceptsReturn = True
        Me.txtForceResultant3.BackColor = System.Drawing.Color.White
        Me.txtForceResultant3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtForceResultant3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtForceResultant3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtForceResultant3.Location = New System.Drawing.Point(454, 51)
        Me.txtForceResultant3.MaxLength = 0
        Me.txtForceResultant3.Multiline = True
        Me.txtForceResultant3.Name = "txtForceResultant3"
        Me.txtForceResultant3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtForceResultant3.Size = New System.Drawing.Size(90, 25)
        Me.txtForceResultant3.TabIndex = 181
        Me.txtForceResultant3.Text = "0"
        '
        'txtForceResultant4
        '
        Me.txtForceResultant4.AcceptsReturn = True
        Me.txtForceResultant4.BackColor = System.Drawing.Color.White
        Me.txtForceResultant4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtForceResultant4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtForceResultant4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtForceResultant4.Location = New System.Drawing.Point(543, 51)
        Me.txtForceResultant4.MaxLength = 0
        Me.txtForceResultant4.Multiline = True
        Me.txtForceResultant4.Name = "txtForceResultant4"
        Me.txtForceResultant4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtForceResultant4.Size = New System.Drawing.Size(90, 25)
        Me.txtForceResultant4.TabIndex = 182
        Me.txtForceResultant4.Text = "0"
        '
        'txtForceResultant5
        '
        Me.txtForceResultant5.AcceptsReturn = True
        Me.txtForceResultant5.BackColor = System.Drawing.Color.White
        Me.txtForceResultant5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtForceResultant5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtForceResultant5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtForceResultant5.Location = New System.Drawing.Point(632, 51)
        Me.txtForceResultant5.MaxLength = 0
        Me.txtForceResultant5.Multiline = True
        Me.txtForceResultant5.Name = "txtForceResultant5"
        Me.txtForceResultant5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtForceResultant5.Size = New System.Drawing.Size(90, 25)
        Me.txtForceResultant5.TabIndex = 183
        Me.txtForceResultant5.Text = "0"
        '
        'txtForceResultant2
        '
        Me.txtForceResultant2.AcceptsReturn = True
        Me.txtForceResultant2.BackColor = System.Drawing.Color.White
        Me.txtForceResultant2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtForceResultant2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtForceResultant2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtForceResultant2.Location = New System.Drawing.Point(365, 51)
        Me.txtForceResultant2.MaxLength = 0
        Me.txtForceResultant2.Multiline = True
        Me.txtForceResultant2.Name = "txtForceResultant2"
        Me.txtForceResultant2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtForceResultant2.Size = New System.Drawing.Size(90, 25)
        Me.txtForceResultant2.TabIndex = 184
        Me.txtForceResultant2.Text = "0"
        '
        'txtStrainResultant2
        '
        Me.txtStrainResultant2.AcceptsReturn = True
        Me.txtStrainResultant2.BackColor = System.Drawing.Color.White
        Me.txtStrainResultant2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrainResultant2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStrainResultant2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStrainResultant2.Location = New System.Drawing.Point(365, 107)
        Me.txtStrainResultant2.MaxLength = 0
        Me.txtStrainResultant2.Multiline = True
        Me.txtStrainResultant2.Name = "txtStrainResultant2"
        Me.txtStrainResultant2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStrainResultant2.Size = New System.Drawing.Size(90, 25)
        Me.txtStrainResultant2.TabIndex = 190
        '
        'txtStrainResultant5
        '
        Me.txtStrainResultant5.AcceptsReturn = True
        Me.txtStrainResultant5.BackColor = System.Drawing.Color.White
        Me.txtStrainResultant5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrainResultant5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStrainResultant5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStrainResultant5.Location = New System.Drawing.Point(632, 107)
        Me.txtStrainResultant5.MaxLength = 0
        Me.txtStrainResultant5.Multiline = True
        Me.txtStrainResultant5.Name = "txtStrainResultant5"
        Me.txtStrainResultant5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStrainResultant5.Size = New System.Drawing.Size(90, 25)
        Me.txtStrainResultant5.TabIndex = 189
        '
        'txtStrainResultant4
        '
        Me.txtStrainResultant4.AcceptsReturn = True
        Me.txtStrainResultant4.BackColor = System.Drawing.Color.White
        Me.txtStrainResultant4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrainResultant4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStrainResultant4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStrainResultant4.Location = New System.Drawing.Point(543, 107)
        Me.txtStrainResultant4.MaxLength = 0
        Me.txtStrainResultant4.Multiline = True
        Me.txtStrainResultant4.Name = "txtStrainResultant4"
        Me.txtStrainResultant4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStrainResultant4.Size = New System.Drawing.Size(90, 25)
        Me.txtStrainResultant4.TabIndex = 188
        '
        'txtStrainResultant3
        '
        Me.txtStrainResultant3.AcceptsReturn = True
        Me.txtStrainResultant3.BackColor = System.Drawing.Color.White
        Me.txtStrainResultant3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrainResultant3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStrainResultant3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStrainResultant3.Location = New System.Drawing.Point(454, 107)
        Me.txtStrainResultant3.MaxLength = 0
        Me.txtStrainResultant3.Multiline = True
        Me.txtStrainResultant3.Name = "txtStrainResultant3"
        Me.txtStrainResultant3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStrainResultant3.Size = New System.Drawing.Size(90, 25)
        Me.txtStrainResultant3.TabIndex = 187
        '
        'txtStrainResultant1
        '
        Me.txtStrainResultant1.AcceptsReturn = True
        Me.txtStrainResultant1.BackColor = System.Drawing.Color.White
        Me.txtStrainResultant1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrainResultant1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStrainResultant1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStrainResultant1.Location = New System.Drawing.Point(276, 107)
        Me.txtStrainResultant1.MaxLength = 0
        Me.txtStrainResultant1.Multiline = True
        Me.txtStrainResultant1.Name = "txtStrainResultant1"
        Me.txtStrainResultant1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStrainResultant1.Size = New System.Drawing.Size(90, 25)
        Me.txtStrainResultant1.TabIndex = 186
        '
        'txtStrainResultant0
        '
        Me.txtStrainResultant0.AcceptsReturn = True
        Me.txtStrainResultant0.BackColor = System.Drawing.Color.White
        Me.txtStrainResultant0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrainResultant0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStrainResultant0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStrainResultant0.Location = New System.Drawing.Point(187, 107)
        Me.txtStrainResultant0.MaxLength = 0
        Me.txtStrainResultant0.Multiline = True
        Me.txtStrainResultant0.Name = "txtStrainResultant0"
        Me.txtStrainResultant0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStrainResultant0.Size = New System.Drawing.Size(90, 25)
        Me.txtStrainResultant0.TabIndex = 185
        '
        'optCoordinates0
        '
        Me.optCoordinates0.AutoSize = True
        Me.optCoordinates0.ForeColor = System.Drawing.Color.Black
        Me.optCoordinates0.Location = New System.Drawing.Point(17, 17)
        Me.optCoordinates0.Name = "optCoordinates0"
        Me.optCoordinates0.Size = New System.Drawing.Size(148, 21)
        Me.optCoordinates0.TabIndex = 151
        Me.optCoordinates0.Text = "Global coordinates"
        Me.optCoordinates0.UseVisualStyleBackColor = True
        '
        'optCoordinates1
        '
        Me.optCoordinates1.AutoSize = True
        Me.optCoordinates1.ForeColor = System.Drawing.Color.Black
        Me.optCoordinates1.Location = New System.Drawing.Point(16, 40)
        Me.optCoordinates1.Name = "optCoordinates1"
        Me.optCoordinates1.Size = New System.Drawing.Size(141, 21)
        Me.optCoordinates1.TabIndex = 152
        Me.optCoordinates1.Text = "Local coordinates"
        Me.optCoordinates1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optCoordinates1)
        Me.GroupBox1.Controls.Add(Me.optCoordinates0)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(385, 159)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(181, 64)
        Me.GroupBox1.TabIndex = 192
        Me.GroupBox1.TabStop = False
        '
        'optViewOpt0
        '
        Me.optViewOpt0.AutoSize = True
        Me.optViewOpt0.ForeColor = System.Drawing.Color.Black
        Me.optViewOpt0.Location = New System.Drawing.Point(17, 17)
        Me.optViewOpt0.Name = "optViewOpt0"
        Me.optViewOpt0.Size = New System.Drawing.Size(69, 21)
        Me.optViewOpt0.TabIndex = 151
        Me.optViewOpt0.Text = "Stress"
        Me.optViewOpt0.UseVisualStyleBackColor = True
        '
        'optViewOpt1
        '
        Me.optViewOpt1.AutoSize = True
        Me.optViewOpt1.ForeColor = System.Drawing.Color.Black
        Me.optViewOpt1.Location = New System.Drawing.Point(16, 40)
        Me.optViewOpt1.Name = "optViewOpt1"
        Me.optViewOpt1.Size = New System.Drawing.Size(66, 21)
        Me.optViewOpt1.TabIndex = 152
        Me.optViewOpt1.Text = "Strain"
        Me.optViewOpt1.UseVisualStyleBackColor = True
        '
        'frameOutputForce
        '
        Me.frameOutputForce.Controls.Add(Me.optViewOpt1)
        Me.frameOutputForce.Controls.Add(Me.optViewOpt0)
        Me.frameOutputForce.ForeColor = System.Drawing.Color.Black
        Me.frameOutputForce.Location = New System.Drawing.Point(225, 159)
        Me.frameOutputForce.Name = "frameOutputForce"
        Me.frameOutputForce.Size = New System.Drawing.Size(154, 64)
        Me.frameOutputForce.TabIndex = 191
        Me.frameOutputForce.TabStop = False
        Me.frameOutputForce.Text = "Output options"
        '
        'optInputForceOption0
        '
        Me.optInputForceOption0.AutoSize = True
        Me.optInputForceOption0.ForeColor = System.Drawing.Color.Black
        Me.optInputForceOption0.Location = New System.Drawing.Point(17, 17)
        Me.optInputForceOption0.Name = "optInputForceOption0"
        Me.optInputForceOption0.Size = New System.Drawing.Size(72, 21)
        Me.optInputForceOption0.TabIndex = 151
        Me.optInputForceOption0.Text = "Forces"
        Me.optInputForceOption0.UseVisualStyleBackColor = True
        '
        'optInputForceOption1
        '
        Me.optInputForceOption1.AutoSize = True
        Me.optInputForceOption1.ForeColor = System.Drawing.Color.Black
        Me.optInputForceOption1.Location = New System.Drawing.Point(16, 40)
        Me.optInputForceOption1.Name = "optInputForceOption1"
        Me.optInputForceOption1.Size = New System.Drawing.Size(73, 21)
        Me.optInputForceOption1.TabIndex = 152
        Me.optInputForceOption1.Text = "Strains"
        Me.optInputForceOption1.UseVisualStyleBackColor = True
        '
        'frameForceOption
        '
        Me.frameForceOption.Controls.Add(Me.optInputForceOption1)
        Me.frameForceOption.Controls.Add(Me.optInputForceOption0)
        Me.frameForceOption.ForeColor = System.Drawing.Color.Black
        Me.frameForceOption.Location = New System.Drawing.Point(28, 159)
        Me.frameForceOption.Name = "frameForceOption"
        Me.frameForceOption.Size = New System.Drawing.Size(154, 64)
        Me.frameForceOption.TabIndex = 170
        Me.frameForceOption.TabStop = False
        Me.frameForceOption.Text = "Input option"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(543, 270)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(121, 45)
        Me.Button1.TabIndex = 193
        Me.Button1.UseVisualStyleBackColor = False
        '
        'frmDeform
        '
        Me.AcceptButton = Me.cmdEnter
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1000, 650)
        Me.ControlBox = False
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.frameOutputForce)
        Me.Controls.Add(Me.txtStrainResultant2)
        Me.Controls.Add(Me.txtStrainResultant5)
        Me.Controls.Add(Me.txtStrainResultant4)
        Me.Controls.Add(Me.txtStrainResultant3)
        Me.Controls.Add(Me.txtStrainResultant1)
        Me.Controls.Add(Me.txtStrainResultant0)
        Me.Controls.Add(Me.txtForceResultant2)
        Me.Controls.Add(Me.txtForceResultant5)
        Me.Controls.Add(Me.txtForceResultant4)
        Me.Controls.Add(Me.txtForceResultant3)
        Me.Controls.Add(Me.txtForceResultant1)
        Me.Controls.Add(Me.txtForceResultant0)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblMatrix2)
        Me.Controls.Add(Me.lblMatrix1)
        Me.Controls.Add(Me.lblMatrix0)
        Me.Controls.Add(Me.frameForceOption)
        Me.Controls.Add(Me.lblMatrixTop)
        Me.Controls.Add(Me.grdMatrix)
        Me.Controls.Add(Me.grdPly)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.hlpDefform)
        Me.Controls.Add(Me.hlpStrainInput)
        Me.Controls.Add(Me.cmdElastic)
        Me.Controls.Add(Me.cmdEnter)
        Me.Controls.Add(Me.cmdFailure)
        Me.Controls.Add(Me._lblMidStrain_5)
        Me.Controls.Add(Me._lblMidStrain_4)
        Me.Controls.Add(Me._lblMidStrain_3)
        Me.Controls.Add(Me._lblMidStrain_2)
        Me.Controls.Add(Me._lblMidStrain_1)
        Me.Controls.Add(Me._lblMidStrain_0)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me._lblVector_1)
        Me.Controls.Add(Me._lblForce_0)
        Me.Controls.Add(Me._lblForce_1)
        Me.Controls.Add(Me._lblForce_2)
        Me.Controls.Add(Me._lblForce_3)
        Me.Controls.Add(Me._lblForce_4)
        Me.Controls.Add(Me._lblForce_5)
        Me.Controls.Add(Me.lblGoto)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeform"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.grdPly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMatrix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.frameOutputForce.ResumeLayout(False)
        Me.frameOutputForce.PerformLayout()
        Me.frameForceOption.ResumeLayout(False)
        Me.frameForceOption.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFixed1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFixed2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFixed3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFixed4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFixed5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFixed6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuE1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuE2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuE3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuE4 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grdPly As System.Windows.Forms.DataGridView
    Friend WithEvents grdMatrix As System.Windows.Forms.DataGridView
    Public WithEvents lblMatrixTop As System.Windows.Forms.Label
    Public WithEvents lblMatrix0 As System.Windows.Forms.Label
    Public WithEvents lblMatrix1 As System.Windows.Forms.Label
    Public WithEvents lblMatrix2 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents txtForceResultant0 As System.Windows.Forms.TextBox
    Public WithEvents txtForceResultant1 As System.Windows.Forms.TextBox
    Public WithEvents txtForceResultant3 As System.Windows.Forms.TextBox
    Public WithEvents txtForceResultant4 As System.Windows.Forms.TextBox
    Public WithEvents txtForceResultant5 As System.Windows.Forms.TextBox
    Public WithEvents txtForceResultant2 As System.Windows.Forms.TextBox
    Public WithEvents txtStrainResultant2 As System.Windows.Forms.TextBox
    Public WithEvents txtStrainResultant5 As System.Windows.Forms.TextBox
    Public WithEvents txtStrainResultant4 As System.Windows.Forms.TextBox
    Public WithEvents txtStrainResultant3 As System.Windows.Forms.TextBox
    Public WithEvents txtStrainResultant1 As System.Windows.Forms.TextBox
    Public WithEvents txtStrainResultant0 As System.Windows.Forms.TextBox
    Friend WithEvents optCoordinates0 As System.Windows.Forms.RadioButton
    Friend WithEvents optCoordinates1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optViewOpt0 As System.Windows.Forms.RadioButton
    Friend WithEvents optViewOpt1 As System.Windows.Forms.RadioButton
    Friend WithEvents frameOutputForce As System.Windows.Forms.GroupBox
    Friend WithEvents optInputForceOption0 As System.Windows.Forms.RadioButton
    Friend WithEvents optInputForceOption1 As System.Windows.Forms.RadioButton
    Friend WithEvents frameForceOption As System.Windows.Forms.GroupBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PlyNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Angle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Thickness As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
