Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmElastic
	Inherits System.Windows.Forms.Form

	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents cmdAbout As System.Windows.Forms.Button
	Public WithEvents Button1 As System.Windows.Forms.Button
	Public WithEvents hlpChangeAll As System.Windows.Forms.Button
	
	Sub CalCompliance(ByRef L_StatusStiffness As Short, ByRef L_Stiffness(,) As Double, ByRef L_StatusCompliance As Short, ByRef L_Compliance(,) As Double)
		'++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
		'This subroutine calculates laminate compliance from the laminate stiffness, L_Stiffness (Ref).
		'This subroutine is called by cmdCalculate_Click only (in this module).
		'Called subroutine: MatrxInverse (in MATHS)
		'Calling subroutine: None (a Function)
		'++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
		
		' Note:(1) All compliances (Ref) must be initialised to zero before calling this subroutine or running this subroutine
		'      (2) Here 2 assumptions are made:  (a) shear stint coupling is zero, (b) out-of-plane compliances are zero


		Dim M As Short

		Dim L_StatusMatrix As Short

		
		L_StatusCompliance = 0 'Status not OK at the start
		If (L_StatusStiffness = 0) Then
			MsgBox("Stiffness matrix not calculated yet. Please check")
			Exit Sub
		End If
		'Calculates the inverse of laminate stiffness
		M = 6
		
		Call MATHS.MatrxInverse(M, L_Stiffness, L_Compliance, L_StatusMatrix)
		If (L_StatusMatrix <> 0) Then
			L_StatusCompliance = -1
			Exit Sub 'This statement actually is not needed.
		End If
	End Sub

	Sub CalEngngConsts(ByRef L_StatusStiffness As Short, ByRef L_StatusCompliance As Short, ByRef L_Compliance(,) As Double, ByRef L_TotalThickness As Double, ByRef L_EngngConstant() As Double)
		'++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
		'This subroutine calculates laminate engineering constants from the laminate compliance.
		'This subroutine is called by cmdCalculate_Click only (in this module).
		'Called subroutine: None
		'Calling subroutine: None (a Function)
		'++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

		
		Dim L_Ex, L_Ey, L_Gxy As Double
		Dim L_nyx, L_nxy, L_EFC, L_Eeff As Double
		
		If (L_TotalThickness = 0) Then
			MsgBox(" TotalThickness=0! Please check.")
			Exit Sub
		End If
		
		' Unless both statuses are -1, all G_ values stay 0 and the formulas below run on zeros.
		If (L_StatusStiffness = -1 And L_StatusCompliance = -1) Then
			'This part calculates from L_Compliance
			L_Ex = 1 / L_Compliance(1, 1) / L_TotalThickness
			L_Ey = 1 / L_Compliance(2, 2) / L_TotalThickness
			L_Gxy = 1 / L_Compliance(3, 3) / L_TotalThickness
			' Poisson's ratios are ratios of compliance terms, so the thickness cancels out and is
			' not divided here.
			L_nyx = -L_Compliance(1, 2) / L_Compliance(1, 1)
			L_nxy = -L_Compliance(2, 1) / L_Compliance(2, 2)
		End If
		' Calculates extensional stiffness coefficient
		L_EFC = System.Math.Sqrt(System.Math.Sqrt(L_Ey / L_Ex) - L_nxy + L_Ey / (2 * L_Gxy))
		' A zero L_EFC would make the division below infinite, so E' is set to 0 instead and the
		' other constants are still stored.
		If (MATHS.My_IsEqual(L_EFC, 0, 1.0E-12) = -1) Then
			MsgBox(" Divided by 0 in E'! Physically impossible. Please check the input data. Set E'=0.")
			L_Eeff = 0
		Else
			' Example: Ex = Ey = 100e9, nxy = 0.3, Gxy = 5e9 gives L_EFC = Sqrt(1 - 0.3 + 10) =
			' 3.271, so L_Eeff = Sqrt(2e22) / 3.271 = 4.32e10.
			L_Eeff = System.Math.Sqrt(2 * L_Ey * L_Ex) / L_EFC
		End If
		
		
		'Store all engineering constants
		L_EngngConstant(1) = L_Ex 'E_1 (Pa)
		L_EngngConstant(2) = L_Ey 'E_2
		L_EngngConstant(3) = L_Gxy 'G_12
		L_EngngConstant(4) = L_nyx 'minor Poisson's ratio
		L_EngngConstant(5) = L_nxy 'major Poisson's ratio
		L_EngngConstant(6) = L_Eeff 'Effective stiffness modulus
		
	End Sub
	
	Sub CalStiffness(ByRef L_NumberOfPlies As Short, ByRef L_StatusPlyQbar() As Short, ByRef L_PlyQbar(,,) As Double, ByRef L_TotalThickness As Double, ByRef L_PlyThickness() As Double, ByRef L_JointZCoor() As Double, ByRef L_PlyAngle() As Double, ByRef L_StatusStiffness As Short, ByRef L_Stiffness(,) As Double)
		'++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
		'This subroutine calculates laminate stiffness from the thickness, ply thickness and
		' ply Qbar (stiffness) of all plies.
		'Note: A stiffness of only 4 elements are non-zero in this program because the laminate
		'      is either (a) symmetric, or (b) balance-symmetric.
		'Glossary of variables:
		' L_       Local variables are used
		' _Q, _q   Ply mid-plane stiffness matrix of ply q
		' _Z, _z   Z coordinate of Interface z (in m)
		' _L       Laminate
		'This subroutine is called by cmdCalculate_Click only (in this module).
		'Called subroutine: FormMatrix
		'Calling subroutine: None (a Function)
		'++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
		
		
		Dim z As Short
		Dim q As Short
		
		L_StatusStiffness = 0 'Status not OK at the start
		' Indexed 0 to L_NumberOfPlies so that Z(0) has a slot before ply 1.
		Dim L_SumPlyThickness(L_NumberOfPlies) As Double
		
		If (L_NumberOfPlies = 0) Then
			MsgBox("No data for total number of plies. Please check.")
			L_StatusStiffness = 0
			Exit Sub
		End If
		
		'Calculate total thickness
		L_TotalThickness = 0
		For q = 1 To L_NumberOfPlies
			' Only an exactly zero thickness is rejected. L_TotalThickness is then left partly
			' summed, and the status stays 0.
			If (L_PlyThickness(q) = 0) Then
				MsgBox("Data for ply no" & CStr(q) & " not complete." & vbCr & "If you have typed in the data, don't forget to press 'Save Ply Data' button to save them.")
				GoTo 99
			End If
			L_TotalThickness = L_TotalThickness + L_PlyThickness(q)
		Next q
		'Calculate the absolute ply joint coordinates Z_0...Z_n
		' with the laminate mid-plane z=0, so that Z(0)=-0.5*TotalThickness
		For z = 0 To L_NumberOfPlies
			L_SumPlyThickness(z) = 0
			If (z > 0) Then
				L_SumPlyThickness(z) = 0
				For q = 1 To z
					L_SumPlyThickness(z) = L_SumPlyThickness(z) + L_PlyThickness(q)
				Next q
			End If
			' Z runs from -h/2 to +h/2. Example: plies of 1, 2 and 1 mm give h = 4, so Z(0..3) =
			' -2, -1, 1, 2 mm.
			L_JointZCoor(z) = L_SumPlyThickness(z) - 0.5 * L_TotalThickness
		Next z
		
		' Z(0) must already be set before this call, since FormMatrix receives the joint
		' coordinates.
		Call FormMatrix(L_NumberOfPlies, L_StatusPlyQbar, L_PlyQbar, L_JointZCoor, L_Stiffness)
		L_StatusStiffness = -1
		Exit Sub
		
