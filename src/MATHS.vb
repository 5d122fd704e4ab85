''' <summary>
''' Holds the shared state and numeric helpers for a laminated-composite elastic analysis. The state
''' covers global per-ply and laminate arrays, option codes, and status flags that record which
''' results are current. Calculation runs from a 6x6 stiffness or compliance matrix through
''' CalForces or CalMidPlaneStrain. PlyStressStrain then samples strain and stress at 11 stations
''' through each ply, and AvrStressStrain averages them by thickness. Each of those steps checks the
''' status flag of its input and, if it is still 0, shows a message and returns. G_ReDimZero,
''' G_ReDimPreserve and Clear_Globals size or reset the globals, while MatrxInverse, the text
''' parsers and the formatter support input and display.
''' </summary>
Module MATHS
    Public Const Pi As Double = 3.14159265358979
    'Format constant
    Public Const ENGNG As Short = 0
    Public Const MICRO As Short = 1
    'Option data
    Public Const SYMMETRIC As Short = 0
    Public Const UNSYMMETRIC As Short = 1
    Public Const CEN As Short = 1
    Public Const SEN As Short = 2
    Public Const HOLE As Short = 3
    Public Const COUNTERSUNKHOLE As Short = 4
    Public Const FILLEDHOLE As Short = 5
    '******************************************************
    Public Const BUCKLE_LENGTH As Short = 1
    Public Const LIGAMENT_STRESS As Short = 2
    Public Const MAXIMUM_STRESS As Short = 0
    Public Const MAXIMUM_STRAIN As Short = 1
    Public Const TSAI_HILL As Short = 2
    Public Const TSAI_WU As Short = 3
    Public Const BF_COMPRESSIVE As Short = 4
    Public Const KC_GIVEN As Short = 0
    Public Const G_GIVEN As Short = 1
    Public Const TOUGH_PREDICTED As Short = 2
    Public Const K_MIX As Short = 0
    Public Const G_MIX As Short = 1
    Public Const ToughAsK As Short = 0
    Public Const ToughAsG As Short = 1
    Public Const A_AND_B As Short = 0
    Public Const A_AND_W As Short = 1
    Public Const AOW_AND_W As Short = 2
    Public Const UNNOTCH_PREDICTED As Short = 0
    Public Const UNNOTCH_INPUTTED As Short = 1
    Public Const PLYSTRENGTHS_INPUT As Short = 2
    Public Const InputForce As Short = 0
    Public Const InputStrain As Short = 1
    Public Const OutputStress As Short = 0
    Public Const OutputStrain As Short = 1
    Public G_PlotMsgs1, G_PlotMsgs2, G_PlotMsgs3 As Short
    Public G_Comments, G_CompositeName, G_FileName, G_CurrentWorkingDirectory, G_DatabaseName As String
    Public G_DataFormat As Short
    Public G_OptToughGivenOrPred As Short
    Public G_OptToughGorKMix As Short
    Public G_OptToughAsGorK As Short
    Public G_OptLaminaInputProp As Short
    Public G_OptSymmetric As Short
    Public G_OptLaminaFailure As Short
    Public G_OptAorBorW As Short
    Public G_OptGeometry As Short
    Public G_OptUnNotch As Short
    Public G_OptInputForce As Short
    Public G_OptOutputStress As Short
    ''' <summary>
    ''' Per-ply arrays use indices 1 to G_NumberOfPlies with index 0 unused, except G_JointZCoor,
    ''' whose index 0 is the bottom of ply 1; G_ReDimZero and G_ReDimPreserve size them all from the
    ''' ply count.
    ''' </summary>
    Public G_PlyAngle, G_PlyThickness As Double()
    Public G_PlyQbar As Double(,,)
    ''' <summary>
    ''' G_PlyStress and G_PlyStrain are indexed as (component 1 to 3, station 1 to 11 through the
    ''' ply thickness, ply); PlyStressStrain fills them and AvrStressStrain reads them.
    ''' </summary>
    Public G_PlyStress As Double(,,)
    Public G_PlyStrain As Double(,,)
    Public G_LaminaElasticProperty As Double(,)
    Public G_LaminaEngProperty As Double(,)
    Public G_JointZCoor As Double()
    Public G_LocationPlyThickness As Double(,)
    Public G_MaxNumberOfPlies As Short
    Public G_MaxNumberLookupData As Short
    Public G_NumberOfPlies As Short
    Public G_TotalThickness As Double
    ''' <summary>
    ''' G_Stiffness multiplies a 6-vector of mid-plane strains (1 to 3) and curvatures (4 to 6) to
    ''' give G_Force in CalForces, while G_Compliance maps G_Force back to G_MidPlaneStrain in
    ''' CalMidPlaneStrain.
    ''' </summary>
    Public G_Stiffness As Double(,) 'elastic stiffness
    Public G_EngngConstant() As Double
    Public G_Compliance As Double(,)
    Public G_Force() As Double
    Public G_MidPlaneStrain() As Double
    Public G_LaminaFailStrength As Double(,)
    Public G_BFInputData As Double()
    Public G_NumberLayup As Short
    Public G_Vol(,), G_Ep(), G_GTough(), G_KTough() As Double
    Public G_InputToughToFit As Double()
    ''' <summary>
    ''' Status flags hold 0 until a result is computed and True afterwards, which a Short stores as
    ''' -1; the calculation routines test only for 0, so any nonzero value counts as done.
    ''' </summary>
    Public G_StatusPlyStressStrain As Short
    Public G_StatusPlyQbar(), G_StatusPlyStrength() As Short
    Public G_StatusStiffness As Short
    Public G_StatusCompliance As Short
    Public G_StatusMidPlaneStrain As Short
    Public G_StatusForces As Short
    Public G_StatusStiffCompMid As Short
    Public G_StatusReadFromFileOpen As Short
    Public G_StatusDirty As Short
    Public G_DiffPlies As Short
    Public G_BestFitStatus As Short
    ''' <summary>
    ''' Averages stress and strain over the laminate. Each ply's 11 station values get equal weight,
    ''' scaled by the ply thickness and divided by the total thickness. For two plies of thickness 1
    ''' with uniform stress 10 and 20, AStress is (10 + 20) / 2 = 15. A zero total thickness gives
    ''' infinite or NaN results.
    ''' </summary>
    Public Sub AvrStressStrain(ByRef L_NumberOfPlies As Short,
                               ByRef L_TotalThickness As Double,
                               ByRef L_PlyStress(,,) As Double,
                               ByRef L_PlyStrain(,,) As Double,
                               ByRef L_PlyThickness() As Double,
                               ByRef AStress() As Double,
                               ByRef AStrain() As Double)

        Dim I, J, K As Short
        Dim AveStress(3), AveStrain(3) As Double

        ' ReDim creates fresh zeroed arrays indexed 1 to 3, replacing whatever the caller passed
        ' in.
        ReDim AStress(3), AStrain(3)
        For J = 1 To 3
            AveStress(J) = 0.0#
            AveStrain(J) = 0.0#
            For I = 1 To L_NumberOfPlies
                For K = 1 To 11
                    AveStress(J) = AveStress(J) + L_PlyStress(J, K, I) * L_PlyThickness(I) / 11.0#
                    AveStrain(J) = AveStrain(J) + L_PlyStrain(J, K, I) * L_PlyThickness(I) / 11.0#
                Next
            Next
            AStress(J) = AveStress(J) / L_TotalThickness
            AStrain(J) = AveStrain(J) / L_TotalThickness
        Next

    End Sub
    ''' <summary>
    ''' Multiplies the 6x6 stiffness by the mid-plane strain and curvature vector to give six force
    ''' and moment resultants. L_Force must already hold indices 1 to 6. If the stiffness status is
    ''' 0 it shows a message and leaves L_Force and L_StatusForces unchanged.
    ''' </summary>
    Public Sub CalForces(ByRef L_StatusStiffness As Short,
                         ByRef L_Stiffness(,) As Double,
                         ByRef L_Force() As Double,
                         ByRef L_StatusForces As Short,
                         ByRef L_MidPlaneStrain() As Double)

        Dim I, L As Short

        If L_StatusStiffness = 0 Then
            MsgBox("Stiffness matrix not calculated yet. Please check")
            Exit Sub
        End If

        For I = 1 To 6
            L_Force(I) = 0.0#
            For L = 1 To 6
                L_Force(I) = L_Force(I) + L_Stiffness(I, L) * L_MidPlaneStrain(L)
            Next L
        Next I
        ' True assigned to a Short stores -1, which the status tests read as done.
        L_StatusForces = True

    End Sub
    'Calculates Mid-Plane STRAIN of the laminate given forces   
    Public Sub CalMidPlaneStrain(ByRef L_StatusCompliance As Short,
                                 ByRef L_Compliance(,) As Double,
                                 ByRef L_Force() As Double,
                                 ByRef L_StatusMidPlaneStrain As Short,
                                 ByRef L_MidPlaneStrain() As Double)
        Dim I, L As Short

        ' Without a computed compliance, the old mid-plane strain and its status stay as they
        ' were.
        If L_StatusCompliance = 0 Then
            MsgBox("Compliance matrix not calculated yet. Please check")
            Exit Sub
        End If

        For I = 1 To 6
            L_MidPlaneStrain(I) = 0.0#
            For L = 1 To 6
                L_MidPlaneStrain(I) = L_MidPlaneStrain(I) + L_Compliance(I, L) * L_Force(L)
            Next L
        Next I
        L_StatusMidPlaneStrain = True

    End Sub
    Public Sub Clear_Globals()

        'reset all status back to false and clear all arrays and form fields

        Dim I As Short

        ' G_SetScalorToZero sets G_NumberOfPlies to 0 before G_ReDimZero reads it, so every
        ' per-ply array shrinks to index 0 only.
        G_SetScalorToZero()
        G_ReDimZero(G_NumberOfPlies)
        G_StatusPlyStressStrain = False
        G_StatusStiffness = False
        G_StatusCompliance = 0
        G_StatusMidPlaneStrain = 0
        G_StatusForces = False
        G_StatusStiffCompMid = False

        G_StatusReadFromFileOpen = False
        G_StatusDirty = 0

        G_DiffPlies = 0
        G_BestFitStatus = 0

        frmElastic.txtCompositeName.Text = ""
        frmElastic.txtComments.Text = ""
        frmElastic.txtplyinfo0.Text = ""
        frmElastic.txtplyinfo1.Text = ""
        frmElastic.txtplyinfo2.Text = ""
        frmElastic.txtEngConst0.Text = ""
        frmElastic.txtEngConst1.Text = ""
        frmElastic.txtEngConst2.Text = ""
        frmElastic.txtEngConst3.Text = ""
        frmElastic.txtEngConst4.Text = ""
        frmElastic.txtEngConst5.Text = ""
        frmElastic.txtPlyProperty0.Text = ""
        frmElastic.txtPlyProperty1.Text = ""
        frmElastic.txtPlyProperty2.Text = ""
        frmElastic.txtPlyProperty3.Text = ""
        frmElastic.txtPlyProperty4.Text = ""
        frmElastic.grdPly.ClearSelection()
        ' Blanks the first three cells of grid rows 0 to G_MaxNumberOfPlies - 1, so the grid needs
        ' at least that many rows; with G_MaxNumberOfPlies at 0 the loop does nothing.
        For I = 1 To G_MaxNumberOfPlies
            frmElastic.grdPly.Rows(I - 1).Cells(0).Value = ""
            frmElastic.grdPly.Rows(I - 1).Cells(1).Value = ""
            frmElastic.grdPly.Rows(I - 1).Cells(2).Value = ""
        Next I

        frmElastic.txtNumberOfPlies.Text = ""
        G_NumberOfPlies = 0

        MDICSM.Text = "Composite Compressive Strength Modeller: Elastic Analysis"

    End Sub
    Public Sub ConvertTextToDataMpfs(ByRef Oneline As String,
                                    ByRef ChangeNum As Short,
                                    ByRef DataFromText As Double(),
                                    ByRef StringFromText As String())

        Dim L_CharMid, I, L_N, L_NMid As Short
        Dim Pick, ChangeString, TempText As String

        ReDim DataFromText(ChangeNum)
        ReDim StringFromText(ChangeNum)

        'initialize data
        For I = 1 To ChangeNum
            DataFromText(I) = 0.0#
            StringFromText(I) = ""
        Next I

        ChangeString = Trim(Oneline)

        If ChangeString = "" Then Exit Sub

        TempText = ""
        For I = 1 To Len(ChangeString)
            If Mid(ChangeString, I, 1) = Chr(34) Then 'quotation mark
            Else
                TempText = TempText + Mid(ChangeString, I, 1)
            End If
        Next I
        ChangeString = TempText

        L_N = 1

        Do While Len(ChangeString) > 0

            L_CharMid = InStr(1, ChangeString, ",")

            If L_CharMid = 0 Then    'no more comma
                Pick = ChangeString
                ChangeString = ""
            Else                    'L_CharMid<>0
                L_NMid = L_CharMid - 1
                If L_NMid < 1 Then Exit Do
                Pick = Mid(ChangeString, 1, L_NMid)
                ' Drops the picked field and its comma; Trim removes the space that usually
                ' follows the comma.
                ChangeString = Trim(Right(ChangeString, Len(ChangeString) - L_NMid - 1))
            End If

            ' Fields beyond ChangeNum are ignored rather than stored.
            If L_N > ChangeNum Then
                Exit Do
            Else
                StringFromText(L_N) = Pick
                DataFromText(L_N) = Val(Pick)
                L_N = L_N + 1
            End If
        Loop

    End Sub
    ''' <summary>
    ''' Reads up to ChangeNum space-separated numbers, skipping non-numeric words and everything
    ''' after an apostrophe. Changable becomes True (-1) if any numeric token is seen. For 3 plies
    ''' 0.125 ' thickness, slots 1 and 2 get 3 and 0.125. A blank line, or one starting with an
    ''' apostrophe, returns all zeros with Changable 0.
    ''' </summary>
    Public Sub ConvertTextToData(ByRef Oneline As String,
                                 ByRef ChangeNum As Short,
                                 ByRef DataFromText As Double(),
                                 ByRef Changable As Short)
        Dim L_CharMid, I, L_NMid As Short
        Dim Pick, ChangeString As String
        Dim TempData As Short

        ReDim DataFromText(ChangeNum)

        'initialize data
        For I = 1 To ChangeNum
            DataFromText(I) = 0.0#
        Next I

        ChangeString = Trim(Oneline)

        Changable = 0

        'blank line return
        If ChangeString = "" Then Exit Sub

        L_CharMid = InStr(1, ChangeString, "'")

        ' An apostrophe as the first character makes the whole line a comment.
        If L_CharMid = 1 Then Exit Sub

        If L_CharMid > 1 Then
            ChangeString = Left(ChangeString, L_CharMid - 1)
        End If

        TempData = 0

        Do While Len(ChangeString) > 0    'when more than 1 space left keep on going

            L_CharMid = InStr(1, ChangeString, " ")

            If L_CharMid = 0 Then    'no more space
                Pick = ChangeString
                ChangeString = ""
            Else                    'L_CharMid<>0
                L_NMid = L_CharMid - 1
                If L_NMid < 1 Then Exit Do
                Pick = Mid(ChangeString, 1, L_NMid)
                ' Right keeps the separating space and Trim then strips it with any further
                ' spaces, so repeated spaces never produce an empty token.
                ChangeString = Trim(Right(ChangeString, Len(ChangeString) - L_NMid))
            End If

            If IsNumeric(Pick) = True Then
                TempData = TempData + 1
                ' Changable is raised by any numeric token, including one beyond ChangeNum that is
                ' not stored.
                Changable = True
                If TempData > ChangeNum Then
                    Exit Do
                Else
                    DataFromText(TempData) = Val(Pick)
                End If
            End If

        Loop

    End Sub
    ''' <summary>
    ''' Scans InArray(1..N) for the largest value and its index. Only a strictly larger value
    ''' replaces the current one, so ties keep the first index. For (3, 7, 7, 2) with N = 4 it
    ''' returns IMax 2 and MaxValue 7. N below 1 shows a message and returns 0 for both.
    ''' </summary>
    Public Sub FindMaxCompInArray(ByRef N As Short,
                                  ByRef InArray() As Double,
                                  ByRef IMax As Short,
                                  ByRef MaxValue As Double)
        Dim I As Short

        If N < 1 Then
            MsgBox(" Non-positive dimension of array in FindMaxCompInArray. Set to 0.")
            MaxValue = 0.0#
            IMax = 0
            Exit Sub
        End If

        MaxValue = InArray(1)
        IMax = 1

        If N >= 2 Then
            For I = 2 To N
                If InArray(I) > MaxValue Then
                    MaxValue = InArray(I)
                    IMax = I
                End If
            Next I
        End If

    End Sub
    ''' <summary>
    ''' Mirrors FindMaxCompInArray for the smallest value; for (3, 1, 1, 2) it returns IMin 2, and N
    ''' below 1 gives 0 for both after a message.
    ''' </summary>
    Public Sub FindMinCompInArray(ByRef N As Short,
                                  ByRef InArray() As Double,
                                  ByRef IMin As Short,
                                  ByRef MinValue As Double)
        Dim I As Short

        If N < 1 Then
            MsgBox(" Non-positive dimension of array in FindMinCompInArray. Set to 0.")
            MinValue = 0.0#
            IMin = 0
            Exit Sub
        End If

        MinValue = InArray(1)
        IMin = 1

        If N >= 2 Then
            For I = 2 To N
                If InArray(I) < MinValue Then
                    MinValue = InArray(I)
                    IMin = I
                End If
            Next I
        End If

    End Sub
    ''' <summary>
    ''' Resizes the globals for a new ply count while keeping existing entries. ReDim Preserve may
    ''' change only the last dimension, so the ply index is always last and the leading sizes stay
    ''' fixed. Growing from 4 to 6 plies keeps plies 1 to 4 and adds zeroed plies 5 and 6, and
    ''' shrinking drops the top plies. Unlike G_ReDimZero it leaves G_BFInputData alone.
    ''' </summary>
    Public Sub G_ReDimPreserve(ByVal L_NumberOfPlies As Short)

        Dim J As Short

        J = L_NumberOfPlies

        ReDim Preserve G_LaminaElasticProperty(5, J)
        ReDim Preserve G_LaminaEngProperty(4, J)
        ReDim Preserve G_Force(6)
        ReDim Preserve G_MidPlaneStrain(6)
        ReDim Preserve G_LaminaFailStrength(6, J)
        ReDim Preserve G_Stiffness(6, 6) 'elastic stiffness
        ReDim Preserve G_EngngConstant(6)
        ReDim Preserve G_Compliance(6, 6)
        ReDim Preserve G_MidPlaneStrain(6)
        ReDim Preserve G_PlyAngle(J)
        ReDim Preserve G_PlyThickness(J)
        ReDim Preserve G_PlyQbar(3, 3, J)
        ReDim Preserve G_StatusPlyQbar(J)
        ReDim Preserve G_StatusPlyStrength(J)
        ReDim Preserve G_JointZCoor(J)
        ReDim Preserve G_PlyStrain(3, 11, J)
        ReDim Preserve G_PlyStress(3, 11, J)
        ReDim Preserve G_LocationPlyThickness(11, J)

    End Sub
    ''' <summary>
    ''' Reallocates the same arrays without Preserve, so every entry becomes 0 and earlier data is
    ''' discarded; G_PlyStress(3, 11, J), for example, holds components 1 to 3 at stations 1 to 11
    ''' for plies 1 to J.
    ''' </summary>
    Public Sub G_ReDimZero(ByVal L_NumberOfPlies As Short)

        Dim J As Short

        J = L_NumberOfPlies

        ReDim G_LaminaElasticProperty(5, J)
        ReDim G_LaminaEngProperty(4, J)
        ReDim G_Force(6)
        ReDim G_LaminaFailStrength(6, J)
        ReDim G_BFInputData(4)
        ReDim G_Stiffness(6, 6) 'elastic stiffness
        ReDim G_EngngConstant(6)
        ReDim G_Compliance(6, 6)
        ReDim G_MidPlaneStrain(6)
        ReDim G_PlyAngle(J)
        ReDim G_PlyThickness(J)
        ReDim G_PlyQbar(3, 3, J)
        ReDim G_StatusPlyQbar(J)
        ReDim G_StatusPlyStrength(J)
        ReDim G_JointZCoor(J)
        ReDim G_PlyStrain(3, 11, J)
        ReDim G_PlyStress(3, 11, J)
        ReDim G_LocationPlyThickness(11, J)

    End Sub
    ''' <summary>
    ''' Clears the name, comment, ply count, total thickness and most status flags; G_StatusForces
    ''' is not among them, so Clear_Globals resets it separately.
    ''' </summary>
    Public Sub G_SetScalorToZero()

        G_Comments = ""
        G_CompositeName = ""
        G_NumberOfPlies = 0
        G_TotalThickness = 0.0#
        G_StatusPlyStressStrain = 0
        G_StatusStiffness = 0
        G_StatusCompliance = 0
        G_StatusMidPlaneStrain = 0
        G_StatusStiffCompMid = 0
        G_StatusReadFromFileOpen = 0
        G_StatusDirty = 0

    End Sub
    ''' <summary>
    ''' Inverts rows and columns 1 to N of InPutMatrix into InversedMatrix, setting InverseStatus to
    ''' True (-1) on success and 0 on failure. Sizes 1 and 2 use closed forms. Larger sizes factor
    ''' the matrix into a unit lower L times an upper U without row swaps, invert each triangle, and
    ''' multiply U inverse by L inverse. The input is copied into XMatrix first and is not changed.
    ''' </summary>
    Public Sub MatrxInverse(ByRef NumDimension As Short,
                            ByRef InPutMatrix(,) As Double,
                            ByRef InversedMatrix(,) As Double,
                            ByRef InverseStatus As Short)

        Dim I, J As Short
        Dim K, M, N As Short
        Dim D As Double
        Dim XMatrix(,), LMatrix(,), USubMatrix(,) As Double
        Dim UMatrix(,), YMatrix(,), SubTemp(,) As Double

        N = NumDimension

        ReDim XMatrix(N, N), YMatrix(N, N), LMatrix(N, N)
        ReDim USubMatrix(N, N), UMatrix(N, N), SubTemp(N, N)

        For I = 1 To N
            For J = 1 To N
                XMatrix(I, J) = InPutMatrix(I, J)
            Next J
        Next I

        InverseStatus = 0
        For I = 1 To N
            ' A diagonal entry below 1e-10 in magnitude stops the routine before any factoring,
            ' with InverseStatus left at 0.
            If Math.Abs(XMatrix(I, I)) < 0.0000000001 Then
                InverseStatus = 0
                MsgBox("Element K(" & I & "," & I & ") =" & XMatrix(I, I) & ". Not positive definite matrix.")
                Exit Sub
            End If
        Next I

        ' A symmetry mismatch, judged by the relative test in My_IsEqual, shows a message but does
        ' not stop the inversion.
        For I = 1 To N
            For J = I + 1 To N
                If My_IsEqual(XMatrix(I, J), XMatrix(J, I), 0.000000000001) = False Then
                    InverseStatus = 0
                    MsgBox("K(" & I & "," & J & ") <> K(" & J & "," & I & "). Not symmetric stiffness matrix. Please check.")
                End If
            Next J
        Next I

        If N = 1 Then YMatrix(1, 1) = 1.0# / XMatrix(1, 1)

        ' For [[4, 1], [1, 2]], D = 7 and the inverse is [[2/7, -1/7], [-1/7, 4/7]].
        If N = 2 Then
            D = XMatrix(1, 1) * XMatrix(2, 2) - XMatrix(2, 1) * XMatrix(1, 2)
            If My_IsEqual(D, 0.0, 0.000000000001) Then
                InverseStatus = 0
                MsgBox("Singular Matrix!")
                Exit Sub
            End If
            YMatrix(1, 1) = XMatrix(2, 2) / D
            YMatrix(1, 2) = -XMatrix(1, 2) / D
            YMatrix(2, 1) = -XMatrix(2, 1) / D
            YMatrix(2, 2) = XMatrix(1, 1) / D
        End If

        If N > 2 Then

            ' SubTemp holds the upper factor U and LMatrix the unit lower factor L; row 1 of U
            ' equals input row 1, and row 2 is set up here before the general loop starts at row
            ' 3.
            SubTemp(1, 1) = XMatrix(1, 1)
            LMatrix(1, 1) = 1.0#

            If (My_IsEqual(SubTemp(1, 1), 0.0, 0.000000000001)) Then
                InverseStatus = 0
                MsgBox("Singular Matrix!")
                Exit Sub
            End If

            LMatrix(2, 1) = XMatrix(2, 1) / SubTemp(1, 1)

            SubTemp(1, 2) = XMatrix(1, 2)
            SubTemp(2, 2) = XMatrix(2, 2) - LMatrix(2, 1) * SubTemp(1, 2)

            ' This exact-zero test exits with InverseStatus still 0 from the earlier reset.
            If SubTemp(2, 2) = 0 Then
                MsgBox("Singular stiffness matrix. No matrix inverse.")
                Exit Sub
            End If

            LMatrix(2, 2) = 1.0#

            For K = 3 To N
                LMatrix(K, 1) = XMatrix(K, 1) / SubTemp(1, 1)
                SubTemp(1, K) = XMatrix(1, K)
                For I = 1 To K - 1
                    D = 0.0#
                    For M = 1 To I - 1
                        D = D + LMatrix(K, M) * SubTemp(M, I)
                    Next M
                    If (My_IsEqual(SubTemp(I, I), 0.0, 0.000000000001)) Then
                        InverseStatus = 0
                        MsgBox("Singular Matrix!")
                        Exit Sub
                    End If
                    LMatrix(K, I) = (XMatrix(K, I) - D) / SubTemp(I, I)
                    SubTemp(I, K) = XMatrix(I, K) - D
                Next I
                LMatrix(K, K) = 1.0#
                D = 0.0#
                For M = 1 To K - 1
                    D = D + LMatrix(K, M) * SubTemp(M, K)
                Next M
                ' The pivot U(K, K) is the input diagonal minus row K of L dotted with column K of
                ' U.
                SubTemp(K, K) = XMatrix(K, K) - D
            Next K
            ' Clears the upper part of L and the lower part of U so each holds only its own
            ' triangle.
            For K = 1 To N
                For I = K + 1 To N
                    LMatrix(K, I) = 0.0#
                    SubTemp(I, K) = 0.0#
                Next I
            Next K

            ' L has a unit diagonal, so this check always passes and USubMatrix, the inverse of L,
            ' gets ones on its diagonal.
            For K = 1 To N
                If (My_IsEqual(LMatrix(K, K), 0.0, 0.000000000001)) Then
                    InverseStatus = 0
                    MsgBox("Singular Matrix!")
                    Exit Sub
                End If
                USubMatrix(K, K) = 1.0 / LMatrix(K, K)
            Next K

            ' Forward substitution by columns: entry (I, K) of L inverse is minus the sum of L(I,
            ' M) times earlier entries of column K, divided by L(I, I).
            For K = 1 To N - 1
                For I = K + 1 To N
                    USubMatrix(I, K) = 0.0#
                    USubMatrix(K, I) = 0.0#
                    For M = K To I - 1
                        USubMatrix(I, K) = USubMatrix(I, K) - 1.0 / LMatrix(I, I) * LMatrix(I, M) * USubMatrix(M, K)
                    Next M
                Next I
            Next K

            For K = 1 To N
                If (My_IsEqual(SubTemp(K, K), 0.0, 0.000000000001)) Then
                    InverseStatus = 0
                    MsgBox("Singular matrix. Please check input data.")
                    Exit Sub
                End If
                UMatrix(K, K) = 1.0 / SubTemp(K, K)
            Next K

            ' Builds U inverse row by row the same way, dividing each new entry by the pivot U(I,
            ' I).
            For K = 1 To N - 1
                For I = K + 1 To N
                    UMatrix(K, I) = 0.0#
                    UMatrix(I, K) = 0.0#
                    For M = K To I - 1
                        UMatrix(K, I) = UMatrix(K, I) - 1.0 / SubTemp(I, I) * SubTemp(M, I) * UMatrix(K, M)
                    Next M
                Next I
            Next K

            ' Since the input equals L times U, its inverse is U inverse times L inverse, the
            ' product formed here.
            For I = 1 To N
                For K = 1 To N
                    YMatrix(I, K) = 0.0#
                    For M = 1 To N
                        YMatrix(I, K) = YMatrix(I, K) + UMatrix(I, M) * USubMatrix(M, K)
                    Next M
                Next K
            Next I

        End If

        ' The output is reallocated, so callers receive a fresh array indexed 1 to N.
        ReDim InversedMatrix(N, N)
        For I = 1 To N
            For K = 1 To N
                InversedMatrix(I, K) = YMatrix(I, K)
            Next K
        Next I
        InverseStatus = True

    End Sub
    ''' <summary>
    ''' Picks a display pattern from L_DataFormat: codes 1 to 6 and 66 give fixed decimals, 7 to 10
    ''' give scientific patterns, and any other code falls back to 0.0. A fixed pattern switches to
    ''' 0.##E-00 when the magnitude is at least 1e5 (1e7 for code 66) or no larger than its smallest
    ''' decimal place. So 0.005 with code 2 goes scientific while 12.34 stays fixed.
    ''' </summary>
    Public Function my_Format(ByRef L_Value As Double,
                              ByRef L_DataFormat As Short) As String

        Dim MY_CANUSESCI_FORMAT As Short = False
        Dim L_FORMAT As String = "0.0"

        Select Case L_DataFormat

            Case 1
                L_FORMAT = "0.0"
            Case 2
                L_FORMAT = "0.0#"
            Case 3
                L_FORMAT = "0.0##"
            Case 4
                L_FORMAT = "0.0###"
            Case 5
                L_FORMAT = "0.0####"
            Case 6
                L_FORMAT = "0.0#####"
            Case 66
                L_FORMAT = "0.0######"
            Case 7
                L_FORMAT = "0.#E-00"
            Case 8
                L_FORMAT = "0.##E-00"
            Case 9
                L_FORMAT = "0.###E-00"
            Case 10
                L_FORMAT = "0.####E-00"
        End Select

        'setting the allowing formats for 1 digit outside of .0

        If L_FORMAT = "0.0" And (Math.Abs(L_Value) >= 100000.0 Or Math.Abs(L_Value) <= 0.1) Then
            MY_CANUSESCI_FORMAT = True
        ElseIf L_FORMAT = "0.0#" And (Math.Abs(L_Value) >= 100000.0 Or Math.Abs(L_Value) <= 0.01) Then
            MY_CANUSESCI_FORMAT = True
        ElseIf L_FORMAT = "0.0##" And (Math.Abs(L_Value) >= 100000.0 Or Math.Abs(L_Value) <= 0.001) Then
            MY_CANUSESCI_FORMAT = True
        ElseIf L_FORMAT = "0.0###" And (Math.Abs(L_Value) >= 100000.0 Or Math.Abs(L_Value) <= 0.0001) Then
            MY_CANUSESCI_FORMAT = True
        ElseIf L_FORMAT = "0.0####" And (Math.Abs(L_Value) >= 100000.0 Or Math.Abs(L_Value) <= 0.00001) Then
            MY_CANUSESCI_FORMAT = True
        ElseIf L_FORMAT = "0.0#####" And (Math.Abs(L_Value) >= 100000.0 Or Math.Abs(L_Value) <= 0.000001) Then
            MY_CANUSESCI_FORMAT = True
        ElseIf L_FORMAT = "0.0######" And (Math.Abs(L_Value) >= 10000000.0 Or Math.Abs(L_Value) <= 0.0000001) Then
            MY_CANUSESCI_FORMAT = True
        End If

        ' Exact zero always prints 0.0, and a value that would switch to scientific but is below
        ' 1e-14 in magnitude prints ~0.0 instead of a tiny exponent.
        If L_Value = 0# Then
            my_Format = "0.0"
        ElseIf MY_CANUSESCI_FORMAT And Math.Abs(L_Value) < 0.00000000000001 Then
            my_Format = "~0.0"
        ElseIf MY_CANUSESCI_FORMAT Then
            L_FORMAT = "0.##E-00"
            my_Format = Format(L_Value, L_FORMAT)
        Else
            my_Format = Format(L_Value, L_FORMAT)
        End If

    End Function
    ''' <summary>
    ''' Returns True (-1) when the absolute values of InArray(1..N) sum to less than the magnitude
    ''' of Tolerance. So (1e-7, -2e-7) with tolerance 1e-6 counts as zero. N of 0 gives True for any
    ''' nonzero tolerance.
    ''' </summary>
    Public Function My_IsArrayZero(ByRef N As Short,
                                   ByRef InArray() As Double,
                                   ByRef Tolerance As Double) As Short
        Dim I As Short
        Dim My_Sum As Double = 0.0#

        For I = 1 To N
            My_Sum = My_Sum + Math.Abs(InArray(I))
        Next I

        If Math.Abs(My_Sum) < Math.Abs(Tolerance) Then
            My_IsArrayZero = True
        Else
            My_IsArrayZero = False
        End If

    End Function
    ''' <summary>
    ''' Uses a relative test when InData2 exceeds Tolerance in magnitude and an absolute test
    ''' otherwise; 1.0000001 against 1 with tolerance 1e-6 differs by 1e-7 relative and counts as
    ''' equal. A tolerance below 1e-16 becomes 1e-12 and one above 0.1 becomes 0.01. Because
    ''' Tolerance is ByRef, a caller's variable receives the replaced value.
    ''' </summary>
    Public Function My_IsEqual(ByRef InData1 As Double,
                               ByRef InData2 As Double,
                               ByRef Tolerance As Double) As Short

        If Tolerance < 0.0000000000000001 Then
            MsgBox(" Tolerance < 1.E-16 in My_IsEqual. Set to 1.E-12")
            Tolerance = 0.000000000001
        ElseIf Tolerance > 0.1 Then
            MsgBox(" Tolerance > 0.1 in My_IsEqual. Set to 0.01.")
            Tolerance = 0.01
        End If

        If Math.Abs(InData2) > Tolerance Then
            If Math.Abs(InData1 - InData2) / Math.Abs(InData2) < Tolerance Then
                My_IsEqual = True
            Else
                My_IsEqual = False
            End If
        Else
            If Math.Abs(InData1 - InData2) < Tolerance Then
                My_IsEqual = True
            Else
                My_IsEqual = False
            End If
        End If

    End Function
    ''' <summary>
    ''' Base-10 logarithm as a ratio of natural logs, so 1000 gives 3 up to rounding; X of 0 or less
    ''' shows a message and returns the Double default 0.
    ''' </summary>
    Public Function My_Log10(ByRef X As Double) As Double
        If X <= 0.0# Then
            MsgBox("Log(X) with X=" & X & " <= 0 is illegal. Set to 0. Please check.")
        Else
            My_Log10 = Math.Log(X) / Math.Log(10)
        End If

    End Function
    ''' <summary>
    ''' Samples strain and stress at 11 evenly spaced stations through each ply, from its lower
    ''' interface at K = 1 to its upper at K = 11. Strain at height z is mid-plane strain plus z
    ''' times curvature. Stress is the ply's 3 by 3 Qbar times that strain. L_JointZCoor must hold
    ''' interfaces 0 to N.
    ''' </summary>
    Public Sub PlyStressStrain(ByRef L_NumberOfPlies As Short,
                               ByRef L_StatusMidPlaneStrain As Short,
                               ByRef L_MidPlaneStrain() As Double,
                               ByRef L_PlyThickness() As Double,
                               ByRef L_JointZCoor() As Double,
                               ByRef L_PlyQbar(,,) As Double,
                               ByRef L_StatusPlyStressStrain As Short,
                               ByRef L_PlyStress(,,) As Double,
                               ByRef L_PlyStrain(,,) As Double,
                               ByRef L_LocationPlyThickness(,) As Double)

        Dim J, K, I As Short
        Dim SubK, SubL As Short 'internal stuff
        Dim epsRko(), epsRkl() As Double '3 is shear
        Dim N As Short

        N = L_NumberOfPlies

        ReDim epsRko(3), epsRkl(3)
        ' Outputs are reallocated before the status check, so even an early return leaves them as
        ' zero arrays of the new size.
        ReDim L_LocationPlyThickness(11, N)
        ReDim L_PlyStress(3, 11, N)
        ReDim L_PlyStrain(3, 11, N)

        If L_StatusMidPlaneStrain = 0 Then
            MsgBox("Mid-plane strain not calculated yet. Please check")
            Exit Sub
        End If

        'to calculate the location of thickness in each sub
        For J = 1 To N 'ply #
            For K = 1 To 11 'each location
                ' Station K lies (K - 1)/10 of the ply thickness above the lower interface; with
                ' an interface at -0.25 and thickness 0.125, station 6 sits at -0.1875.
                L_LocationPlyThickness(K, J) = L_JointZCoor(J - 1) + (K - 1) * (1.0# / 10.0#) * L_PlyThickness(J)
            Next K
        Next J

        ' Splits the 6-vector into three mid-plane strains and three curvatures.
        For SubL = 1 To 3
            epsRko(SubL) = L_MidPlaneStrain(SubL)
            epsRkl(SubL) = L_MidPlaneStrain(SubL + 3)
        Next SubL

        'calculate strain of  each location of ply
        For J = 1 To N 'ply #
            For K = 1 To 11 'each location
                For SubL = 1 To 3
                    L_PlyStrain(SubL, K, J) = epsRko(SubL) + L_LocationPlyThickness(K, J) * epsRkl(SubL)
                Next SubL
            Next K
        Next J

        For J = 1 To N 'ply #
            For K = 1 To 11 'each location
                For SubK = 1 To 3
                    L_PlyStress(SubK, K, J) = 0.0#
                    For I = 1 To 3
                        L_PlyStress(SubK, K, J) = L_PlyStress(SubK, K, J) + L_PlyQbar(SubK, I, J) * L_PlyStrain(I, K, J)
                    Next I
                Next SubK
            Next K
        Next J

        L_StatusPlyStressStrain = True

    End Sub
    Public Sub PositionTop()

    End Sub

End Module
