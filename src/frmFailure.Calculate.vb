' Runs a failure analysis of a laminate under a user-entered force pattern and fills the ply grid
' and output boxes with the results. The calculate handler checks the ply and option data, scales
' the force pattern, and then calls CalMidPlaneStrain, PlyStressStrain and one failure routine, in
' that order, each one reading the status flags and globals the one before it set. For the
' BF_COMPRESSIVE option it also checks the notch geometry and toughness, gets the unnotched
' strength from FailureBF or from the user, and passes it with Kc to Bridging for a notched
' strength and bridging length. The second handler enters strengths for the plies by selecting
' each grid row in turn and calling the single-ply handler.
Partial Friend Class frmFailure
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer

	'    Failure analysis control form

	'**********************************************************************************
	'*  All the analyses conducted including linear elastic laminate stiffness as      *
	'*  well as strength are based on the following:                                  *
	'*                                                                                *
	'*  1.  classical laminate theory that does not take consideration of normal      *
	'*      stress, transverse shear stresses, and free-edge effect.                   *
	'*  2.  Stresses are determined based on FORCES applied at mid-plane.             *
	'*                                                                                *
	'**********************************************************************************

	Private Sub cmdCalculate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCalculate.Click, cmdCalculate1.Click
        Dim iFlag As Short
        ' Declared with upper bound 6 and filled from index 1, so slot 0 is unused; the same holds
        ' for TempForce.
        Dim TempArray(6) As Double
        Dim Temp_Pos As Short
        Dim SumZeroOrNot, TotalZeroOrNot As Short
        Dim I, J As Short
        Dim TempForce(6) As Double
        Dim NumberOfFailedPlies As Short
        ' L_StatusBFS starts at 0 on every click. If G_OptToughGivenOrPred is neither 0
        ' nor 1 it stays 0 and the bridging analysis is skipped.
        Dim L_StatusBFS As Short
        Dim L_StatusBridging As Boolean
        Dim MaxForceComponent As Double
        Dim VFailForce As Double
        Dim FailedPlyNumber() As Short
        Dim FailForceEstimated As Double
        Dim KcEstimated As Double
        Dim MsgBFAppliedScalor As String
        Dim StrUnNotch As String
        Dim BFMidPlaneStrainEstimated As Double
        Dim aorp As Double
        Dim borp As Double
        Dim rp As Double
        Dim BridgingLengthEstimated As Double
        Dim RemoteStressEstimated As Double
        Dim lcorp, Lgmnt_SoSun As Double
        Dim Remote_SroSun As Double

        ' The count is reset on every click so that only the plies flagged by this run get "Yes"
        ' in the grid.
        NumberOfFailedPlies = 0
        If G_NumberOfPlies <= 0 Then
            MsgBox("Total number of plies <= 0.")
            Exit Sub
        End If

        ' ReDim gives indices 0 to G_NumberOfPlies, so there is room for every ply to fail at
        ' indices 1 and up.
        ReDim FailedPlyNumber(G_NumberOfPlies)
        For I = 1 To G_NumberOfPlies
            ' Strength data are required for every ply except in the Bazant-Fleck case (option 4),
            ' where a ply may skip them when the unnotched strength is typed in (UNNOTCH_INPUTTED) or
            ' when its |angle| exceeds F_MaxAngle. And binds tighter than Or here, so both
            ' exemptions apply only with option 4.
            If G_StatusPlyStrength(I) = 0 And Not (G_OptUnNotch = UNNOTCH_INPUTTED And G_OptLaminaFailure = BF_COMPRESSIVE Or (Not G_OptUnNotch = UNNOTCH_INPUTTED And G_OptLaminaFailure = BF_COMPRESSIVE And Math.Abs(G_PlyAngle(I)) > F_MaxAngle)) Then
                MsgBox(" Strength data for ply number " & CStr(I) & " are not complete. Please re-enter.")
                Exit Sub
            End If
        Next I

        ' A current row of 0 also meets this test, so the selection is reset to the first row
        ' whenever the current row is not between 1 and G_NumberOfPlies - 1.
        If grdPly.CurrentRow.Index < 1 Or grdPly.CurrentRow.Index + 1 > G_NumberOfPlies Then
            grdPly.CurrentCell = grdPly.Rows(0).Cells(0)
            grdPly.ClearSelection()
            grdPly.Rows(0).Selected = True
        End If

        ' With UNNOTCH_INPUTTED the user types the unnotched strength into txtBFOutput0, so that
        ' box is cleared only for options 0 and 2, where the analysis writes it.
        If G_OptUnNotch = UNNOTCH_INPUTTED Then
            StrUnNotch = ""
        ElseIf G_OptUnNotch = UNNOTCH_PREDICTED Then
            txtBFOutput0.Text = ""
            StrUnNotch = " Only the unnotched strength will be calculated."
        ElseIf G_OptUnNotch = PLYSTRENGTHS_INPUT Then
            txtBFOutput0.Text = ""
            StrUnNotch = " Only the unnotched strength will be calculated."
        End If

        ' The notched-strength and bridging-length boxes are cleared on every run, so values left
        ' from a failed run are not shown.
        txtBFOutput2.Text = ""
        txtBFOutput3.Text = ""

        ' Column 3 holds the "Yes" failure mark. It is cleared for every row up to
        ' G_MaxNumberOfPlies, not only the plies in use.
        For J = 1 To G_MaxNumberOfPlies
            grdPly.Rows(J - 1).Cells(3).Value = ""
        Next J

        grdPly.CurrentCell = grdPly.Rows(0).Cells(0)
        grdPly.ClearSelection()
        grdPly.Rows(0).Selected = True
        grdOutputStresses0.Text = ""
        grdOutputStresses1.Text = ""
        grdOutputStresses2.Text = ""
        grdOutputStresses3.Text = ""
        grdOutputStresses4.Text = ""
        grdOutputStresses5.Text = ""

        ' iFlag = -1 marks the four classical criteria, whose failure loads and failed plies are
        ' written out near the end. The BF_COMPRESSIVE option writes its outputs on its own path.
        If G_OptLaminaFailure = MAXIMUM_STRESS Or G_OptLaminaFailure = MAXIMUM_STRAIN Or G_OptLaminaFailure = TSAI_HILL Or G_OptLaminaFailure = TSAI_WU Then
            iFlag = -1
        Else
            iFlag = 0
        End If

        ' Bridging concept is only implemented for Bazant-Fleck fracture mechanics analysis
        If G_OptLaminaFailure = BF_COMPRESSIVE Then

            If G_OptToughGivenOrPred = KC_GIVEN Or G_OptToughGivenOrPred = G_GIVEN Then
                ' An empty box stops the bridging step only. The unnotched part can still run,
                ' which is why StrUnNotch is added to the message.
                If txtParameter3.Text = "" Or txtParameter4.Text = "" Or txtParameter5.Text = "" Then
                    L_StatusBFS = 0
                    MsgBox("Data for the bridging analysis is incomplete." & StrUnNotch)

                Else
                    ' With AOW_AND_W the first parameter is the ratio a/w, which the checks
                    ' below keep between 0 and 1, so it is not divided by 1000. Lengths are
                    ' divided, e.g. 5 becomes 0.005.
                    If G_OptAorBorW = AOW_AND_W Then
                        G_BFInputData(2) = Val(txtParameter3.Text)
                    Else
                        G_BFInputData(2) = Val(txtParameter3.Text) / 1000.0#
                    End If
                    ' The second parameter is a length for every geometry option, so it is always
                    ' divided by 1000. The third is the toughness (Kc or Gc) and is stored
                    ' unscaled.
                    G_BFInputData(3) = Val(txtParameter4.Text) / 1000.0#
                    G_BFInputData(4) = Val(txtParameter5.Text)
                    L_StatusBFS = -1
                End If
            End If
            If L_StatusBFS <> 0 Then
                ' These checks read the raw text boxes, not the scaled G_BFInputData, so the a < w
                ' test compares values in the user's units. Any other geometry option gets no
                ' checks.
                Select Case G_OptAorBorW '----SELECT GEOMETRY
                    Case A_AND_B
                        If Val(txtParameter3.Text) <= 0.0# Then
                            MsgBox(" a<=0; please check input. No bridging analysis will be performed." & StrUnNotch)
                            L_StatusBFS = 0
                        ElseIf Val(txtParameter4.Text) <= 0.0# Then
                            MsgBox(" b<=0; please check input. No bridging analysis will be performed." & StrUnNotch)
                            L_StatusBFS = 0
                        End If
                    Case A_AND_W
                        If Val(txtParameter3.Text) <= 0.0# Then
                            MsgBox(" a<=0; please check input. No bridging analysis will be performed." & StrUnNotch)
                            L_StatusBFS = 0
                        ElseIf Val(txtParameter4.Text) <= Val(txtParameter3.Text) Then
                            MsgBox(" w<=a; please check input. No bridging analysis will be performed." & StrUnNotch)
                            L_StatusBFS = 0
                        End If
                    Case AOW_AND_W
                        If Val(txtParameter3.Text) <= 0.0# Then
                            MsgBox(" a/w <= 0. No bridging analysis will be performed. Please check the inputs.")
                            L_StatusBFS = 0
                        ElseIf Val(txtParameter3.Text) >= 1.0# Then
                            MsgBox(" a/w >= 1. No bridging analysis will be performed. Please check the inputs.")
                            L_StatusBFS = 0
                        ElseIf Val(txtParameter4.Text) <= 0.0# Then
                            MsgBox(" w <= 0. No bridging analysis will be performed. Please check the inputs.")
                            L_StatusBFS = 0
                        End If
                    Case Else
                End Select
            End If

            If L_StatusBFS = -1 Then

                If G_OptToughGivenOrPred = KC_GIVEN Then
                    KcEstimated = G_BFInputData(4) 'Kc
                ElseIf G_OptToughGivenOrPred = G_GIVEN Then
                    ' Kc comes from the square root of Gc times this stiffness, so the result is
                    ' usable only when the stiffness is positive.
                    If G_EngngConstant(6) <= 0.0# Then
                        G_BFInputData(4) = 0.0#
                        MsgBFAppliedScalor = "The calculated laminate equivalent stiffness (for calculating Kc from Gc) is zero or negative. " & Chr(13) & "This may arise with an unsymmetric laminate, where an equivalent stiffness is inappropriate. " & Chr(13) & "In this case please input a fracture toughness Kc instead. " & Chr(13) & "No bridging analysis will be performed."
                        MsgBox(MsgBFAppliedScalor)
                        L_StatusBFS = 0
                    End If
                    ' Kc = Sqrt(Gc / 1000 * E). For example Gc = 40 and E = 50000 give Sqrt(2000), about
                    ' 44.7. G_BFInputData(4) keeps the Gc the user typed, not Kc.
                    KcEstimated = System.Math.Sqrt(Val(txtParameter5.Text) / 1000.0# * G_EngngConstant(6)) 'Gc to Kc
                    G_BFInputData(4) = Val(txtParameter5.Text) 'store the original value of Gc input by the user into G_BFInputData
                End If
                ' This test covers both a Kc typed in as zero or negative and a Kc derived from
                ' Gc.
                If KcEstimated <= 0.0# Then
                    L_StatusBFS = 0 '-----do not perform BFS analysis
                    G_StatusDirty = -1
                    MsgBox(" Kc is less than or equal to zero. No bridging analysis will be performed." & StrUnNotch)
                    L_StatusBFS = 0 '-----do not perform BFS analysis
                End If
            End If

            ' The tolerance is 1e-12, so an axial entry of that size or smaller counts as zero.
            ' That ends the whole run, not just the bridging step.
            If My_IsEqual(Val(txtForceResultant0.Text), 0.0#, 0.000000000001#) Then
                MsgBox(" The axial force is zero. The BF compressive analysis is not appropriate.")
                Exit Sub
            ElseIf Val(txtForceResultant0.Text) > 0 Then
                MsgBFAppliedScalor = " Warning: the Sigma_L axial force component has been changed to a negative value."
                MsgBFAppliedScalor = MsgBFAppliedScalor & " A compressive axial force component is needed for the BF compressive analysis."

                MsgBox(MsgBFAppliedScalor)
                ' A minus sign is put in front of the text, e.g. "250" becomes "-250", and the
                ' later Val calls then read a compressive load.
                txtForceResultant0.Text = "-" & txtForceResultant0.Text
            End If
        End If
        ' When every box is zero nothing else runs, because the rest of the analysis is inside the
        ' Else branch.
        If Val(txtForceResultant0.Text) = 0 And Val(txtForceResultant1.Text) = 0 And Val(txtForceResultant2.Text) = 0 And Val(txtForceResultant3.Text) = 0 And Val(txtForceResultant4.Text) = 0 And Val(txtForceResultant5.Text) = 0 Then
            TotalZeroOrNot = 0
        Else
            TotalZeroOrNot = 1
        End If
        If TotalZeroOrNot = 0 Then
            MsgBox("All the force pattern components are zero. Please check.")
        Else
            G_Force(1) = Val(txtForceResultant0.Text)
            G_Force(2) = Val(txtForceResultant1.Text)
            G_Force(3) = Val(txtForceResultant2.Text)
            G_Force(4) = Val(txtForceResultant3.Text)
            G_Force(5) = Val(txtForceResultant4.Text)
            G_Force(6) = Val(txtForceResultant5.Text)
            If Val(txtForceResultant0.Text) = 0 Then G_Force(1) = 0.0#
            If Val(txtForceResultant1.Text) = 0 Then G_Force(2) = 0.0#
            If Val(txtForceResultant2.Text) = 0 Then G_Force(3) = 0.0#
            If Val(txtForceResultant3.Text) = 0 Then G_Force(4) = 0.0#
            If Val(txtForceResultant4.Text) = 0 Then G_Force(5) = 0.0#
            If Val(txtForceResultant5.Text) = 0 Then G_Force(6) = 0.0#
            '   BFS failure analysis is only possible for the axial load, so Nxy, Mx, and My are disabled for BFS.
            If G_OptLaminaFailure = BF_COMPRESSIVE Then
                G_Force(4) = 0.0#
                G_Force(5) = 0.0#
                G_Force(6) = 0.0#
            End If
            ' The statuses are cleared before the new calculation, so results left from a previous
            ' click cannot pass the checks after the strain and stress calls.
            G_StatusMidPlaneStrain = 0
            G_StatusPlyStressStrain = 0

            ' TempArray gets the magnitude of each component. FindMaxCompInArray then returns the
            ' largest one and its position.
            For I = 1 To 6
                TempArray(I) = System.Math.Abs(G_Force(I))
            Next I
            Call FindMaxCompInArray(6, TempArray, Temp_Pos, MaxForceComponent)
            ' The pattern is scaled so that its largest component matches
            ' G_LaminaElasticProperty(1, 1) times the first ply's thickness over 1000. For example
            ' 140000 × 0.125 / (1000 × 500) = 0.035, so a largest component of 500 becomes 17.5.
            VFailForce = G_LaminaElasticProperty(1, 1) * G_PlyThickness(1) / (1000.0# * MaxForceComponent)
            If MaxForceComponent = 0 Then
                MsgBox("Zero force pattern. Exit failure analysis.")
            Else
                If VFailForce = 0 Then
                    MsgBox("scalor=0. Something must be wrong. Please check. Set scalor to 1.")
                    MsgBox("Please check the input data - the problem seems to be poorly scaled.")
                    VFailForce = 1.0#
                End If

                For I = 1 To 6
                    TempForce(I) = G_Force(I) * VFailForce
                Next I

                ' The mid-plane strains come from the compliance and the scaled forces.
                ' PlyStressStrain reads them next to give stresses and strains for each ply.
                Call CalMidPlaneStrain(G_StatusCompliance, G_Compliance, TempForce, G_StatusMidPlaneStrain, G_MidPlaneStrain)

                If G_StatusMidPlaneStrain = 0 Then
                    MsgBox(" Mid-Plane strains have not been calculated.")
                    Exit Sub
                End If
                Call PlyStressStrain(G_NumberOfPlies, G_StatusMidPlaneStrain, G_MidPlaneStrain, G_PlyThickness, G_JointZCoor, G_PlyQbar, G_StatusPlyStressStrain, G_PlyStress, G_PlyStrain, G_LocationPlyThickness) 'In global coordinate
                If G_StatusPlyStressStrain = 0 Then
                    MsgBox(" Ply stresses and strains have not been calculated.")
                    Exit Sub
                End If
                ' SumZeroOrNot stays -1 only when every scaled component is zero. The loop stops
                ' at the first nonzero one.
                If G_StatusPlyStressStrain = -1 Then
                    For I = 1 To 6
                        If TempForce(I) = 0 Then
                            SumZeroOrNot = -1
                        Else
                            SumZeroOrNot = 0
                            Exit For
                        End If
                    Next I
                    If SumZeroOrNot = -1 Then
                        MsgBox(MsgBFAppliedScalor)
                        Exit Sub
                    End If
                End If
                ' Each criterion fills NumberOfFailedPlies, FailedPlyNumber and F_FailForce from
                ' the ply stresses or strains and the scaled forces.
                If G_OptLaminaFailure = MAXIMUM_STRESS Then
                    Call FailureMaxStress(G_NumberOfPlies, G_LaminaFailStrength, G_PlyStress, G_PlyAngle, TempForce, NumberOfFailedPlies, FailedPlyNumber, F_FailForce)
                ElseIf G_OptLaminaFailure = MAXIMUM_STRAIN Then
                    Call FailureMaxStrain(G_NumberOfPlies, G_LaminaFailStrength, G_LaminaEngProperty, G_PlyStrain, G_PlyAngle, TempForce, NumberOfFailedPlies, FailedPlyNumber, F_FailForce)
                ElseIf G_OptLaminaFailure = TSAI_HILL Then
                    Call FailureTsaiHill(G_NumberOfPlies, G_LaminaFailStrength, G_PlyStress, G_PlyAngle, TempForce, NumberOfFailedPlies, FailedPlyNumber, F_FailForce)
                ElseIf G_OptLaminaFailure = TSAI_WU Then
                    Call FailureTsaiWu(G_NumberOfPlies, G_LaminaFailStrength, G_PlyStress, G_PlyAngle, TempForce, NumberOfFailedPlies, FailedPlyNumber, F_FailForce)
                ElseIf G_OptLaminaFailure = BF_COMPRESSIVE Then
                    '   BFS criterion only accepts homogeneous axial load. The following case also avoids apparently inconsistent results when Nxy=0.
                    If G_OptOutputStress = OutputStress Then 'time-averaged stress in matrix
                        BFMidPlaneStrainEstimated = 1.0#
                    Else 'phase average stress in matrix
                        ' This factor is 1e6 times the axial mid-plane strain divided by the
                        ' average axial stress N1/h. For example a strain of -0.001 with N1 = -100
                        ' and h = 2 gives 1e6 × -0.001 / -50 = 20. A negative factor means tension
                        ' under compression, and the run ends.
                        BFMidPlaneStrainEstimated = (1000000.0# * G_MidPlaneStrain(1)) / (TempForce(1) / G_TotalThickness)
                        If BFMidPlaneStrainEstimated <= 0.0# Then
                            MsgBox(" The mid-plane axial strain is tensile for an applied compressive axial load. The BFS compressive failure criterion is not appropriate.")
                            Exit Sub
                        End If
                    End If
                    If G_OptUnNotch <> UNNOTCH_INPUTTED Then

                        G_PlotMsgs1 = -1
                        G_PlotMsgs2 = -1
                        G_PlotMsgs3 = -1
                        ' FailureBF sets L_StatusBridging and fills G_BFInputData(1), the
                        ' unnotched strength, which the next steps use.
                        Call FailureBF(G_NumberOfPlies, G_LaminaFailStrength, G_LaminaEngProperty, G_PlyStress, G_PlyAngle, TempForce, NumberOfFailedPlies, FailedPlyNumber, F_FailForce, L_StatusBridging, G_PlyQbar, G_TotalThickness, G_BFInputData(1), G_OptUnNotch)
                        If L_StatusBridging = False Then Exit Sub '-----EXIT SUB

                        If TempForce(1) <> 0.0# Then '------------- G_Force(1) changed 29/10/12 (to slenderness chart paper).
                            ' The multiplier brings the axial component to minus the unnotched
                            ' strength. For example a strength of 500 and TempForce(1) = -10 give
                            ' 50, so F_FailForce(1) becomes -500.
                            FailForceEstimated = -G_BFInputData(1) / TempForce(1)
                        End If
                        For I = 1 To 6
                            F_FailForce(I) = TempForce(I) * FailForceEstimated
                        Next I

                        ' The strength is shown multiplied by the factor from the output-stress
                        ' option. The typed-in branch below divides by the same factor, so both
                        ' options store the same quantity.
                        txtBFOutput0.Text = my_Format(G_BFInputData(1) * BFMidPlaneStrainEstimated, G_DataFormat)
                        For I = 1 To NumberOfFailedPlies
                            ' FailedPlyNumber holds 1-based ply numbers, so the grid row is the
                            ' ply number minus one.
                            grdPly.Rows(FailedPlyNumber(I) - 1).Cells(3).Value = "Yes"
                        Next I

                        grdPly.ClearSelection()
                        grdPly.Rows(0).Selected = True
                        grdPly.CurrentCell = grdPly.Rows(0).Cells(0)
                        Call Fill_PlyProps(1)
                        ' Reaching here with L_StatusBFS = 0 means the unnotched results are
                        ' already shown and only the bridging step is skipped.
                        If L_StatusBFS = 0 Then
                            G_StatusDirty = -1
                            Exit Sub
                        End If
                    ElseIf G_OptUnNotch = UNNOTCH_INPUTTED Then
                        ' For example a typed 1000 with a factor of 20 stores 50. A non-numeric
                        ' entry gives 0, which the next test rejects.
                        G_BFInputData(1) = Val(txtBFOutput0.Text) / BFMidPlaneStrainEstimated
                        If G_BFInputData(1) <= 0.0# Then
                            MsgBox("Please put in a positive value for the unnotched strength")
                            Exit Sub '-----EXIT SUB
                        End If
                        If L_StatusBFS = 0 Then Exit Sub '-----EXIT SUB
                    End If
                    ' Bridging takes Kc and G_BFInputData(1) to (4), meaning the unnotched
                    ' strength, the two geometry values and the toughness, and returns rp, aorp,
                    ' borp, lcorp and two scaled results.
                    Call Bridging(G_OptGeometry, G_OptAorBorW, KcEstimated, G_BFInputData, rp, aorp, borp, lcorp, Lgmnt_SoSun, Remote_SroSun)
                    ' The length is lcorp scaled by rp. It is later shown times 1000, which undoes
                    ' the division by 1000 applied to the typed lengths, e.g. 0.004 is shown as 4.
                    BridgingLengthEstimated = lcorp * rp
                    ' Remote_SroSun is a ratio to the unnotched strength, so the notched remote
                    ' stress is that strength times the ratio.
                    RemoteStressEstimated = G_BFInputData(1) * Remote_SroSun

                    If Not (aorp + borp > 0.0#) Then
                        MsgBox("Error in the calculations: a+b are less than 0.")
                    ElseIf G_OptGeometry >= HOLE Then
                        ' For the holes, R = aorp and w = aorp + borp in the R/w < 0.25 and (R + lc)/w < 0.75
                        ' reliability test. Failing the test only warns and still shows the results.
                        If Not (aorp / (aorp + borp) < 0.25# And (aorp + lcorp) / (aorp + borp) < 0.75#) Then
                            MsgBFAppliedScalor = " Reliable bridging data for a laminate with a hole are only available for R/w<0.25 and (R+lc)/w<0.75. "
                            MsgBFAppliedScalor = MsgBFAppliedScalor & " For the current input data, results have been estimated by comparison with asymptotic values and the centre-notch case."
                            MsgBox(MsgBFAppliedScalor)
                        End If
                    End If
                    ' TempForce(4) to (6) were set to zero for this option earlier, so only the
                    ' transverse and shear components can trigger this warning.
                    If TempForce(2) <> 0 Or TempForce(3) <> 0 Then
                        MsgBFAppliedScalor = "Warning" & Chr(13) & "Notched strength predictions may not be accurate with applied shear or transverse loads."
                        MsgBFAppliedScalor = MsgBFAppliedScalor & "See JY Shu and NA Fleck, Microbuckle initiation of fibre composites under multiaxial loading, Proc Roy Soc, Vol A453, 2063-2083 (1997)"
                        MsgBFAppliedScalor = MsgBFAppliedScalor & " and  NA Fleck, D Liu and JY Shu, Microbuckle initiation from a hole and from the free edge of a fibre composite, Submitted to Int J Solids and Structures, 1998"
                        MsgBFAppliedScalor = MsgBFAppliedScalor & " for a discussion of theoretical results." & Chr(13)
                        MsgBFAppliedScalor = MsgBFAppliedScalor & Chr(13) & "When using the laminate strength input option the laminate strength with the current loading pattern should be used."
                        MsgBox(MsgBFAppliedScalor)
                    End If
                End If
                If iFlag = -1 Then
                    For I = 1 To NumberOfFailedPlies
                        grdPly.Rows(FailedPlyNumber(I) - 1).Cells(3).Value = "Yes"
                    Next I
                    grdPly.CurrentCell = grdPly.Rows(0).Cells(0)
                    grdPly.ClearSelection()
                    grdPly.Rows(0).Selected = True
                    Call Fill_PlyProps(1)

                    ' The six failure force components go to the six output boxes in the same
                    ' order as the force input boxes.
                    grdOutputStresses0.Text = my_Format(F_FailForce(1), G_DataFormat)
                    grdOutputStresses1.Text = my_Format(F_FailForce(2), G_DataFormat)
                    grdOutputStresses2.Text = my_Format(F_FailForce(3), G_DataFormat)
                    grdOutputStresses3.Text = my_Format(F_FailForce(4), G_DataFormat)
                    grdOutputStresses4.Text = my_Format(F_FailForce(5), G_DataFormat)
                    grdOutputStresses5.Text = my_Format(F_FailForce(6), G_DataFormat)
                ElseIf G_OptLaminaFailure = BF_COMPRESSIVE Then
                    ' A bridging length is shown for CEN, SEN and HOLE only. Countersunk and
                    ' filled holes show only the notched strength, and any other geometry leaves
                    ' both boxes empty.
                    Select Case G_OptGeometry
                        Case CEN, SEN, HOLE
                            txtBFOutput2.Text = my_Format(RemoteStressEstimated * BFMidPlaneStrainEstimated, G_DataFormat)
                            txtBFOutput3.Text = my_Format(1000.0# * BridgingLengthEstimated, G_DataFormat)
                        Case COUNTERSUNKHOLE
                            txtBFOutput2.Text = my_Format(RemoteStressEstimated * BFMidPlaneStrainEstimated, G_DataFormat)
                            txtBFOutput3.Text = ""
                        Case FILLEDHOLE
                            txtBFOutput2.Text = my_Format(RemoteStressEstimated * BFMidPlaneStrainEstimated, G_DataFormat)
                            txtBFOutput3.Text = ""
                    End Select
                End If
                ' G_Force is reloaded from the boxes, so it keeps the unscaled user input,
                ' including a negated axial entry. This also undoes the zeroing of components 4 to
                ' 6 done for BF_COMPRESSIVE.
                G_Force(1) = Val(txtForceResultant0.Text)
                G_Force(2) = Val(txtForceResultant1.Text)
                G_Force(3) = Val(txtForceResultant2.Text)
                G_Force(4) = Val(txtForceResultant3.Text)
                G_Force(5) = Val(txtForceResultant4.Text)
                G_Force(6) = Val(txtForceResultant5.Text)
                If Val(txtForceResultant0.Text) = 0 Then TempForce(1) = 0.0#
                If Val(txtForceResultant1.Text) = 0 Then TempForce(2) = 0.0#
                If Val(txtForceResultant2.Text) = 0 Then TempForce(3) = 0.0#
                If Val(txtForceResultant3.Text) = 0 Then TempForce(4) = 0.0#
                If Val(txtForceResultant4.Text) = 0 Then TempForce(5) = 0.0#
                If Val(txtForceResultant5.Text) = 0 Then TempForce(6) = 0.0#
                ' G_StatusDirty is set on every run that reaches this point, including runs that
                ' only warned.
                G_StatusDirty = -1
            End If
        End If
    End Sub

	''' <summary>
	''' This enters strengths ply by ply through the single-ply handler. In a symmetric layup
	''' only the first half, rounded up, is visited, e.g. 4 plies for both 7 and 8.
	''' </summary>
	Private Sub cmdEnterAllPlyStrengths_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnterAllPlyStrengths.Click, cmdEnterAllPlyStrengths1.Click
		Dim I, VUpperLimit As Short
		' The first call to the single-ply handler runs with F_Msgs True. Every later call in the
		' loop runs with False, until the last line sets it back.
		F_Msgs = True
		If G_NumberOfPlies <= 0 Then Exit Sub
		If G_OptSymmetric = SYMMETRIC Then
			If G_NumberOfPlies Mod 2 = 0 Then
				' The count is even, so the halving is exact before it is converted to Short. In
				' the odd branch, adding one first keeps the middle ply.
				VUpperLimit = G_NumberOfPlies / 2
			Else
				VUpperLimit = (G_NumberOfPlies + 1) / 2
			End If
		Else
			VUpperLimit = G_NumberOfPlies
		End If
		For I = 1 To VUpperLimit
			grdPly.ClearSelection()
			grdPly.Rows(I - 1).Selected = True
			grdPly.CurrentCell = grdPly.Rows(I - 1).Cells(0)
			' The single-ply handler works on the current grid row, so the row is selected and
			' made current before each call.
			cmdEnterHighlightedPlyStrength_Click(cmdEnterHighlightedPlyStrength, New System.EventArgs())
			F_Msgs = False
			' The loop stops at the first ply whose strength status is still 0 after entry. In
			' that case the first row is not reselected and F_Msgs stays False.
			If G_StatusPlyStrength(I) = 0 Then Exit Sub
		Next I
		grdPly.ClearSelection()
		grdPly.Rows(0).Selected = True
		grdPly.CurrentCell = grdPly.Rows(0).Cells(0)
		' After the loop the first row is selected and entered once more, so the form ends with
		' ply 1 current.
		cmdEnterHighlightedPlyStrength_Click(cmdEnterHighlightedPlyStrength, New System.EventArgs())
		F_Msgs = True
	End Sub

End Class