99: 
		
	End Sub
	
	Private Sub cmdCalculate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCalculate.Click
		'==========================================================================
		'This subroutine does the major calculations in this program.
		'Called subroutines: Fill_PlyProps, CalStiffness, CalCompliance, CalEngngConsts
		'Calling subroutine:
		'==========================================================================
		
		
		Dim p As Short
		Dim tempCurRowIndex As Short
		
		tempCurRowIndex = grdPly.CurrentRow.Index
		' CurrentRow is 0-based while plies run from 1 to G_NumberOfPlies. An index outside that
		' range falls back to ply 1.
		If (tempCurRowIndex + 1 < 1 Or tempCurRowIndex + 1 > G_NumberOfPlies) Then
			tempCurRowIndex = 0
			grdPly.ClearSelection()
			grdPly.Rows(0).Selected = True
			grdPly.CurrentCell = grdPly.Rows(0).Cells(0)
		End If
		Call Fill_PlyProps(tempCurRowIndex + 1)
		
		
		' Every ply must have its Qbar saved first, because the stiffness is summed over all
		' plies.
		For p = 1 To G_NumberOfPlies
			If (G_StatusPlyQbar(p) = 0) Then
				MsgBox("Data has not been Saved for the " & CStr(p) & "-th ply. The laminate stiffness cannot be calculated.")
				Exit Sub
			End If
		Next p
		
		' The order matters: stiffness, then compliance, then constants. Each step returns early
		' unless the one before it set its status.
		Call CalStiffness(G_NumberOfPlies, G_StatusPlyQbar, G_PlyQbar, G_TotalThickness, G_PlyThickness, G_JointZCoor, G_PlyAngle, G_StatusStiffness, G_Stiffness)
		If (G_StatusStiffness = 0) Then
			MsgBox(" Stiffness has not been calculated.")
			Exit Sub
		End If
		' Thickness is kept in m and shown in mm.
		txtTotalThickness.Text = my_Format(G_TotalThickness * 1000, G_DataFormat)
		Call CalCompliance(G_StatusStiffness, G_Stiffness, G_StatusCompliance, G_Compliance)
		If (G_StatusCompliance = 0) Then
			MsgBox(" Compliance has not been calculated.")
			Exit Sub
		End If
		
		Call CalEngngConsts(G_StatusStiffness, G_StatusCompliance, G_Compliance, G_TotalThickness, G_EngngConstant)
		
		' Moduli are divided by 1000 for display. Poisson's ratios are dimensionless and are shown
		' unscaled.
		txtEngConst0.Text = my_Format(G_EngngConstant(1) / 1000, G_DataFormat)
		txtEngConst1.Text = my_Format(G_EngngConstant(2) / 1000, G_DataFormat)
		txtEngConst2.Text = my_Format(G_EngngConstant(3) / 1000, G_DataFormat)
		txtEngConst3.Text = my_Format(G_EngngConstant(4), G_DataFormat)
		txtEngConst4.Text = my_Format(G_EngngConstant(5), G_DataFormat)
		txtEngConst5.Text = my_Format(G_EngngConstant(6) / 1000, G_DataFormat)
		
		'Make the buttons "More>>", "Deformation" & "Failures" enabled
		If (G_StatusStiffness = -1 And G_StatusCompliance = -1) Then
			cmdDeform.Enabled = True
			cmdFailure.Enabled = True
			cmdMore.Enabled = True
			G_StatusStiffCompMid = -1
		End If
		grdPly.Focus()
		'Assign -1 to G_StatusDirty
		G_StatusDirty = -1
		
	End Sub
	
	Private Sub cmdChangeThicknesses_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChangeThicknesses.Click
		'=========================================================================================================
		Dim MaxPlyNumberTemp As Short
		Dim q As Short
		Dim Response As String
		Dim L_ThicknessTemp As Double
		
		
		If (G_NumberOfPlies <= 0) Then Exit Sub
		'Assign MaxPlyNumberTemp
		
		If (G_OptSymmetric = SYMMETRIC) Then 'Symmetric laminate
			' In a symmetric laminate only the first half of the plies, rounded up, is changed.
			' For example, 7 plies gives 4 and 8 plies gives 4.
			If (G_NumberOfPlies Mod 2 = 0) Then
				'For a symmetric laminate of even total number of plies
				MaxPlyNumberTemp = CShort(G_NumberOfPlies / 2)
			Else 'For a symmetric laminate of ODD total number of plies
				MaxPlyNumberTemp = CShort((G_NumberOfPlies + 1) / 2)
			End If
		Else 
			MaxPlyNumberTemp = G_NumberOfPlies
		End If
		
		Response = "Do you really want to change all the ply thicknesses to that of the current ply thickness input box?"
		
		If (txtplyinfo2.Text = "") Then
			MsgBox("Please enter ply thickness.")
			Exit Sub
		ElseIf (VB.Val(txtplyinfo2.Text) <= 0) Then 
			MsgBox("Please enter a positive value for the ply thickness.")
			Exit Sub
		End If
		' Read once before the loop, because the loop rewrites txtplyinfo2 for each ply.
		L_ThicknessTemp = VB.Val(txtplyinfo2.Text) / 1000 'in m
		For q = 1 To MaxPlyNumberTemp
			' For each ply, its stored angle and the new thickness are put into the input boxes.
			' They are then saved through cmdEnter_Click, just as a manual entry would be.
			Call Fill_PlyProps(q)
			txtplyinfo0.Text = CStr(q)
			txtplyinfo1.Text = CStr(G_PlyAngle(q))
			'Change only the thicknesses of Plies_1 to n unless G_OptSymmerty=-1
			txtplyinfo2.Text = CStr(L_ThicknessTemp * 1000)
			cmdEnter_Click(cmdEnter, New System.EventArgs())
		Next q
		
		'Return the focus to Ply No.1
		Call Fill_PlyProps(1)
		txtplyinfo0.Text = CStr(1)
		txtplyinfo1.Text = CStr(G_PlyAngle(1))
		txtplyinfo2.Text = CStr(L_ThicknessTemp * 1000)
		' Row 0 is selected so that the grid matches the ply 1 data now in the input boxes.
		grdPly.ClearSelection()
		grdPly.Rows(0).Selected = True
		grdPly.CurrentCell = grdPly.Rows(0).Cells(0)
		
		
	End Sub
	
	Private Sub cmdDatabase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDatabase.Click
		frmDbProperty.Show()
	End Sub
	
	Private Sub cmdDeform_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeform.Click
		frmDeform.Show()
		' The form is hidden, not closed, so its inputs and results remain when it is shown again.
		Me.Hide()
	End Sub
	
End Class
