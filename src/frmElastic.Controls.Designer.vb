Partial Class frmElastic
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Friend WithEvents MenuDataformat As System.Windows.Forms.ToolStripMenuItem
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
	Public WithEvents cmdDelete As System.Windows.Forms.Button
	Public WithEvents cmdCopy As System.Windows.Forms.Button
	Public WithEvents cmdCut As System.Windows.Forms.Button
	Public WithEvents Current0 As System.Windows.Forms.Button
	Public WithEvents Current45 As System.Windows.Forms.Button
	Public WithEvents Current90 As System.Windows.Forms.Button
	Public WithEvents CurrentMinus45 As System.Windows.Forms.Button
	Public WithEvents NextMinus45 As System.Windows.Forms.Button
	Public WithEvents Next90 As System.Windows.Forms.Button
	Public WithEvents Next45 As System.Windows.Forms.Button
	Public WithEvents Next0 As System.Windows.Forms.Button
	Public WithEvents PrevMinus45 As System.Windows.Forms.Button
	Public WithEvents Prev90 As System.Windows.Forms.Button
	Public WithEvents Prev45 As System.Windows.Forms.Button
	Public WithEvents Prev0 As System.Windows.Forms.Button
	Public WithEvents txtplyinfo0 As System.Windows.Forms.TextBox
	Public WithEvents txtplyinfo1 As System.Windows.Forms.TextBox
	Public WithEvents txtplyinfo2 As System.Windows.Forms.TextBox
	Public WithEvents LabelUniInfo0 As System.Windows.Forms.Label
	Public WithEvents lblUniInfo1 As System.Windows.Forms.Label
	Public WithEvents lblUniInfo2 As System.Windows.Forms.Label
	Public WithEvents lblPlyProperty0 As System.Windows.Forms.Label
	Public WithEvents lblPlyProperty1 As System.Windows.Forms.Label
	Public WithEvents lblPlyProperty2 As System.Windows.Forms.Label
	Public WithEvents lblPlyProperty3 As System.Windows.Forms.Label
	Public WithEvents lblPlyProperty4 As System.Windows.Forms.Label
	Public WithEvents txtPlyProperty0 As System.Windows.Forms.TextBox
	Public WithEvents txtPlyProperty1 As System.Windows.Forms.TextBox
	Public WithEvents txtPlyProperty2 As System.Windows.Forms.TextBox
	Public WithEvents txtPlyProperty3 As System.Windows.Forms.TextBox
	Public WithEvents txtPlyProperty4 As System.Windows.Forms.TextBox
	Public WithEvents txtEngConst0 As System.Windows.Forms.TextBox
	Public WithEvents txtEngConst1 As System.Windows.Forms.TextBox
	Public WithEvents txtEngConst3 As System.Windows.Forms.TextBox
	Public WithEvents txtEngConst4 As System.Windows.Forms.TextBox
	Public WithEvents txtEngConst5 As System.Windows.Forms.TextBox
	Public WithEvents txtEngConst2 As System.Windows.Forms.TextBox
	Public WithEvents lblEngConst0 As System.Windows.Forms.Label
	Public WithEvents lblEngConst1 As System.Windows.Forms.Label
	Public WithEvents lblEngConst2 As System.Windows.Forms.Label
	Public WithEvents lblEngConst3 As System.Windows.Forms.Label
	Public WithEvents lblEngConst4 As System.Windows.Forms.Label
	Public WithEvents lblEngConst5 As System.Windows.Forms.Label
	Public WithEvents lblInput0 As System.Windows.Forms.Label
	Public WithEvents lblInput2 As System.Windows.Forms.Label
	Public WithEvents lblInput1 As System.Windows.Forms.Label
	Public WithEvents hlpPlyEdit1 As System.Windows.Forms.Button
	Public WithEvents hlpPlyEdit0 As System.Windows.Forms.Button
	Friend WithEvents optPlyPropertyOption0 As System.Windows.Forms.RadioButton
	Friend WithEvents frameEngorOrt As System.Windows.Forms.GroupBox
	Friend WithEvents optPlyPropertyOption1 As System.Windows.Forms.RadioButton
#End Region 
End Class
