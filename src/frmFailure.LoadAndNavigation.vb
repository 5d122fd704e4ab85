' Sets up the failure-analysis form and moves the user between it and the other analysis forms.
' The load handler sizes the window, fills the ply grid from the shared ply arrays, removes the
' window chrome and picks default options. Form_Refresh rewrites the same grid from those arrays
' and clears the output stress boxes, so it can be called again after the laminate changes. The
' load handler exits early when there are no plies, which skips the caption, the Initialising
' reset and the default option selections.
Option Strict Off
Option Explicit On

Partial Friend Class frmFailure
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Declared WithEvents so that Handles clauses can attach to them, as cmdDeform1 and
	''' cmdElastic1 do below.
	''' </summary>
	Public WithEvents frameCriterion As System.Windows.Forms.GroupBox
	Public WithEvents optCriterion4 As System.Windows.Forms.RadioButton
	Public WithEvents optCriterion3 As System.Windows.Forms.RadioButton
	Public WithEvents optCriterion2 As System.Windows.Forms.RadioButton
	Public WithEvents optCriterion1 As System.Windows.Forms.RadioButton
	Public WithEvents optCriterion0 As System.Windows.Forms.RadioButton
	Public WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
	Public WithEvents hlpBFSCrit As System.Windows.Forms.Button
	Public WithEvents hlpEquivalentHole As System.Windows.Forms.Button
	Public WithEvents hlpCountersunkHole As System.Windows.Forms.Button
	Public WithEvents hlpFilledHole As System.Windows.Forms.Button
	Public WithEvents hlpStrInput As System.Windows.Forms.Button
	Public WithEvents label6_0 As System.Windows.Forms.Label
	Public WithEvents label6_2 As System.Windows.Forms.Label
	Public WithEvents label6_3 As System.Windows.Forms.Label
	Public WithEvents label6_1 As System.Windows.Forms.Label
	Public WithEvents labelFailureStressPattern As System.Windows.Forms.Label
	Public WithEvents cmdCalculate1 As System.Windows.Forms.Button
	Public WithEvents cmdEnterHighlightedPlyStrength1 As System.Windows.Forms.Button
	Public WithEvents cmdEnterAllPlyStrengths1 As System.Windows.Forms.Button
	Public WithEvents hlpEnterStr1 As System.Windows.Forms.Button
	Public WithEvents hlpFailform1 As System.Windows.Forms.Button
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents cmdDeform1 As System.Windows.Forms.Button
	Public WithEvents cmdElastic1 As System.Windows.Forms.Button
	Public WithEvents txtParameter2 As System.Windows.Forms.TextBox
	Public WithEvents Button1 As System.Windows.Forms.Button
	
	Private Sub frmFailure_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		'UPGRADE_WARNING: The form frmFailure has a border style which is not supported by this OS version. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="8BD21D10-EC42-11CE-9E0D-00AA006002F3"'
		
		F_MaxAngle = 15.1
		
		picBFCompressive.Left = 310
		picBFCompressive.Top = 105
		
		Me.Height = 650
		Me.Width = 1000
		
		F_Msgs = True
		
		' Show runs before the ply-count check, so the form appears even when there are no plies
		' to list.
		Me.Show()
		
		' With zero plies the rest of the handler is skipped, including grid sizing, the caption
		' and the default options.
		If G_NumberOfPlies = 0 Then Exit Sub
		
		' Rows are sized to the maximum and not the current count, so Form_Refresh can blank every
		' row up to G_MaxNumberOfPlies without going out of range.
		grdPly.RowCount = G_MaxNumberOfPlies
		' The four fractions add up to 1.0 (0.11 + 0.2 + 0.3 + 0.39), so the columns together span
		' the grid width.
		grdPly.Columns(0).Width = 0.11 * grdPly.Width
		grdPly.Columns(1).Width = 0.2 * grdPly.Width
		grdPly.Columns(2).Width = 0.3 * grdPly.Width
		grdPly.Columns(3).Width = 0.39 * grdPly.Width
		
		Dim n As Short
		grdPly.ClearSelection()
		grdPly.Rows(0).Selected = True
		grdPly.CurrentCell = grdPly.Rows(0).Cells(0)
		
		' The ply arrays are 1-based and grid rows are 0-based, so ply n goes into row n - 1.
		For n = 1 To G_NumberOfPlies
			grdPly.Rows(n - 1).Cells(0).Value = n
			grdPly.Rows(n - 1).Cells(1).Value = G_PlyAngle(n)
			' Thickness is shown multiplied by 1000, so a stored 0.000125 appears as 0.125.
			grdPly.Rows(n - 1).Cells(2).Value = G_PlyThickness(n) * 1000.0#
			grdPly.Rows(n - 1).Cells(3).Value = ""
		Next n
		
		'UPGRADE_ISSUE: vbComponentType property is not supported. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF5815B-F54B-4DB9-AB26-9BA26CC45D8C"'
		MaximizeBox = False
		'UPGRADE_ISSUE: vbComponentType property is not supported. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF5815B-F54B-4DB9-AB26-9BA26CC45D8C"'
		MinimizeBox = False
		'UPGRADE_ISSUE: vbComponentType property is not supported. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF5815B-F54B-4DB9-AB26-9BA26CC45D8C"'
		ControlBox = False
		'UPGRADE_ISSUE: vbComponentType property is not supported. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0AF5815B-F54B-4DB9-AB26-9BA26CC45D8C"'
		Me.Text = ""
		'UPGRADE_WARNING: Form property frmFailure.BorderStyle has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="87B4C48D-027E-43BC-9D0E-2080518EEE12"'
		FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		MDICSM.Text = "Composite Compressive Strength Modeller: Failure analysis"
		Initialising = False
		
		' These defaults are set after Initialising is cleared, so any code that reads that flag
		' while they change sees it as False.
		optCriterion0.Checked = True
		optGeometry2.Checked = True
		optOutputStress0.Checked = True
		optUnnotch0.Checked = True
		
	End Sub
	
	Public Sub Form_Refresh()
		
		Dim n As Short
		
		For n = 1 To G_NumberOfPlies
			
			grdPly.Rows(n - 1).Cells(1).Value = G_PlyAngle(n)
			grdPly.Rows(n - 1).Cells(2).Value = G_PlyThickness(n) * 1000.0#
			grdPly.Rows(n - 1).Cells(3).Value = ""
			
			grdPly.Rows(n - 1).Cells(0).Value = n
			
		Next n
		
		' Blanks leftover rows when the ply count has shrunk. With zero plies the first loop does
		' nothing and this loop blanks every row.
		For n = G_NumberOfPlies + 1 To G_MaxNumberOfPlies
			
			grdPly.Rows(n - 1).Cells(0).Value = ""
			grdPly.Rows(n - 1).Cells(1).Value = ""
			grdPly.Rows(n - 1).Cells(2).Value = ""
			grdPly.Rows(n - 1).Cells(3).Value = ""
			
		Next n
		
		grdOutputStresses0.Text = ""
		grdOutputStresses1.Text = ""
		grdOutputStresses2.Text = ""
		grdOutputStresses3.Text = ""
		grdOutputStresses4.Text = ""
		grdOutputStresses5.Text = ""
		
		' Moves the selection back to the first row, as the load handler does, so the selection
		' never points at a blanked row.
		grdPly.ClearSelection()
		grdPly.Rows(0).Selected = True
		grdPly.CurrentCell = grdPly.Rows(0).Cells(0)
		
		' The input parameters are refilled only when the BF_COMPRESSIVE failure option is active.
		If G_OptLaminaFailure = BF_COMPRESSIVE Then Fill_BFInputParas_Nozeros()
		grdPly.Focus()
		
	End Sub
	
	Private Sub cmdDatabase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDatabase.Click
		frmDbFail.Show()
	End Sub
	
	Private Sub cmdDeform_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeform.Click, cmdDeform1.Click
		' The form is hidden rather than closed, so its controls and values are kept for when it
		' is shown again.
		Me.Hide()
		frmDeform.Show()
	End Sub
	
	Private Sub cmdElastic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdElastic.Click, cmdElastic1.Click
		
		Me.Hide()
		' The main window caption is changed before the elastic form is shown. The deformation
		' handler leaves the caption unchanged.
		MDICSM.Text = "Composite Compressive Strength Modeller: Geometry and elastic analysis"
		'UPGRADE_ISSUE: vbComponentType property is not supported. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="5014C1F6-FDE7-4BE6-AA34-6B35BBFF560F"'
		frmElastic.Show()
		
	End Sub
	
End Class
