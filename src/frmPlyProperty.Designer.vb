<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlyProperty
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
        Me.MdiParent = MDICSM
        MDICSM.Show()
	End Sub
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
	Public WithEvents hlpgrdPlymore As System.Windows.Forms.Button
	Public WithEvents cmdViewStiffness As System.Windows.Forms.Button
	Public WithEvents cmdViewCompliance As System.Windows.Forms.Button
	Public WithEvents cmdExit As System.Windows.Forms.Button
	Public WithEvents lblMatrix As System.Windows.Forms.Label
	Public WithEvents lblUniQbar As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlyProperty))
        Me.hlpgrdPlymore = New System.Windows.Forms.Button
        Me.cmdViewStiffness = New System.Windows.Forms.Button
        Me.cmdViewCompliance = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.lblMatrix = New System.Windows.Forms.Label
        Me.lblUniQbar = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.grdPly = New System.Windows.Forms.DataGridView
        Me.grdMatrix = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grdPlyQbar = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.PlyNumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Angle = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Thickness = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdPly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMatrix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPlyQbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpgrdPlymore
        '
        Me.hlpgrdPlymore.BackColor = System.Drawing.SystemColors.Control
        Me.hlpgrdPlymore.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpgrdPlymore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hlpgrdPlymore.Location = New System.Drawing.Point(88, 227)
        Me.hlpgrdPlymore.Name = "hlpgrdPlymore"
        Me.hlpgrdPlymore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hlpgrdPlymore.Size = New System.Drawing.Size(41, 25)
        Me.hlpgrdPlymore.TabIndex = 10
        Me.hlpgrdPlymore.Text = "?"
        Me.hlpgrdPlymore.UseVisualStyleBackColor = False
        '
        'cmdViewStiffness
        '
        Me.cmdViewStiffness.BackColor = System.Drawing.SystemColors.Control
        Me.cmdViewStiffness.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdViewStiffness.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdViewStiffness.Location = New System.Drawing.Point(24, 50)
        Me.cmdViewStiffness.Name = "cmdViewStiffness"
        Me.cmdViewStiffness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdViewStiffness.Size = New System.Drawing.Size(168, 40)
        Me.cmdViewStiffness.TabIndex = 9
        Me.cmdViewStiffness.Text = "Laminate Stiffness"
        Me.cmdViewStiffness.UseVisualStyleBackColor = False
        '
        'cmdViewCompliance
        '
        Me.cmdViewCompliance.BackColor = System.Drawing.SystemColors.Control
        Me.cmdViewCompliance.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdViewCompliance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdViewCompliance.Location = New System.Drawing.Point(24, 91)
        Me.cmdViewCompliance.Name = "cmdViewCompliance"
        Me.cmdViewCompliance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdViewCompliance.Size = New System.Drawing.Size(168, 40)
        Me.cmdViewCompliance.TabIndex = 8
        Me.cmdViewCompliance.Text = "Laminate Compliance"
        Me.cmdViewCompliance.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(24, 172)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(168, 40)
        Me.cmdExit.TabIndex = 0
        Me.cmdExit.Text = "Back to Elastic Form"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'lblMatrix
        '
        Me.lblMatrix.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblMatrix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMatrix.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMatrix.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMatrix.Location = New System.Drawing.Point(24, 263)
        Me.lblMatrix.Name = "lblMatrix"
        Me.lblMatrix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMatrix.Size = New System.Drawing.Size(540, 29)
        Me.lblMatrix.TabIndex = 4
        Me.lblMatrix.Text = "Laminate stiffness or compliance matrix  (MPa and m)"
        Me.lblMatrix.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblUniQbar
        '
        Me.lblUniQbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblUniQbar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUniQbar.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUniQbar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblUniQbar.Location = New System.Drawing.Point(198, 49)
        Me.lblUniQbar.Name = "lblUniQbar"
        Me.lblUniQbar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUniQbar.Size = New System.Drawing.Size(360, 50)
        Me.lblUniQbar.TabIndex = 2
        Me.lblUniQbar.Text = "Lamina stiffness matrix Qbar in global co-ordinates   (MPa and m)"
        Me.lblUniQbar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(606, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(205, 33)
        Me.Label6.TabIndex = 156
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
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPly.DefaultCellStyle = DataGridViewCellStyle8
        Me.grdPly.Location = New System.Drawing.Point(607, 82)
        Me.grdPly.Name = "grdPly"
        Me.grdPly.ReadOnly = True
        Me.grdPly.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.grdPly.RowHeadersVisible = False
        Me.grdPly.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.grdPly.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.grdPly.RowTemplate.Height = 18
        Me.grdPly.RowTemplate.ReadOnly = True
        Me.grdPly.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPly.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdPly.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPly.ShowEditingIcon = False
        Me.grdPly.Size = New System.Drawing.Size(203, 418)
        Me.grdPly.TabIndex = 159
        '
        'grdMatrix
        '
        Me.grdMatrix.AllowUserToAddRows = False
        Me.grdMatrix.AllowUserToDeleteRows = False
        Me.grdMatrix.AllowUserToResizeColumns = False
        Me.grdMatrix.AllowUserToResizeRows = False
        Me.grdMatrix.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdMatrix.ColumnHeadersVisible = False
        Me.grdMatrix.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.DataGridViewTextBoxColumn1, Me.Column2, Me.Column3, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMatrix.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdMatrix.Location = New System.Drawing.Point(24, 291)
        Me.grdMatrix.Name = "grdMatrix"
        Me.grdMatrix.ReadOnly = True
        Me.grdMatrix.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.grdMatrix.RowHeadersVisible = False
        Me.grdMatrix.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.grdMatrix.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMatrix.RowTemplate.Height = 25
        Me.grdMatrix.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMatrix.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grdMatrix.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMatrix.ShowEditingIcon = False
        Me.grdMatrix.Size = New System.Drawing.Size(540, 153)
        Me.grdMatrix.TabIndex = 160
        '
        'Column1
        '
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 90
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.FillWeight = 39.0!
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "No."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Width = 90
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 90
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 90
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 54.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Angle"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Width = 90
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Thickness"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.Width = 90
        '
        'grdPlyQbar
        '
        Me.grdPlyQbar.AllowUserToAddRows = False
        Me.grdPlyQbar.AllowUserToDeleteRows = False
        Me.grdPlyQbar.AllowUserToResizeColumns = False
        Me.grdPlyQbar.AllowUserToResizeRows = False
        Me.grdPlyQbar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdPlyQbar.ColumnHeadersVisible = False
        Me.grdPlyQbar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPlyQbar.DefaultCellStyle = DataGridViewCellStyle4
        Me.grdPlyQbar.Location = New System.Drawing.Point(197, 98)
        Me.grdPlyQbar.Name = "grdPlyQbar"
        Me.grdPlyQbar.ReadOnly = True
        Me.grdPlyQbar.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.grdPlyQbar.RowHeadersVisible = False
        Me.grdPlyQbar.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me.grdPlyQbar.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdPlyQbar.RowTemplate.Height = 25
        Me.grdPlyQbar.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPlyQbar.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grdPlyQbar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPlyQbar.ShowEditingIcon = False
        Me.grdPlyQbar.Size = New System.Drawing.Size(360, 77)
        Me.grdPlyQbar.TabIndex = 161
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn4.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "No."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn5.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Angle"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.Width = 120
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn6.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Thickness"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4})
        Me.MenuStrip1.Location = New System.Drawing.Point(54, 137)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(106, 25)
        Me.MenuStrip1.TabIndex = 164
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
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(24, 132)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(168, 40)
        Me.Button1.TabIndex = 165
        Me.Button1.UseVisualStyleBackColor = False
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
        'frmPlyProperty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(986, 611)
        Me.ControlBox = False
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.grdPlyQbar)
        Me.Controls.Add(Me.grdMatrix)
        Me.Controls.Add(Me.grdPly)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.hlpgrdPlymore)
        Me.Controls.Add(Me.cmdViewStiffness)
        Me.Controls.Add(Me.cmdViewCompliance)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblMatrix)
        Me.Controls.Add(Me.lblUniQbar)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPlyProperty"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.grdPly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMatrix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPlyQbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents grdPly As System.Windows.Forms.DataGridView
    Friend WithEvents grdMatrix As System.Windows.Forms.DataGridView
    Friend WithEvents grdPlyQbar As System.Windows.Forms.DataGridView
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
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PlyNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Angle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Thickness As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
