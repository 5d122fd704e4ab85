Option Strict Off
Option Explicit On
Partial Friend Class frmFailure
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Handles both enter buttons. The ply number is the 1-based index of the selected grid row.
	''' G_LaminaFailStrength and G_StatusPlyStrength are indexed from 1 by that number.
	''' </summary>
	Private Sub cmdEnterHighlightedPlyStrength_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnterHighlightedPlyStrength.Click, cmdEnterHighlightedPlyStrength1.Click
		Dim errormessage As String
		Dim IPly, J, IPlyx As Short
		Dim MatrixShearStrength, Phibar, Beta As Double
		Dim Z As Short

		'The following macro enters all the default strengths into the SELECTED ply of the laminate

		IPly = CShort(grdPly.CurrentRow.Index + 1)
		' A selected row below the last real ply is not entered. The selection moves back to ply 1
		' and nothing is stored.
		If IPly > G_NumberOfPlies Then
			grdPly.ClearSelection()
			IPly = 1
			grdPly.Rows.Item(IPly - 1).Selected = True
			grdPly.CurrentCell = grdPly.Rows.Item(IPly - 1).Cells(0)
			Exit Sub
		End If

		'If a symmetrical layup, don't allow input of lower plies
		If G_NumberOfPlies Mod 2 = 0 Then
			' Z is the last ply on or above the centre-line. With 6 plies Z=3. With 7 plies Z=4,
			' so the middle ply counts as upper.
			Z = G_NumberOfPlies / 2
		Else
			Z = (G_NumberOfPlies + 1) / 2
		End If
		' In a symmetric layup, plies below Z are only written through their mirrored upper ply.
		If G_OptSymmetric = SYMMETRIC And IPly > Z Then
			errormessage = "You are trying to enter lamina strength property data for a ply (" & CStr(IPly) & ") below the centre-line in a symmetric laminate. "
			errormessage = errormessage & vbCr & "To change upper and lower plies together in a symmetric layup, change the lamina data for the appropriate upper ply."
			errormessage = errormessage & vbCr & "For an unsymmetric laminate you must go back to the laminate elastic properties form and use the unsymmetric option."
			If F_Msgs Then MsgBox(errormessage)
			Exit Sub
		End If

		' The status is cleared before validation. Every error exit, and the UNNOTCH_INPUTTED
		' exit, therefore leaves this ply marked as not entered.
		G_StatusPlyStrength(IPly) = False

		'If delaminating, kill off previous calculations
		If G_OptLaminaFailure = BF_COMPRESSIVE And G_OptUnNotch <> UNNOTCH_INPUTTED Then txtBFOutput0.Text = ""
		'txtBFOutput1 can stay unchanged (does not affect local ply strength).
		'Special: Geometry data can stay unchanged (laminate geometry not affected by ply strength data).

		If G_OptSymmetric = SYMMETRIC Then
			'Set the strength flag for the reflected ply
			IPlyx = 1 + (G_NumberOfPlies - IPly)
			' IPlyx is the mirror ply, 1 + (N - IPly). With N=8, ply 2 mirrors to 7. With N=7, ply
			' 4 mirrors to itself. IPlyx is only set in the symmetric case, and is only read
			' there.
			G_StatusPlyStrength(IPlyx) = False
		End If

		Dim It As Short
		' Column 3 is cleared on all G_MaxNumberOfPlies rows, so the grid must hold at least that
		' many rows.
		For It = 1 To G_MaxNumberOfPlies
			grdPly.Rows.Item(It - 1).Cells(3).Value = ""
		Next It
		grdPly.ClearSelection()
		grdPly.Rows.Item(IPly - 1).Selected = True
		grdPly.CurrentCell = grdPly.Rows.Item(IPly - 1).Cells(0)

		'Clear the previous output on the same line as the 'Enter data' datagrid button
		grdOutputStresses0.Text = ""
		grdOutputStresses1.Text = ""
		grdOutputStresses2.Text = ""
		grdOutputStresses3.Text = "" 'This now used for input, but clear anyway to cover symmetric case
		grdOutputStresses4.Text = ""
		grdOutputStresses5.Text = ""

		' Option 4 stores two or three delamination parameters in the same strength slots, instead
		' of the five strengths used by the other criteria.
		If G_OptLaminaFailure = BF_COMPRESSIVE Then
			'First establish delamination parameters
			If G_OptUnNotch = UNNOTCH_INPUTTED Then
				'if opt for direct input to delam (no notch), do not enter data into this datagrid
				Exit Sub
			ElseIf G_OptUnNotch = PLYSTRENGTHS_INPUT Then
				'Perform an option to input data directly into this datagrid
				'We want a1 and a2 for general laminated plate
				If Val(txtParameter0.Text) <= 0 Or Val(txtParameter1.Text) <= 0 Then
					' Val gives 0 for empty or non-numeric text, so such input is rejected here as
					' zero.
					MsgBox("Input strength data are zero or negative. Please check input.")
					GoTo UserInputDataError
				Else
					G_LaminaFailStrength(1, IPly) = Val(txtParameter0.Text)
					G_LaminaFailStrength(2, IPly) = Val(txtParameter1.Text)
				End If
			ElseIf G_OptUnNotch = UNNOTCH_PREDICTED Then
				'criterion is to assume opt 0, 1 or 2 specified above, and try to calculate
				If txtParameter0.Text = "" Or txtParameter1.Text = "" Or txtParameter2.Text = "" Then
					' Only empty fields are caught here. Non-numeric text reaches the range checks
					' below as 0.
					MsgBox("Data for strength prediction is incomplete. Please check input.")
					GoTo UserInputDataError
				End If
				' The stored values are read again from the same text boxes, so they equal the
				' values checked here.
				MatrixShearStrength = Val(txtParameter0.Text)
				Phibar = Val(txtParameter1.Text)
				Beta = Val(txtParameter2.Text)
				If MatrixShearStrength <= 0 Then
					MsgBox("The matrix shear strength is zero or negative. Please put in a positive value.")
					GoTo UserInputDataError
				End If
				If Beta < 0 Then
					MsgBox("Beta is negative. Please put in a positive value for beta. It will be assumed that beta is in the weaker direction when shear is applied.")
					GoTo UserInputDataError
				End If
				' Above 89 the value is rejected. From just above 45 up to 89 it only warns, and
				' only when F_Msgs is set.
				If Beta > 89 Then
					MsgBox("beta=" & Format(Beta, "0.00E+00") & "  This is an excessive value for beta (normally beta < 45).")
					GoTo UserInputDataError
				End If
				If Beta > 45 Then
					If F_Msgs Then MsgBox("beta=" & Format(Beta, "0.00E+00") & "  This seems an excessive value for beta (normally beta < 45).")
				End If
				' Phibar within 1E-08 of zero is rejected before the sign check. Values from 0 to
				' 1 and above 10 are kept, with an optional warning.
				If My_IsEqual(Phibar, 0.0#, 0.00000001) Then
					errormessage = " Phibar=0: the B-F failure criterion is inappropriate."
					errormessage = errormessage & "Failure will be due to elastic microbuckling, matrix failure or fibre failure."
					MsgBox(errormessage)
					GoTo UserInputDataError
				End If
				If Phibar < 0 Then
					errormessage = "Phibar is negative - please put in a positive value."
					MsgBox(errormessage)
					GoTo UserInputDataError
				End If
				If Phibar < 1 Then
					errormessage = " Warning: Phibar=" & Format(Phibar, "0.00E+00") & "  This is outside the usual range of 1-10 degrees."
					errormessage = errormessage & vbCr & " Failure may be due to elastic microbuckling, matrix failure or fibre failure."
					If F_Msgs Then MsgBox(errormessage)
				End If
				If Phibar > 10 Then
					errormessage = " Warning: Phibar=" & Format(Phibar, "0.00E+00") & "  This is outside the usual range of 1-10 degrees."
					If F_Msgs Then MsgBox(errormessage)
				End If
				'Now put data into the main data structure
				G_LaminaFailStrength(1, IPly) = Val(txtParameter0.Text)
				G_LaminaFailStrength(2, IPly) = Val(txtParameter1.Text)
				G_LaminaFailStrength(3, IPly) = Val(txtParameter2.Text)
			End If
		End If

		' The checks run in order: empty, then zero, then negative. Val turns non-numeric text
		' into 0, so the zero check also catches it.
		If G_OptLaminaFailure <> BF_COMPRESSIVE Then
			'Put strength data into the main data fields
			If txtStrength0.Text = "" Or txtStrength1.Text = "" Or txtStrength2.Text = "" Or txtStrength3.Text = "" Or txtStrength4.Text = "" Then
				MsgBox("Data for strength incomplete. Please Check.")
				GoTo UserInputDataError
			End If
			If Val(txtStrength0.Text) = 0 Or Val(txtStrength1.Text) = 0 Or Val(txtStrength2.Text) = 0 Or Val(txtStrength3.Text) = 0 Or Val(txtStrength4.Text) = 0 Then
				MsgBox("A strength input is zero. Please input non-zero values.")
				GoTo UserInputDataError
			End If
			If Val(txtStrength0.Text) < 0 Or Val(txtStrength1.Text) < 0 Or Val(txtStrength2.Text) < 0 Or Val(txtStrength3.Text) < 0 Or Val(txtStrength4.Text) < 0 Then
				MsgBox("A strength input is negative. Please input positive values.")
				GoTo UserInputDataError
			End If
			G_LaminaFailStrength(1, IPly) = Val(txtStrength0.Text)
			G_LaminaFailStrength(2, IPly) = Val(txtStrength1.Text)
			G_LaminaFailStrength(3, IPly) = Val(txtStrength2.Text)
			G_LaminaFailStrength(4, IPly) = Val(txtStrength3.Text)
			G_LaminaFailStrength(5, IPly) = Val(txtStrength4.Text)
		End If
		'Flag that the strength data have been entered
		G_StatusPlyStrength(IPly) = True

		'Duplicate the data onto the reflected ply if symmetrical layup
		If G_OptSymmetric = SYMMETRIC Then
			' All six slots are copied, so the mirror ply always matches this ply exactly,
			' whatever the criterion wrote.
			For J = 1 To 6
				G_LaminaFailStrength(J, IPlyx) = G_LaminaFailStrength(J, IPly)
			Next J
			G_StatusPlyStrength(IPlyx) = G_StatusPlyStrength(IPly)
		End If

		'Location of the focus is only important if there is no error message
		grdPly.Focus()
		'Exit here to make sure that an error message is seen!
		Exit Sub

' On any input error both this ply and its mirror end with zeroed strengths. Their status flags
' are still False from earlier.
UserInputDataError:
		'Clear the invalid data
		For J = 1 To 6
			G_LaminaFailStrength(J, IPly) = 0
		Next J
		'Duplicate the data onto the reflected ply if symmetrical layup
		If G_OptSymmetric = SYMMETRIC Then
			IPlyx = 1 + (G_NumberOfPlies - IPly)
			For J = 1 To 6
				G_LaminaFailStrength(J, IPlyx) = 0
			Next J
		End If

	End Sub

	''' <summary>
	''' Moves a selection past the last ply back onto the last real ply, then loads that ply into
	''' the form. With no plies the grid is not touched.
	''' </summary>
	Private Sub grdPly_Click()
		If G_NumberOfPlies < 1 Then Exit Sub
		If G_NumberOfPlies < 1 Then Exit Sub
		If grdPly.CurrentRow.Index + 1 > G_NumberOfPlies Then
			grdPly.ClearSelection()
			grdPly.Rows.Item(G_NumberOfPlies - 1).Selected = True
			grdPly.CurrentCell = grdPly.Rows.Item(G_NumberOfPlies - 1).Cells(0)
		End If
		Dim IPly As Short
		IPly = CShort(grdPly.CurrentRow.Index + 1)
		Fill_PlyProps(IPly)
		grdPly.Focus()
	End Sub

	Private Sub grdPly_ClickKeyup()
		Dim currentRow As Short
		' CurrentRow is read before the ply-count check, so the grid must have a current row.
		currentRow = grdPly.CurrentRow.Index
		If G_NumberOfPlies < 1 Then Exit Sub
		If currentRow + 1 > G_NumberOfPlies Then
			currentRow = G_NumberOfPlies - 1
		End If
		grdPly.ClearSelection()
		grdPly.Rows.Item(currentRow).Selected = True
		grdPly.CurrentCell = grdPly.Rows.Item(currentRow).Cells(0)
		grdPly_Click()
	End Sub

	''' <summary>
	''' Each help file is read whole from G_CurrentWorkingDirectory and shown in one message box.
	''' Long files therefore make an oversized box.
	''' </summary>
	Private Sub hlp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpFailform.Click, hlpEnterStr.Click, hlpForcePattern.Click, hlpKc.Click, hlpMatrixStrength.Click, hlpKinkAngle.Click, hlpFibreWaviness.Click, hlpBFSCrit.Click, hlpEquivalentHole.Click, hlpCountersunkHole.Click, hlpFilledHole.Click, hlpStrInput.Click, hlpEnterStr1.Click, hlpFailform1.Click
		Dim File As Short
		Dim HelpSource, txt As String


		'NB Help tips in text format and max 50 lines !!!
		Select Case eventSender.name
			Case "hlpKinkAngle"
				HelpSource = G_CurrentWorkingDirectory & "\kinkangl.hlp"
			Case "hlpStrInput1"
				HelpSource = G_CurrentWorkingDirectory & "\strinput.hlp"
			Case "hlpStrInput"
				HelpSource = G_CurrentWorkingDirectory & "\strinput.hlp"
			Case "hlpMatrixStrength"
				HelpSource = G_CurrentWorkingDirectory & "\matrstre.hlp"
			Case "hlpKc"
				HelpSource = G_CurrentWorkingDirectory & "\kc.hlp"
			Case "hlpForcePattern"
				HelpSource = G_CurrentWorkingDirectory & "\forcepat.hlp"
			Case "hlpFilledHole"
				HelpSource = G_CurrentWorkingDirectory & "\fillhole.hlp"
			Case "hlpFibreWaviness"
				HelpSource = G_CurrentWorkingDirectory & "\fibrwavi.hlp"
			Case "hlpFailform"
				HelpSource = G_CurrentWorkingDirectory & "\failform.hlp"
			Case "hlpFailform1"
				HelpSource = G_CurrentWorkingDirectory & "\failform.hlp"
			Case "hlpEquivalentHole"
				HelpSource = G_CurrentWorkingDirectory & "\equihole.hlp"
			Case "hlpEnterStr"
				HelpSource = G_CurrentWorkingDirectory & "\enterstr.hlp"
			Case "hlpEnterStr1"
				HelpSource = G_CurrentWorkingDirectory & "\enterstr.hlp"
			Case "hlpCountersunkHole"
				HelpSource = G_CurrentWorkingDirectory & "\counhole.hlp"
			Case "hlpBFSCrit"
				HelpSource = G_CurrentWorkingDirectory & "\bfscrit.hlp"
		End Select

		File = FreeFile()
		FileOpen(File, HelpSource, OpenMode.Input)
		' LOF gives the file length, so the whole file is read in one call.
		txt = InputString(File, CInt(LOF(File)))
		MsgBox(txt)
		FileClose(File)
		grdPly.Focus()
	End Sub

	''' <summary>
	''' MenuFixedN maps to format N (1 to 6). MenuEN maps to 6 + N (7 to 10). Any other sender
	''' leaves G_DataFormat unchanged.
	''' </summary>
	Private Sub MenuFormat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFixed1.Click, MenuFixed2.Click, MenuFixed3.Click, MenuFixed4.Click, MenuFixed5.Click, MenuFixed6.Click, MenuE1.Click, MenuE2.Click, MenuE3.Click, MenuE4.Click
		'Screen requests output data format
		'Set global format accordingly

		Select Case sender.name
			Case "MenuFixed1"
				G_DataFormat = 1
			Case "MenuFixed2"
				G_DataFormat = 2
			Case "MenuFixed3"
				G_DataFormat = 3
			Case "MenuFixed4"
				G_DataFormat = 4
			Case "MenuFixed5"
				G_DataFormat = 5
			Case "MenuFixed6"
				G_DataFormat = 6
			Case "MenuE1"
				G_DataFormat = 7
			Case "MenuE2"
				G_DataFormat = 8
			Case "MenuE3"
				G_DataFormat = 9
			Case "MenuE4"
				G_DataFormat = 10
		End Select

	End Sub

	Public Sub optInputOptionGeometry_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles InputOptionGeometry1.CheckedChanged, InputOptionGeometry0.CheckedChanged, InputOptionGeometry2.CheckedChanged
		If Initialising Then Exit Sub
		' CheckedChanged fires for the button losing the check as well as the one gaining it. Only
		' the newly checked button runs the body, so it runs once per change.
		If Not eventSender.Checked Then Exit Sub

		'This routine ensures that the input labels are correctly located according to the
		'type of input that is selected. It only affects the Gfrac/BFS form.
		If InputOptionGeometry0.Checked Then
			G_OptAorBorW = A_AND_B
			' Only G_OptGeometry values 1 to 5 relabel the inputs. Other values leave the previous
			' labels.
			Select Case G_OptGeometry
				Case SEN 'Infinite plate
					lblParameter3.Text = "Notch a (mm)"
					lblParameter4.Text = "Ligament b (mm)"
				Case CEN 'Semi-infinite plate
					lblParameter3.Text = "Semi-notch a (mm)"
					lblParameter4.Text = "Ligament b (mm)"
				Case HOLE, COUNTERSUNKHOLE, FILLEDHOLE 'In all finite plates
					lblParameter3.Text = "Radius R (mm)"
					lblParameter4.Text = "Ligament b (mm)"
			End Select
		ElseIf InputOptionGeometry1.Checked Then
			G_OptAorBorW = A_AND_W
			Select Case G_OptGeometry
				Case SEN 'Infinite plate
					'Experimental data are given in many forms - a, and w inputs are simpler
					InputOptionGeometry0.Text = "a and w" 'see above !
					lblParameter3.Text = "Notch a (mm)"
					lblParameter4.Text = "Full width w (mm)"
				Case CEN 'Semi-infinite plate
					lblParameter3.Text = "Semi-notch a (mm)"
					lblParameter4.Text = "Semi-width w (mm)"
				Case HOLE, COUNTERSUNKHOLE, FILLEDHOLE 'In all finite plates
					lblParameter3.Text = "Radius R (mm)"
					lblParameter4.Text = "Semi-width w (mm)"
			End Select
		ElseIf InputOptionGeometry2.Checked Then
			G_OptAorBorW = AOW_AND_W
			Select Case G_OptGeometry
				Case SEN 'Infinite plate
					lblParameter3.Text = "a/w"
					lblParameter4.Text = "Full width w (mm)"
				Case CEN 'Semi-infinite plate
					lblParameter3.Text = "a/w"
					lblParameter4.Text = "Semi-width w (mm)"
				Case HOLE, COUNTERSUNKHOLE, FILLEDHOLE 'In all finite plates
					lblParameter3.Text = "R/w"
					lblParameter4.Text = "Semi-width w (mm)"
			End Select
		End If
	End Sub

	''' <summary>
	''' 0 means a given Kc and 1 means Gc. The outputs are cleared because they depend on which
	''' toughness was entered.
	''' </summary>
	Public Sub optInputOptionToughness_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles InputOptionToughness1.CheckedChanged, InputOptionToughness0.CheckedChanged
		If Initialising Then Exit Sub
		If Not eventSender.Checked Then Exit Sub
		'Erase output when option changed
		txtBFOutput2.Text = ""
		txtBFOutput3.Text = ""
		If InputOptionToughness0.Checked Then
			G_OptToughGivenOrPred = KC_GIVEN
			lblParameter5.Text = "Kc (MPa m^1/2)"
		ElseIf InputOptionToughness1.Checked Then
			G_OptToughGivenOrPred = G_GIVEN
			lblParameter5.Text = "Gc (kJ/m^2)"
		End If
	End Sub

	Private Sub optCriterion_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optCriterion4.CheckedChanged, optCriterion3.CheckedChanged, optCriterion2.CheckedChanged, optCriterion1.CheckedChanged, optCriterion0.CheckedChanged

		Dim It, J, IPly As Short
		If Initialising Then Exit Sub
		If Not eventSender.Checked Then Exit Sub

		' This compares the old G_OptLaminaFailure with the new choice, so it must run before the
		' option is updated below. Stored strengths are wiped only when switching into or out of
		' option 4, because the slot meanings differ between the two.
		If (G_OptLaminaFailure = BF_COMPRESSIVE And optCriterion4.Checked = False) Or (Not G_OptLaminaFailure = BF_COMPRESSIVE And optCriterion4.Checked = True) Then
			'Need to clear previous input/output results
			For IPly = 1 To G_NumberOfPlies
				G_StatusPlyStrength(IPly) = False
				For J = 1 To 5
					G_LaminaFailStrength(J, IPly) = 0
				Next
			Next
		End If
		txtBFOutput0.Text = ""
		txtBFOutput2.Text = ""
		txtBFOutput3.Text = ""

		'clear the associated output in the ply table
		For It = 1 To G_MaxNumberOfPlies
			grdPly.Rows.Item(It - 1).Cells(3).Value = ""
		Next It
		grdPly.ClearSelection()
		' Resets the selection to ply 1, which needs at least one grid row.
		grdPly.Rows.Item(0).Selected = True
		grdPly.CurrentCell = grdPly.Rows.Item(0).Cells(0)

		grdOutputStresses0.Text = ""
		grdOutputStresses1.Text = ""
		grdOutputStresses2.Text = ""
		grdOutputStresses3.Text = "" 'This now used for input, but clear anyway to cover symmetric case
		grdOutputStresses4.Text = ""
		grdOutputStresses5.Text = ""

		If optCriterion0.Checked Then
			G_OptLaminaFailure = MAXIMUM_STRESS
		ElseIf optCriterion1.Checked Then
			G_OptLaminaFailure = MAXIMUM_STRAIN
		ElseIf optCriterion2.Checked Then
			G_OptLaminaFailure = TSAI_HILL
		ElseIf optCriterion3.Checked Then
			G_OptLaminaFailure = TSAI_WU
		ElseIf optCriterion4.Checked Then
			G_OptLaminaFailure = BF_COMPRESSIVE
		End If


		If G_OptLaminaFailure = BF_COMPRESSIVE Then

			lblForceResultant.Text = "Stress pattern applied to laminate. (Only the ratio of stresses is important.)"
			lblForce0.Text = "Sigma_L"
			lblForce1.Text = "Sigma_T"
			lblForce2.Text = "Tau"
			txtForceResultant3.Visible = False
			txtForceResultant4.Visible = False
			txtForceResultant5.Visible = False
			lblForce3.visible = False
			lblForce4.visible = False
			lblForce5.visible = False
			lblForcesBF.Visible = True
			picConventional.Visible = False
			picBFCompressive.Visible = True
			cmdDatabase.enabled = False
			' The entry buttons disabled here are enabled again only when a criterion other than 4
			' is chosen.
			If G_OptUnNotch = UNNOTCH_INPUTTED Then
				'Further inhibit any strength input
				cmdEnterHighlightedPlyStrength.Enabled = False
				cmdEnterAllPlyStrengths.Enabled = False
				cmdDatabase.Enabled = False
			End If
		Else
			lblForceResultant.Text = "Force pattern applied to laminate. (Only the ratio of forces is important.)"
			lblForce0.Text = "Nx(MN/m)"
			lblForce1.Text = "Ny(MN/m)"
			lblForce2.Text = "Nxy(MN/m)"
			picConventional.Visible = True
			picBFCompressive.Visible = False
			cmdDatabase.enabled = True
			cmdEnterHighlightedPlyStrength.enabled = True
			cmdEnterAllPlyStrengths.enabled = True
			cmdDatabase.Enabled = True
			txtForceResultant3.visible = True
			txtForceResultant4.visible = True
			txtForceResultant5.visible = True
			lblForcesBF.Visible = False
			lblForce3.visible = True
			lblForce4.visible = True
			lblForce5.visible = True
		End If
	End Sub
End Class
