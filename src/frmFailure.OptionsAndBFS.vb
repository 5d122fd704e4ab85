' Handles the compressive-failure inputs and calculations of frmFailure. The option-button
' handlers store the chosen geometry, output measure and unnotched-strength source in shared G_
' variables, then relabel, show or clear the matching inputs. The fill routines copy stored ply
' strengths and B-F input data back into text boxes. FailureBF and FailureMaxStrain take ply
' stresses or strains already computed for the laminate and return the failing ply numbers through
' ByRef arguments, along with either the minimum remote failure stress (MinSigmaUnnotch) or the
' scaled failure forces (L_FailForce). The handlers do nothing while Initialising is True, so the
' form can set its buttons during setup without wiping data.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math

Partial Friend Class frmFailure
	Inherits System.Windows.Forms.Form

	Private Sub optGeometry_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optGeometry4.CheckedChanged, optGeometry3.CheckedChanged, optGeometry2.CheckedChanged, optGeometry1.CheckedChanged, optGeometry0.CheckedChanged
		' While the form is setting its own buttons, the stored globals must not be overwritten.
		If Initialising = True Then Exit Sub
		' CheckedChanged fires both for the button losing its check and for the one gaining it;
		' acting only on the checked sender runs the body once per user choice.
		If Not eventSender.Checked Then Exit Sub
		If optGeometry0.Checked = True Then
			G_OptGeometry = CEN
		ElseIf optGeometry1.Checked = True Then
			G_OptGeometry = SEN
		ElseIf optGeometry2.Checked = True Then
			G_OptGeometry = HOLE
		ElseIf optGeometry3.Checked = True Then
			G_OptGeometry = COUNTERSUNKHOLE
		ElseIf optGeometry4.Checked = True Then
			G_OptGeometry = FILLEDHOLE
		End If

        ' Geometry captions for the three input modes; the notch types use a, the hole types use
        ' R.
        Select Case G_OptGeometry
            Case SEN
                InputOptionGeometry0.Text = "a and b"
                InputOptionGeometry1.Text = "a and w"
                InputOptionGeometry2.Text = "a/w and w"
            Case CEN
                InputOptionGeometry0.Text = "a and b"
                InputOptionGeometry1.Text = "a and w"
                InputOptionGeometry2.Text = "a/w and w"
            ' This case matches every value from HOLE through FILLEDHOLE numerically, so the
            ' hole-type captions depend on the order of those constants.
            Case HOLE To FILLEDHOLE
                InputOptionGeometry0.Text = "R and b"
                InputOptionGeometry1.Text = "R and w"
                InputOptionGeometry2.Text = "R/w and w"
        End Select
		' Parameter labels depend on both the input mode and the geometry, so both selections are
		' read here; CEN and the hole types use a semi-width, SEN a full width.
		Select Case G_OptAorBorW
			Case A_AND_B
				Select Case G_OptGeometry
                    Case SEN
                        lblParameter3.Text = "Notch a (mm)"
                        lblParameter4.Text = "Ligament b (mm)"
                    Case CEN
                        lblParameter3.Text = "Semi-notch a (mm)"
                        lblParameter4.Text = "Ligament b (mm)"
                    Case HOLE To FILLEDHOLE
                        lblParameter3.Text = "Radius R (mm)"
                        lblParameter4.Text = "Ligament b (mm)"
                End Select
			Case A_AND_W
				Select Case G_OptGeometry
                    Case SEN
                        InputOptionGeometry1.Text = "a and w"
                        lblParameter3.Text = "Notch a (mm)"
                        lblParameter4.Text = "Full width w (mm)"
                    Case CEN
                        lblParameter3.Text = "Semi-notch a (mm)"
                        lblParameter4.Text = "Semi-width w (mm)"
                    Case HOLE To FILLEDHOLE
                        lblParameter3.Text = "Radius R (mm)"
                        lblParameter4.Text = "Semi-width w (mm)"
                End Select
			Case AOW_AND_W
				'ap/w enter a/w; rw/wp enter w
				Select Case G_OptGeometry
                    Case SEN
                        lblParameter3.Text = "a/w"
                        lblParameter4.Text = "Full width w (mm)"
                    Case CEN
                        lblParameter3.Text = "a/w"
                        lblParameter4.Text = "Semi-width w (mm)"
                    Case HOLE To FILLEDHOLE
                        lblParameter3.Text = "R/w"
                        lblParameter4.Text = "Semi-width w (mm)"
                End Select
        End Select
	End Sub

	''' <summary>
	''' Switches the B-F output between stress and strain units and relabels the two output boxes to
	''' match.
	''' </summary>
	Private Sub optOutputStress_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optOutputStress1.CheckedChanged, optOutputStress0.CheckedChanged
		If Initialising = True Then Exit Sub
		If Not eventSender.Checked Then Exit Sub
		If optOutputStress0.Checked = True Then
			G_OptOutputStress = OutputStress
			lblBFOutput0.Text = "Sigma_L (MPa)"
			lblBFOutput2.Text = "Remote stress_L (MPa)"
		ElseIf optOutputStress1.Checked = True Then 
			G_OptOutputStress = OutputStrain
			lblBFOutput0.Text = "Strain_L (microstrain)"
			lblBFOutput2.Text = "Remote strain_L (u-strain)"
		End If
		' The old results were in the other unit, so all output boxes are blanked rather than left
		' showing stale numbers.
		txtBFOutput0.Text = ""
		txtBFOutput2.Text = ""
		txtBFOutput3.Text = ""
	End Sub

	Private Sub optUnnotch_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optUnnotch2.CheckedChanged, optUnnotch1.CheckedChanged, optUnnotch0.CheckedChanged
		Dim i, j As Short
		If Initialising = True Then Exit Sub
		If Not eventSender.Checked Then Exit Sub
		' Only a switch between UNNOTCH_PREDICTED and PLYSTRENGTHS_INPUT wipes the stored ply
		' strengths. In those two modes strength slot 2 means fibre waviness or SLT respectively
		' (see FailureBF), so values kept from one mode would be misread in the other. A switch to
		' or from UNNOTCH_INPUTTED keeps them.
		If (G_OptUnNotch = UNNOTCH_PREDICTED And optUnnotch1.Checked = True) Or (G_OptUnNotch = PLYSTRENGTHS_INPUT And optUnnotch0.Checked = True) Then
			For i = 1 To G_NumberOfPlies 'When MDI form activated (before showing this form) has set G_MaxNumberOfPlies=G_NumberOfPlies
				' Zero status and zero strengths mark every ply as not yet entered, which is what
				' Fill_PlyProps tests before showing a ply.
				G_StatusPlyStrength(i) = 0
				For j = 1 To 5
					G_LaminaFailStrength(j, i) = 0 'Therefore Show_PlyProps in FormActivate will have set all strengths to 0.
				Next 
			Next 
			txtParameter0.Text = ""
			txtParameter1.Text = ""
			txtParameter2.Text = ""
		End If
		txtBFOutput0.Text = ""
		txtBFOutput2.Text = ""
		txtBFOutput3.Text = ""
		' Column 3 of the first G_MaxNumberOfPlies grid rows holds per-ply results and is blanked
		' because any change of source invalidates them.
		For i = 1 To G_MaxNumberOfPlies 'G_MaxNumberOfPlies is the number of 0 degree plies
			grdPly.Rows(i - 1).Cells(3).Value = ""
		Next 
		grdPly.ClearSelection()
		' Reselecting row 0 and its first cell leaves the grid pointing at the first ply after the
		' reset.
		grdPly.Rows(0).Selected = True
		grdPly.CurrentCell = grdPly.Rows(0).Cells(0)
		grdOutputStresses0.Text = ""
		grdOutputStresses1.Text = ""
		grdOutputStresses2.Text = ""
		grdOutputStresses3.Text = ""
		grdOutputStresses4.Text = ""
		grdOutputStresses5.Text = ""
		' Each mode sets which parameter boxes and help buttons are visible and whether per-ply
		' strengths can be entered.
		If optUnnotch0.Checked = True Then
			G_OptUnNotch = UNNOTCH_PREDICTED 'Enter all from database -> primary data.
			lblParameter0.Text = "Matrix shear strength k (MPa)"
			lblParameter1.Text = "Fibre waviness phi (deg.)"
			lblParameter0.Visible = True
			lblParameter1.Visible = True
			lblParameter2.Visible = True
			txtParameter0.Visible = True
			txtParameter1.Visible = True
			txtParameter2.Visible = True
			txtBFOutput0.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)
			txtBFOutput0.Text = ""
			label6_4.Visible = True
			cmdEnterHighlightedPlyStrength.Enabled = True
			cmdEnterAllPlyStrengths.Enabled = True
			hlpMatrixStrength.Visible = True
			hlpFibreWaviness.Visible = True
			hlpKinkAngle.Visible = True
		ElseIf optUnnotch2.Checked = True Then 
			' With the unnotched value entered directly, no ply parameters are needed, so the
			' entry boxes, strength buttons and database button are all disabled.
			G_OptUnNotch = UNNOTCH_INPUTTED 'Enter the remote strain then there is no kinking
			lblParameter0.Visible = False
			lblParameter1.Visible = False
			lblParameter2.Visible = False
			txtParameter0.Visible = False
			txtParameter1.Visible = False
			txtParameter2.Visible = False
			txtBFOutput0.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			label6_4.Visible = False
			cmdEnterHighlightedPlyStrength.Enabled = False
			cmdEnterAllPlyStrengths.Enabled = False
			cmdDatabase.Enabled = False
			hlpMatrixStrength.Visible = False
			hlpFibreWaviness.Visible = False
			hlpKinkAngle.Visible = False
		ElseIf optUnnotch1.Checked = True Then 
			' Only two parameters apply here, so the third box and its label are hidden.
			G_OptUnNotch = PLYSTRENGTHS_INPUT 'Enter the microbuckling values and there is no database
			lblParameter0.Text = "Longitudinal compressive strength SL- (MPa)"
			lblParameter1.Text = "In-plane shear strength SLT (MPa)"
			lblParameter0.Visible = True
			lblParameter1.Visible = True
			lblParameter2.Visible = False
			txtParameter0.Visible = True
			txtParameter1.Visible = True
			txtParameter2.Visible = False
			txtBFOutput0.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)
			txtBFOutput0.Text = ""
			label6_4.Visible = True
			cmdEnterHighlightedPlyStrength.Enabled = True
			cmdEnterAllPlyStrengths.Enabled = True
			hlpMatrixStrength.Visible = False
			hlpFibreWaviness.Visible = False
			hlpKinkAngle.Visible = False
		End If
	End Sub
	
	''' <summary>
	''' Shows ply K's stored strengths unless K is outside 1..G_NumberOfPlies. Outside
	''' UNNOTCH_INPUTTED mode, a zero first strength is read as "not entered" and nothing is shown,
	''' so blank boxes are never overwritten with zeros.
	''' </summary>
	Private Sub Fill_PlyProps_Nozeros(ByRef K As Short)
		If K > G_NumberOfPlies Or K < 1 Then Exit Sub
		If G_OptUnNotch <> UNNOTCH_INPUTTED And G_LaminaFailStrength(1, K) = 0 Then Exit Sub
		' Non-B-F criteria use five strengths in txtStrength0..4; the B-F compressive criterion
		' uses only the first three, shown in txtParameter0..2.
		If G_OptLaminaFailure <> BF_COMPRESSIVE Then
			txtStrength0.Text = my_Format(G_LaminaFailStrength(1, K), G_DataFormat)
			txtStrength1.Text = my_Format(G_LaminaFailStrength(2, K), G_DataFormat)
			txtStrength2.Text = my_Format(G_LaminaFailStrength(3, K), G_DataFormat)
			txtStrength3.Text = my_Format(G_LaminaFailStrength(4, K), G_DataFormat)
			txtStrength4.Text = my_Format(G_LaminaFailStrength(5, K), G_DataFormat)
		Else
			txtParameter0.Text = my_Format(G_LaminaFailStrength(1, K), G_DataFormat)
			txtParameter1.Text = my_Format(G_LaminaFailStrength(2, K), G_DataFormat)
			txtParameter2.Text = my_Format(G_LaminaFailStrength(3, K), G_DataFormat)
		End If
	End Sub

	''' <summary>
	''' Same display as Fill_PlyProps_Nozeros, but gated on G_StatusPlyStrength(K) instead of the
	''' strength value, so a ply marked as entered is shown even if its strengths are zero.
	''' </summary>
	Private Sub Fill_PlyProps(ByRef K As Short)
        If K > G_NumberOfPlies Or K < 1 Then Exit Sub
        If G_StatusPlyStrength(K) = 0 Then Exit Sub
        If G_OptLaminaFailure <> BF_COMPRESSIVE Then
            txtStrength0.Text = my_Format(G_LaminaFailStrength(1, K), G_DataFormat)
            txtStrength1.Text = my_Format(G_LaminaFailStrength(2, K), G_DataFormat)
            txtStrength2.Text = my_Format(G_LaminaFailStrength(3, K), G_DataFormat)
            txtStrength3.Text = my_Format(G_LaminaFailStrength(4, K), G_DataFormat)
            txtStrength4.Text = my_Format(G_LaminaFailStrength(5, K), G_DataFormat)
        Else
            txtParameter0.Text = my_Format(G_LaminaFailStrength(1, K), G_DataFormat)
            txtParameter1.Text = my_Format(G_LaminaFailStrength(2, K), G_DataFormat)
            txtParameter2.Text = my_Format(G_LaminaFailStrength(3, K), G_DataFormat)
        End If
    End Sub

	''' <summary>
	''' Restores the B-F inputs from G_BFInputData, only for the B-F compressive criterion and only
	''' when slot 1 is non-zero, which is taken to mean data has been stored.
	''' </summary>
	Private Sub Fill_BFInputParas_Nozeros()
		If G_OptLaminaFailure <> BF_COMPRESSIVE Then Exit Sub
		If G_BFInputData(1) = 0 Then Exit Sub
		' Slot 1 is shown only when the unnotched value is user-entered; in the other modes that
		' box holds a computed result and starts blank.
		If G_OptUnNotch = UNNOTCH_INPUTTED Then
			txtBFOutput0.Text = my_Format(G_BFInputData(1), G_DataFormat)
		ElseIf G_OptUnNotch <> UNNOTCH_INPUTTED Then
			txtBFOutput0.Text = ""
		End If
		' Lengths are stored in metres and shown in mm, for example 0.005 shows as 5. With
		' AOW_AND_W, parameter 3 is the ratio a/w or R/w and is shown unscaled.
		If G_OptAorBorW = AOW_AND_W Then
			txtParameter3.Text = my_Format(G_BFInputData(2), G_DataFormat)
		Else 
			txtParameter3.Text = my_Format(G_BFInputData(2) * 1000, G_DataFormat)
		End If
		' Parameter 4 is always a width, so it is always scaled from metres to mm.
		txtParameter4.Text = my_Format(G_BFInputData(3) * 1000, G_DataFormat)
		' When toughness is predicted, the box is left blank instead of showing a stored value.
		If G_OptToughGivenOrPred = TOUGH_PREDICTED Then
			txtParameter5.Text = ""
		Else
			txtParameter5.Text = my_Format(G_BFInputData(4), G_DataFormat)
		End If
    End Sub

	''' <summary>
	''' Filters keystrokes in the force and strength boxes so that only digits, backspace (8), '.'
	''' (46) and '-' (45) get through. It does not check how many '.' or '-' characters a box ends
	''' up with.
	''' </summary>
	Private Sub txt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtForceResultant2.KeyPress, txtForceResultant5.KeyPress, txtForceResultant4.KeyPress, txtForceResultant3.KeyPress, txtForceResultant1.KeyPress, txtForceResultant0.KeyPress, txtStrength0.KeyPress, txtStrength1.KeyPress, txtStrength2.KeyPress, txtStrength3.KeyPress, txtStrength4.KeyPress
		Dim iKeyAscii As Short = Asc(eventArgs.KeyChar)
		If iKeyAscii <> 8 And iKeyAscii <> 46 And iKeyAscii <> 45 Then 'Allow backspace, decimal point, negative
			If iKeyAscii < 48 Or iKeyAscii > 57 Then
				iKeyAscii = 0 'ignore invalid characters
			End If
			' G_StatusDirty is set for every key other than backspace, '.' and '-', including
			' digits and keys that are then rejected.
			G_StatusDirty = True
		End If
		' Setting KeyChar to Chr(0) and Handled to True stops the TextBox from inserting the
		' rejected character.
		eventArgs.KeyChar = Chr(iKeyAscii)
		If iKeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' B-F compressive check. For each axial ply (|angle| &lt;= F_MaxAngle) it computes Beta(j),
	''' the remote stress at which that ply microbuckles. The smallest Beta is returned in
	''' MinSigmaUnnotch, and every ply matching it is listed in L_FailedPlyNo. Any inappropriate
	''' case jumps to WrongNumberOfAxialPlies, which leaves L_FailureBFStatus False; callers should
	''' test that flag before using the outputs.
	''' </summary>
	Public Sub FailureBF(ByRef L_NumberOfPlies As Short, ByRef L_LaminaFailureStrength(,) As Double, ByRef L_LaminaEngProperty(,) As Double, ByRef L_PlyStress(,,) As Double, ByRef L_PlyAngle() As Double, ByRef L_Force() As Double, ByRef L_NumberOfFailedPlies As Short, ByRef L_FailedPlyNo() As Short, ByRef L_FailForce() As Double, ByRef L_FailureBFStatus As Boolean, ByRef L_PlyQbar(,,) As Double, ByRef L_TotalThickness As Double, ByRef MinSigmaUnnotch As Double, ByRef L_OptUnNotch As Short)
		'L_ implies a local variable for failure using the B-F analysis
		'F_ implies a local variable in formFailure (form level, all sub routines).
		'G_ implies a global variable.
        Dim ErrMsg As String
        Dim BetaUnnotch As Double
        'Local dimensions
        Dim L_xyBendingStress As Double
        Dim i, j As Short
        ' Indexed 1..L_NumberOfPlies; element 0 is not used. A ply left unassigned keeps the
        ' initial value 0.
        Dim Beta(L_NumberOfPlies) As Double
        Dim CountBF_0_compare_0 As Short
        Dim FlagBF_0_compare_0, FlagBF_0_compare_max, FlagBF_0_kinkangle As Boolean 'These handle the pop-up messages
        Dim L_Sigma_L, L_Beta2PlusBeta3, L_Beta2, L_Phi, L_Kink, L_epsilon_SLc, L_SigmaLc As Double
        MinSigmaUnnotch = 0
        CountBF_0_compare_0 = 0
        'Default failure status
        L_FailureBFStatus = False
        FlagBF_0_compare_0 = True
        FlagBF_0_compare_max = True
        FlagBF_0_kinkangle = True
        'Check to see if the bending components are zero (should be)
        For i = 4 To 6
            If L_Force(i) <> 0 Then
                ErrMsg = "The " & i & "-th bending component has been taken as zero for the B-F compressive theory. "
                MsgBox(ErrMsg)
            End If
        Next
        'Calculate the unnotched compressive strength based on the microbuckling approximation
        'Only for the AXIAL PLIES
        For j = 1 To L_NumberOfPlies
            ' The no-axial test fires only on the last ply when no axial ply has been met. For
            ' example, with plies at 45, -45 and 90 degrees, all above F_MaxAngle, j reaches 3
            ' with CountBF_0_compare_0 still 0. If the last ply is itself axial, this branch is
            ' skipped and that ply is processed.
            If CountBF_0_compare_0 = 0 And j = L_NumberOfPlies And Abs(L_PlyAngle(j)) > F_MaxAngle Then
                MsgBox("No axial plies found. BFS theory not applicable. Maximum angle for axial plies =" & F_MaxAngle & "degrees.")
                GoTo WrongNumberOfAxialPlies
            ElseIf Abs(L_PlyAngle(j)) > F_MaxAngle Then
                ' A huge sentinel keeps off-axis plies from ever being chosen as the minimum.
                Beta(j) = 1E+20
            Else
                ' Holds the current ply number, so the stress and Qbar lookups below read ply j.
                CountBF_0_compare_0 = j
                If L_OptUnNotch = UNNOTCH_PREDICTED Then
                    'Notch Filled version of code
                    L_xyBendingStress = -L_Force(1) / L_TotalThickness
                    L_Sigma_L = -L_PlyStress(1, 6, CountBF_0_compare_0) / L_xyBendingStress
                    L_Beta2 = L_PlyStress(2, 6, CountBF_0_compare_0) / L_xyBendingStress
                    L_Beta2PlusBeta3 = L_PlyStress(3, 6, CountBF_0_compare_0) / L_xyBendingStress
                    If L_Sigma_L < 0 Then
                        MsgBox("The axial stress in the zero degree ply number " & j & " is positive - the BFS compressive failure criterion is inappropriate.")
                        GoTo WrongNumberOfAxialPlies
                    End If
                    L_SigmaLc = L_LaminaFailureStrength(1, j)
                    L_Phi = L_LaminaFailureStrength(2, j) * Pi / 180
                    L_Kink = L_LaminaFailureStrength(3, j) * Pi / 180
                    BetaUnnotch = (L_Sigma_L * L_Phi + L_Beta2 * Tan(L_Kink) + Abs(L_Beta2PlusBeta3)) / Sqrt(1 + 2.25 * Tan(L_Kink) * Tan(L_Kink))
                    'Check to see if beta includes a significant transverse compression which STRENGTHENS the ply
                    If (L_Beta2 * Tan(L_Kink) / (L_Sigma_L * L_Phi + Abs(L_Beta2PlusBeta3))) < -0.3 Then
                        ErrMsg = "Warning: the predicted unnotched strength in ply number " & j & " is significantly "
                        ErrMsg = ErrMsg & "strengthened by the transverse compressive stress in the 0 degree plies."
                        ErrMsg = ErrMsg & " Failure may occur due to microbuckling at a smaller value of beta "
                        ErrMsg = ErrMsg & "or due to a failure mode other than microbuckling."
                        'FlagBF_0_compare_0 prevents the error message being repeated forever!
                        If FlagBF_0_compare_0 And G_PlotMsgs1 Then
                            FlagBF_0_compare_0 = False
                            G_PlotMsgs1 = False
                            MsgBox(ErrMsg)
                        End If
                        'Check to see if beta includes a significant transverse tension which WEAKENS the ply
                    ElseIf (L_Beta2 * Tan(L_Kink) / (L_Sigma_L * L_Phi + Abs(L_Beta2PlusBeta3))) > 0.3 Then 
                        ErrMsg = "Warning: the predicted unnotched strength in ply number " & j & " is significantly "
                        ErrMsg = ErrMsg & "weakened by the transverse tensile stresses in the 0 degree plies."
                        ErrMsg = ErrMsg & " Failure may occur due to a failure mode other than microbuckling."
                        If FlagBF_0_compare_max And G_PlotMsgs2 Then
                            FlagBF_0_compare_max = False
                            G_PlotMsgs2 = False
                            MsgBox(ErrMsg)
                        End If
                    End If
                    ' A negative value would make Beta negative, so the calculation is abandoned.
                    If BetaUnnotch < 0 Then
                        ErrMsg = "Error: the predicted unnotched strength in ply number " & j & " is negative due to the "
                        ErrMsg = ErrMsg & "strengthening effect of a transverse compressive stress."
                        ErrMsg = ErrMsg & " Failure may occur due to microbuckling at a smaller value of beta "
                        ErrMsg = ErrMsg & "or due to a failure mode other than microbuckling."
                        MsgBox(ErrMsg)
                        GoTo WrongNumberOfAxialPlies
                    End If
                    If My_IsEqual(BetaUnnotch, 0, 1.0E-12) Then
                        ErrMsg = ErrMsg & "Divide by zero in calculating the microbuckling compressive strength."
                        ErrMsg = ErrMsg & vbCr & " Please check the input data, especially the force components."
                        ErrMsg = ErrMsg & vbCr & " Don't forget to re-Enter new data."
                        MsgBox(ErrMsg)
                        GoTo WrongNumberOfAxialPlies
                    End If
                    Beta(j) = L_SigmaLc / BetaUnnotch
                ElseIf L_OptUnNotch = PLYSTRENGTHS_INPUT Then 
                    'Unnotched compressive strength is entered directly
                    L_Sigma_L = L_PlyStress(1, 6, j)
                    L_Beta2 = L_PlyStress(3, 6, j)
                    L_SigmaLc = L_LaminaFailureStrength(1, j)
                    L_epsilon_SLc = L_LaminaFailureStrength(2, j) 'epsilon_SLc=SLc-/SLT
                    If L_Sigma_L >= 0 Then
                        MsgBox("The axial stress in the zero degree ply number " & j & " is positive - the BFS compressive failure criterion is inappropriate.")
                        GoTo WrongNumberOfAxialPlies
                    End If
                    ' Scales the remote stress until the linear interaction of axial and shear
                    ' terms reaches 1. Example: remote 100 MPa, axial ply stress -300 with SL-
                    ' 1000 gives 0.3; shear 20 with epsilon_SLc 100 gives 0.2; Beta = 100 / 0.5 =
                    ' 200 MPa.
                    Beta(j) = -L_Force(1) / L_TotalThickness / (-L_Sigma_L / L_SigmaLc + Abs(L_Beta2) / L_epsilon_SLc)
                End If
                'The unnotched failure stress must be less than the microbuckling value - otherwise there is an error
                If Beta(j) > L_PlyQbar(3, 3, CountBF_0_compare_0) Then
                    ErrMsg = " The unnotched failure stress due to the BF criterion of " & Format(Beta(j), "0.00E+00")
                    ErrMsg = ErrMsg & " MPa in the zero degree ply number " & j & " due to microbuckling is greater than the elastic microbuckling value of "
                    ErrMsg = ErrMsg & Format(L_PlyQbar(3, 3, CountBF_0_compare_0), "0.00E+00") & " MPa."
                    ErrMsg = ErrMsg & vbCr & " The BF failure criterion is inappropriate. "
                    ErrMsg = ErrMsg & vbCr & " You should also consider fibre and matrix failure. "
                    MsgBox(ErrMsg)
                    GoTo WrongNumberOfAxialPlies
                End If
                'The unnotched fibre critical strain must also be sensible
                If Beta(j) / L_PlyQbar(1, 1, CountBF_0_compare_0) > 0.025 Then
                    ErrMsg = " The unnotched failure strain in the zero degree ply number " & j & "  due to microbuckling approximately equals "
                    ErrMsg = ErrMsg & Format(Beta(j) / L_PlyQbar(1, 1, CountBF_0_compare_0), "0.00E+00")
                    ErrMsg = ErrMsg & vbCr & " This is greater than a typical failure strain of 0.025 for PAN-based carbon fibres. "
                    ErrMsg = ErrMsg & vbCr & " You should consider fibre and matrix failure. "
                    If FlagBF_0_kinkangle And G_PlotMsgs3 Then
                        FlagBF_0_kinkangle = False
                        G_PlotMsgs3 = False
                        MsgBox(ErrMsg)
                    End If
                End If
            End If
        Next
        ' MinSigmaUnnotch receives the smallest Beta. Off-axis plies hold 1E+20, so an axial ply
        ' is always chosen.
        FindMinCompInArray(L_NumberOfPlies, Beta, j, MinSigmaUnnotch)
        L_NumberOfFailedPlies = 0
        For j = 1 To L_NumberOfPlies
            ' Plies within 1E-6 of the minimum count as failing together, so ties are all
            ' reported, numbered from index 1.
            If My_IsEqual(Beta(j), MinSigmaUnnotch, 0.000001) Then
                L_NumberOfFailedPlies = L_NumberOfFailedPlies + 1
                L_FailedPlyNo(L_NumberOfFailedPlies) = j
            End If
        Next
        FlagBF_0_compare_0 = True 'Only want most popup messages once so set flag to true so repeated popups don't happen
        FlagBF_0_compare_max = True
        FlagBF_0_kinkangle = True
        ' Reached only when every axial ply passed all checks.
        L_FailureBFStatus = True
        Exit Sub
WrongNumberOfAxialPlies:
        L_FailureBFStatus = False
        FlagBF_0_compare_0 = True 'Only want most popup messages once so set flag to true so repeated popups don't happen
        FlagBF_0_compare_max = True
        FlagBF_0_kinkangle = True
    End Sub
	
	''' <summary>
	''' Max-strain check. Each ply's laminate-axis strains, read at stress-array positions 1 and 11,
	''' are rotated into fibre axes and divided by the ply's failure strains. The largest ratio over
	''' all plies sets the failing plies and the factor that scales the applied forces up to
	''' failure.
	''' </summary>
	Private Sub FailureMaxStrain(ByRef L_NumberOfPlies As Short, ByRef L_LaminaFailureStrength(,) As Double, ByRef L_LaminaEngProperty(,) As Double, ByRef L_PlyStrain(,,) As Double, ByRef L_PlyAngle() As Double, ByRef L_Force() As Double, ByRef L_NumberOfFailedPlies As Short, ByRef L_FailedPlyNo() As Short, ByRef L_FailForce() As Double)
		'This routine determines  the laminate failure in a given ply using the max strain failure criterion
		'Dimensioning of local variables
		Dim L_Strain_Fibre_Compression_ZP10() As Double
		' Indexed 1..L_NumberOfPlies and holds, per ply, the larger failure ratio of its two
		' positions.
		ReDim L_Strain_Fibre_Compression_ZP10(L_NumberOfPlies)
		Dim L_Strain_Fibre_Compression() As Double
		ReDim L_Strain_Fibre_Compression(L_NumberOfPlies)
		Dim L_Strain_Fibre_Tension() As Double
		ReDim L_Strain_Fibre_Tension(L_NumberOfPlies)
		Dim K As Short
		Dim l_Strain As Double, m_PlyStrain As Double, Shear_PlyStrain As Double, Lx_Strain_1 As Double, Ly_Strain_2 As Double, Gxy_Strain_12 As Double
		Dim Cos_theta As Double, Sin_theta As Double
		Dim FailStrain1 As Double, FailStrain2 As Double, FailStrain3 As Double, FailStrain4 As Double, FailStrain5 As Double
		Dim Strain(5) As Double
		Dim MaxStrain_ZP100_compare_max As Double, Temp_max As Double, MaxStrain_AllPlies As Double
		Dim j_maximum_ZP100 As Short
		Dim j As Short
		Dim ScaleFactor As Double
		For j = 1 To L_NumberOfPlies 'Looking for largest safety factor
			' Failure strains are strength over modulus: slots 1 and 2 use property 1, slots 3 and
			' 4 use property 2, and slot 5 uses property 3.
			FailStrain1 = L_LaminaFailureStrength(1, j) / L_LaminaEngProperty(1, j)
			FailStrain2 = L_LaminaFailureStrength(2, j) / L_LaminaEngProperty(1, j)
			FailStrain3 = L_LaminaFailureStrength(3, j) / L_LaminaEngProperty(2, j)
			FailStrain4 = L_LaminaFailureStrength(4, j) / L_LaminaEngProperty(2, j)
			FailStrain5 = L_LaminaFailureStrength(5, j) / L_LaminaEngProperty(3, j)
			Cos_theta = Cos(L_PlyAngle(j) * Pi / 180) '*** COS and SIN ARE VB FUNCTIONS. cos_theta and sin_theta are local variables.
			Sin_theta = Sin(L_PlyAngle(j) * Pi / 180)
			Lx_Strain_1 = L_PlyStrain(1, 1, j) 'Here stress is strain
			Ly_Strain_2 = L_PlyStrain(2, 1, j) 'Here stress is strain
			Gxy_Strain_12 = L_PlyStrain(3, 1, j) 'Here stress is strain
			' Standard rotation of strain into fibre axes, halving the engineering shear and
			' doubling it back. Example: at 90 degrees (cos 0, sin 1), l_Strain = Ly, m_PlyStrain
			' = Lx and Shear_PlyStrain = -Gxy.
			l_Strain = Lx_Strain_1 * Cos_theta ^ 2 + Ly_Strain_2 * Sin_theta ^ 2 + 2 * (Gxy_Strain_12 / 2) * Cos_theta * Sin_theta
			m_PlyStrain = Lx_Strain_1 * Sin_theta ^ 2 + Ly_Strain_2 * Cos_theta ^ 2 - 2 * (Gxy_Strain_12 / 2) * Sin_theta * Cos_theta
			Shear_PlyStrain = 2 * (-Lx_Strain_1 * Sin_theta * Cos_theta + Ly_Strain_2 * Sin_theta * Cos_theta + Gxy_Strain_12 / 2 * (Cos_theta ^ 2 - Sin_theta ^ 2))
			' The compressive ratios are negated so that compressive strain gives a positive
			' ratio; a ratio of 1 means the ply is at that failure strain, and shear is taken in
			' either sign.
			Strain(1) = -(l_Strain / FailStrain2)
			Strain(2) = l_Strain / FailStrain1
			Strain(3) = -(m_PlyStrain / FailStrain4)
			Strain(4) = m_PlyStrain / FailStrain3
			Strain(5) = Abs(Shear_PlyStrain / FailStrain5)
			Call FindMaxCompInArray(5, Strain, j_maximum_ZP100, MaxStrain_ZP100_compare_max)
			' The same ratios repeated at position 11 of the strain array.
			Lx_Strain_1 = L_PlyStrain(1, 11, j)
			Ly_Strain_2 = L_PlyStrain(2, 11, j)
			Gxy_Strain_12 = L_PlyStrain(3, 11, j)
			l_Strain = Lx_Strain_1 * Cos_theta ^ 2 + Ly_Strain_2 * Sin_theta ^ 2 + 2 * (Gxy_Strain_12 / 2) * Cos_theta * Sin_theta
			m_PlyStrain = Lx_Strain_1 * Sin_theta ^ 2 + Ly_Strain_2 * Cos_theta ^ 2 - 2 * (Gxy_Strain_12 / 2) * Sin_theta * Cos_theta
			Shear_PlyStrain = 2 * (-Lx_Strain_1 * Sin_theta * Cos_theta + Ly_Strain_2 * Sin_theta * Cos_theta + Gxy_Strain_12 / 2 * (Cos_theta ^ 2 - Sin_theta ^ 2))
			Strain(1) = -(l_Strain / FailStrain2)
			Strain(2) = l_Strain / FailStrain1
			Strain(3) = -(m_PlyStrain / FailStrain4)
			Strain(4) = m_PlyStrain / FailStrain3
			Strain(5) = Abs(Shear_PlyStrain / FailStrain5)
			Call FindMaxCompInArray(5, Strain, j_maximum_ZP100, Temp_max)
			'Retain the larger of the two maximum strain ratios
			If MaxStrain_ZP100_compare_max >= Temp_max Then
				L_Strain_Fibre_Compression_ZP10(j) = MaxStrain_ZP100_compare_max
			Else
				L_Strain_Fibre_Compression_ZP10(j) = Temp_max
			End If
		Next
		' The worst ratio over all plies; ties within 1E-6 are all listed as failed plies.
		Call FindMaxCompInArray(L_NumberOfPlies, L_Strain_Fibre_Compression_ZP10, j, MaxStrain_AllPlies)
		L_NumberOfFailedPlies = 0 'Failure by max strain
		For j = 1 To L_NumberOfPlies
			If My_IsEqual(L_Strain_Fibre_Compression_ZP10(j), MaxStrain_AllPlies, 0.000001) Then
				L_NumberOfFailedPlies = L_NumberOfFailedPlies + 1
				L_FailedPlyNo(L_NumberOfFailedPlies) = j
			End If
		Next
		' Strains scale linearly with load, so dividing the forces by the worst ratio gives the
		' failure load. Example: a worst ratio of 0.25 makes L_FailForce four times L_Force.
		ScaleFactor = 1 / MaxStrain_AllPlies
		For K = 1 To 6
			L_FailForce(K) = L_Force(K) * ScaleFactor
		Next
	End Sub
End Class
