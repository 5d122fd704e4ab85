' Handles the ply-entry buttons of the elastic-analysis form. One ply's angle, thickness and
' lamina properties are read from text boxes and checked, then turned into a transformed reduced
' stiffness matrix and stored in shared global arrays indexed by ply number. Properties come
' either directly as engineering constants or from fibre and matrix data by micromechanics, chosen
' by G_OptLaminaInputProp. In a symmetric layup only the upper half can be entered, and each
' result is mirrored into its partner ply. Entering all plies reuses the single-ply handler in a
' loop, and every change disables the deformation, failure and further-property buttons until
' results are recomputed.
Option Strict Off
Option Explicit On
Partial Friend Class frmElastic
	Inherits System.Windows.Forms.Form
	
	
	'Allows user to input load data
	
	
	Private Sub cmdEnter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnter.Click
        Dim T11L, T22L, U11, U22, U12, U66 As Double
        Dim V_m, Z1, Z2, T12L, T23L As Double
        Dim PlyAng As Double
        Dim IOPT, II, IJ, IP, IR, IPly, IPlyx As Short
        Dim IPLY1, [IS] As Short
        Dim lStr, Str1 As String
        Dim IDaT(5) As Double
        Dim E11L, E22L, V_f, G12L As Double
        Dim Nu12L, Nu21, MatInv As Double
        Dim STH, CTH As Double
        If (txtNumberOfPlies.Text = "" Or G_NumberOfPlies < 1) Then
            MsgBox("Please enter the total number of plies")
            Exit Sub
        End If
        ' Val returns 0 for non-numeric text, which the range check below rejects; Math.Min keeps
        ' large entries within Short so CShort does not overflow.
        IPly = CShort(Math.Min(Val(txtplyinfo0.Text), Short.MaxValue))
        If (IPly > G_NumberOfPlies Or IPly <= 0) Then
            MsgBox(" ply No." & IPly & " is less than 1 or greater than the total number of plies")
            Exit Sub
        End If
        ' In a symmetric layup the stack is mirrored. Ply IPly is paired
        ' with IPlyx = 1 + N - IPly, e.g. N = 6, ply 2 pairs with ply 5.
        If G_OptSymmetric = SYMMETRIC Then
            IPlyx = 1 + G_NumberOfPlies - IPly
        End If

        ' IPLY1 is the last ply of the upper half, the ceiling of N/2: N = 6 gives 3 and N = 5
        ' gives 3, so the middle ply of an odd stack pairs with itself (IPlyx = 1 + 5 - 3 = 3).
        If (G_NumberOfPlies Mod 2 = 0) Then
            IPLY1 = CShort(G_NumberOfPlies / 2)
        Else
            IPLY1 = CShort((G_NumberOfPlies + 1) / 2)
        End If

        ' Lower-half plies are refused because their data is only written as the mirror of an
        ' upper ply.
        If (G_OptSymmetric = SYMMETRIC And IPly > IPLY1) Then
            Str1 = "You are trying to enter lamina elastic property data for a ply (" & IPly & ") below the centre-line in a symmetric laminate. "
            Str1 = Str1 & vbCr & "To change upper and lower plies together in a symmetric layup, change the lamina data for the appropriate upper ply."
            Str1 = Str1 & vbCr & "To input an unsymmetric laminate first click the unsymmetric option."
            If F_Msgs Then
                MsgBox(Str1)
            End If
            Exit Sub
        End If
        ' Status flags are cleared before validation, so a rejected entry leaves the ply and its
        ' mirror marked as having no valid stiffness. Result buttons are disabled because earlier
        ' results no longer match the data.
        G_StatusPlyQbar(IPly) = False
        cmdDeform.Enabled = False
        cmdFailure.Enabled = False
        cmdMore.Enabled = False
        If (G_OptSymmetric = SYMMETRIC) Then
            G_StatusPlyQbar(IPlyx) = False
        End If
        If (txtplyinfo1.Text = "") Then
            MsgBox("Please enter ply angle")
            ' From here on, failures jump to 3103, which also blanks the stored ply, unlike the
            ' earlier checks that simply exit.
            GoTo 3103
        End If
        If (txtplyinfo2.Text = "") Then
            MsgBox("Please enter ply thickness.")
            GoTo 3103
        End If
        If Val(txtplyinfo2.Text) <= 0 Then
            If F_Msgs Then
                MsgBox("Please enter a positive value for the ply thickness.")
            End If
            GoTo 3103
        End If
        G_PlyAngle(IPly) = Val(txtplyinfo1.Text)
        ' Thickness is stored as the entered value divided by 1000 and multiplied back by 1000
        ' wherever it is shown in the grid or put back into a text box.
        G_PlyThickness(IPly) = Val(txtplyinfo2.Text) / 1000

        ' Option 1 reads fibre and matrix data for micromechanics; option 0 reads the ply's
        ' engineering constants directly.
        If G_OptLaminaInputProp = 1 Then GoTo SkipTo1
        If G_OptLaminaInputProp <> 0 Then GoTo SkipTo2

        If (txtPlyProperty0.Text = "" Or txtPlyProperty1.Text = "" Or txtPlyProperty2.Text = "" Or txtPlyProperty3.Text = "") Then
            MsgBox("Data incomplete. Please check.")
            GoTo 3103
        End If

        'Read ply property data
        If (Val(txtPlyProperty2.Text) < 0.1) Then
            Str1 = "Warning: nu12 seems rather small (it is normally around 0.3). "
            Str1 = Str1 & vbCr & "The Poisson's ratio required is the ratio of the strain in the"
            Str1 = Str1 & " transverse (2) direction to the strain in the fibre (1) direction "
            MsgBox(Str1)
        End If

        ' IDaT keeps the raw entered values, with moduli scaled by 1000, for storing in
        ' G_LaminaElasticProperty, while E11L and the other constants feed the stiffness
        ' calculation.
        IDaT(1) = 1000 * Val(txtPlyProperty0.Text)    'Longitudinal modulii
        IDaT(2) = 1000 * Val(txtPlyProperty1.Text)    'trasv modulii
        IDaT(3) = Val(txtPlyProperty2.Text)         'Poisson's ratio
        IDaT(4) = 1000 * Val(txtPlyProperty3.Text)    'shear mod.

        E11L = 1000 * Val(txtPlyProperty0.Text)    'longitudinal modulii
        E22L = 1000 * Val(txtPlyProperty1.Text)    'transverse modulii
        Nu12L = Val(txtPlyProperty2.Text)         'Poisson's ratio
        G12L = 1000 * Val(txtPlyProperty3.Text)    'shear mod.
        G_LaminaEngProperty(1, IPly) = E11L
        G_LaminaEngProperty(2, IPly) = E22L
        G_LaminaEngProperty(3, IPly) = G12L
        G_LaminaEngProperty(4, IPly) = Nu12L
GoTo SkipTo2
SkipTo1:
        If (txtPlyProperty0.Text = "" Or txtPlyProperty1.Text = "" Or txtPlyProperty2.Text = "" Or txtPlyProperty3.Text = "" Or txtPlyProperty4.Text = "") Then
            MsgBox("Data incomplete. Please check.")
            GoTo 3103
        End If
'Read ply property data
        IDaT(1) = 1000 * Val(txtPlyProperty0.Text)    'Young's modulus of fibre
        IDaT(2) = Val(txtPlyProperty1.Text)         'Poisson's ratio of fibre
        IDaT(3) = 1000 * Val(txtPlyProperty2.Text)   'Young's modulus of matrix
        IDaT(4) = Val(txtPlyProperty3.Text)         'Poisson's ratio of matrix
        IDaT(5) = Val(txtPlyProperty4.Text)         'Vf

        T11L = 1000 * Val(txtPlyProperty0.Text)
        T12L = Val(txtPlyProperty1.Text)
        T22L = 1000 * Val(txtPlyProperty2.Text)
        T23L = Val(txtPlyProperty3.Text)
        V_f = Val(txtPlyProperty4.Text)
        ' V_m = 1 - V_f must stay positive for the mixture formulas below, so a fibre fraction of
        ' 1 or more is refused.
        If V_f >= 1 Then
            MsgBox("V_f >= 1 ! Physically impossible. Please check.")
            GoTo 3103
        End If
        V_m = 1 - V_f

        Z1 = T11L / (2 * (1 + T12L)) 'planar shear modulus of fibre
        Z2 = T22L / (2 * (1 + T23L)) 'planar shear modulus of matrix

        ' Rule of mixtures gives E11L and Nu12L, and the inverse rule gives E22L and G12L. Each
        ' phase's shear modulus comes from E/(2(1+nu)). Example: T11L = 230000, T22L = 3500 and
        ' V_f = 0.6 give E11L = 138000 + 1400 = 139400 and E22L = 1/(0.6/230000 + 0.4/3500) ≈
        ' 8555.
        E11L = T11L * V_f + T22L * V_m
        E22L = 1 / (V_f / T11L + V_m / T22L)
        Nu12L = T12L * V_f + T23L * V_m
        G12L = 1 / (V_f / Z1 + V_m / Z2)
        G_LaminaEngProperty(1, IPly) = E11L
        G_LaminaEngProperty(2, IPly) = E22L
        G_LaminaEngProperty(3, IPly) = G12L
        G_LaminaEngProperty(4, IPly) = Nu12L
SkipTo2:


        ' Only E11L must be strictly positive because it is the divisor for Nu21; a zero E22L or
        ' G12L passes.
        If E11L <= 0 Then
            MsgBox("E11<=0. Please check input data.")
            GoTo 3103
        ElseIf E22L < 0 Then
            MsgBox("E22<0. Please check input data.")
            GoTo 3103
        ElseIf G12L < 0 Then
            MsgBox("G12<0. Please check input data.")
            GoTo 3103
        End If

        ' Nu21 follows from the reciprocity E22·nu12 = E11·nu21. Example: E11 = 140000, E22 =
        ' 10000 and nu12 = 0.3 give Nu21 ≈ 0.0214 and MatInv ≈ 0.9936.
        Nu21 = E22L * Nu12L / E11L
        MatInv = 1 - Nu12L * Nu21
        ' The small positive threshold also rejects a MatInv of zero, which would divide by zero
        ' in the stiffness terms.
        If MatInv < 0.000000001 Then
            MsgBox("(1-Nu12*Nu21)<0! Please check input data.")
            GoTo 3103
        End If
        'calculate reduced stiffness components for a ply
        U11 = E11L / MatInv
        ' U11, U22, U12 and U66 are the plane-stress stiffnesses in the ply's own axes; with the
        ' example above, U11 ≈ 140906.
        U12 = Nu12L * E22L / MatInv
        U22 = E22L / MatInv
        U66 = G12L

        'set up ply
        PlyAng = Val(txtplyinfo1.Text) * Pi / 180
        'Determine sin and cos of this angle
        CTH = System.Math.Cos(PlyAng)
        STH = System.Math.Sin(PlyAng)


        ' Qbar is the reduced stiffness rotated to laminate axes by the ply angle, with index 3 as
        ' the shear term. At 0° CTH = 1 and STH = 0, so Qbar11 = U11, Qbar22 = U22, Qbar12 = U12,
        ' Qbar33 = U66, and the coupling terms 13 and 23 vanish. At 90° Qbar11 and Qbar22 swap to
        ' U22 and U11.
        G_PlyQbar(1, 1, IPly) = U11 * CTH ^ 4 + U22 * STH ^ 4 + 2 * (U12 + 2 * U66) * STH ^ 2 * CTH ^ 2
        G_PlyQbar(1, 2, IPly) = (U11 + U22 - 4 * U66) * STH ^ 2 * CTH ^ 2 + U12 * (CTH ^ 4 + STH ^ 4)
        G_PlyQbar(1, 3, IPly) = (U11 - U12 - 2 * U66) * CTH ^ 3 * STH - (U22 - U12 - 2 * U66) * CTH * STH ^ 3
        G_PlyQbar(2, 2, IPly) = U11 * STH ^ 4 + U22 * CTH ^ 4 + 2 * (U12 + 2 * U66) * STH ^ 2 * CTH ^ 2
        G_PlyQbar(2, 3, IPly) = (U11 - U12 - 2 * U66) * CTH * STH ^ 3 - (U22 - U12 - 2 * U66) * CTH ^ 3 * STH
        G_PlyQbar(3, 3, IPly) = (U11 + U22 - 2 * U12 - 2 * U66) * STH ^ 2 * CTH ^ 2 + U66 * (STH ^ 4 + CTH ^ 4)

        ' Only the upper triangle is computed; the lower triangle is copied from it because Qbar
        ' is symmetric.
        For II = 1 To 3
            For IJ = 1 To II - 1
                G_PlyQbar(II, IJ, IPly) = G_PlyQbar(IJ, II, IPly)
            Next
        Next

        'set up lamina elastic property array
        'If the layup is symmetric, fill in both
        '...upper and lower ply elastic property arrays at once,
        'if unsymmetric only upper ply array will be filled in now)
        IOPT = G_OptLaminaInputProp
        ' The raw property count is 4 for option 0 and 5 for option 1, hence 4 + IOPT. Every
        ' branch of this loop either jumps to 3100 or falls through to it, so the store below
        ' always runs.
        For II = 1 To 4 + IOPT
            'id is different for each ply
            If (G_NumberOfPlies >= 2) Then
                'If an earlier ply had been defined, check if it is the same as this
                If IPly = 1 Then
                    If (grdPly.Rows(1).Cells(1).ToString() <> "") Then
                        'check whether the second ply has been defined
                        If Not My_IsEqual(G_LaminaElasticProperty(1, 2), 0, 0.0000001) Then
                            [IS] = 2
                            lStr = "second"
                        Else
                            GoTo 3100
                        End If
                    Else
                        GoTo 3100
                    End If
                Else
                    [IS] = 1
                    lStr = "first"
                    If (grdPly.Rows(0).Cells(1).ToString() = "") Then
                        GoTo 3100
                    End If
                End If

                If (G_DiffPlies = False) Then
                    If Not My_IsEqual(IDaT(II), G_LaminaElasticProperty(II, [IS]), 0.00000001) Then
                        Str1 = "Lamina elastic property data are different for this ply (" & IPly & ") than for the " & lStr & " ply. "
                    End If
                Else
                    GoTo 3100
                End If
            Else
                GoTo 3100
            End If
        Next
3100:
        For II = 1 To 4 + IOPT
            'set global array to new values
            G_LaminaElasticProperty(II, IPly) = IDaT(II)
        Next

        G_StatusPlyQbar(IPly) = True
        ' Grid rows are zero-based while ply numbers start at 1, hence IPly - 1.
        grdPly.Rows(IPly - 1).Cells(1).Value = G_PlyAngle(IPly)
        grdPly.Rows(IPly - 1).Cells(2).Value = G_PlyThickness(IPly) * 1000
        grdPly.Rows(IPly - 1).Cells(0).Value = IPly
        grdPly.ClearSelection()
        grdPly.Rows(IPly - 1).Selected = True
        grdPly.CurrentCell = grdPly.Rows(IPly - 1).Cells(0)

        ' The partner ply receives copies of the computed values rather than a recomputation, so
        ' both stay identical.
        If (G_OptSymmetric = SYMMETRIC) Then
            'copy changes to bottom ply which is identical with one above.
            G_PlyAngle(IPlyx) = G_PlyAngle(IPly)
            G_PlyThickness(IPlyx) = G_PlyThickness(IPly)
            G_LaminaEngProperty(1, IPlyx) = G_LaminaEngProperty(1, IPly)
            G_LaminaEngProperty(2, IPlyx) = G_LaminaEngProperty(2, IPly)
            G_LaminaEngProperty(3, IPlyx) = G_LaminaEngProperty(3, IPly)
            G_LaminaEngProperty(4, IPlyx) = G_LaminaEngProperty(4, IPly)
            G_PlyQbar(1, 1, IPlyx) = G_PlyQbar(1, 1, IPly)
            G_PlyQbar(1, 2, IPlyx) = G_PlyQbar(1, 2, IPly)
            G_PlyQbar(1, 3, IPlyx) = G_PlyQbar(1, 3, IPly)
            G_PlyQbar(2, 2, IPlyx) = G_PlyQbar(2, 2, IPly)
            G_PlyQbar(2, 3, IPlyx) = G_PlyQbar(2, 3, IPly)
            G_PlyQbar(3, 3, IPlyx) = G_PlyQbar(3, 3, IPly)
            For II = 1 To 3
                For IJ = 1 To II - 1
                    G_PlyQbar(II, IJ, IPlyx) = G_PlyQbar(II, IJ, IPly)
                Next
            Next
            For II = 1 To 4 + IOPT
                G_LaminaElasticProperty(II, IPlyx) = G_LaminaElasticProperty(II, IPly)
            Next II
            grdPly.Rows(IPlyx - 1).Cells(1).Value = G_PlyAngle(IPlyx)
            grdPly.Rows(IPlyx - 1).Cells(2).Value = G_PlyThickness(IPlyx) * 1000
            grdPly.Rows(IPlyx - 1).Cells(0).Value = IPlyx
            G_StatusPlyQbar(IPlyx) = True
        End If
        ' Any ply without a valid stiffness yet gets this ply's angle, thickness and raw
        ' properties as defaults. Its status flag stays False and its Qbar is not filled.
        For IR = 1 To G_NumberOfPlies
            If (G_StatusPlyQbar(IR) = False) Then
                G_PlyAngle(IR) = G_PlyAngle(IPly)
                G_PlyThickness(IR) = G_PlyThickness(IPly)
                For IP = 1 To 4 + IOPT
                    G_LaminaElasticProperty(IP, IR) = G_LaminaElasticProperty(IP, IPly)
                Next
            End If
        Next
        'Display the total thickness
        Fill_TotalThickness()
        cmdDeform.Enabled = False
        cmdFailure.Enabled = False
        cmdMore.Enabled = False
        ' G_StatusStiffCompMid is cleared so the laminate-level stiffness counts as not yet
        ' computed.
        G_StatusStiffCompMid = False
        grdPly.Focus()
        grdPly.ClearSelection()
        grdPly.Rows(IPly - 1).Selected = True
        grdPly.CurrentCell = grdPly.Rows(IPly - 1).Cells(0)
        ' Successful entries skip the cleanup at 3103.
        GoTo 3102
3103:

        ' Reached only after validation failed. The ply's stored data and grid cells are blanked
        ' so no half-entered values remain.
        G_PlyAngle(IPly) = 0
        G_PlyThickness(IPly) = 0
        Clear_PlyProps(IPly)

        grdPly.Rows(IPly - 1).Cells(1).Value = ""
        grdPly.Rows(IPly - 1).Cells(2).Value = ""

        If G_OptSymmetric = SYMMETRIC Then
            'copy changes to bottom ply too, since this is a symmetric layup
            IPlyx = 1 + G_NumberOfPlies - IPly
            G_PlyAngle(IPlyx) = 0
            G_PlyThickness(IPlyx) = 0
            Clear_PlyProps(IPlyx)

            grdPly.Rows(IPlyx - 1).Cells(1).Value = ""
            grdPly.Rows(IPlyx - 1).Cells(2).Value = ""
        End If

        grdPly.Focus()
        grdPly.ClearSelection()
        grdPly.Rows(IPly - 1).Selected = True
        grdPly.CurrentCell = grdPly.Rows(IPly - 1).Cells(0)
3102:
    End Sub

    Private Sub cmdEnterAllPlies_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnterAllPlies.Click
        Dim II, NumAnalysedPlies As Short
        Dim Str1 As String
        ' With no plies there is nothing to enter.
        If G_NumberOfPlies <= 0 Then
            Exit Sub
        End If

        ' In a symmetric layup only the upper ceil(N/2) plies are driven; cmdEnter_Click mirrors
        ' each one into the lower half.
        If G_OptSymmetric = SYMMETRIC Then
            If G_NumberOfPlies Mod 2 = 0 Then
                NumAnalysedPlies = CShort(G_NumberOfPlies / 2)
            Else
                NumAnalysedPlies = CShort((G_NumberOfPlies + 1) / 2)
            End If
        Else
            NumAnalysedPlies = G_NumberOfPlies
        End If

        Str1 = "Do you really want to change all the ply elastic properties to that of the current ply properties data boxes?"
        If MsgBox(Str1, MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' G_DiffPlies = True makes cmdEnter_Click skip its comparison with the first or second
        ' ply. It is reset at the end.
        G_DiffPlies = True
        ' Each ply's own stored angle and thickness are put back in the boxes while the property
        ' boxes keep their contents, so every ply receives the same lamina data but keeps its
        ' geometry. A ply whose stored thickness is 0 fails the thickness check and is blanked.
        For II = 1 To NumAnalysedPlies
            txtplyinfo0.Text = CStr(II)
            txtplyinfo1.Text = CStr(G_PlyAngle(II))
            txtplyinfo2.Text = CStr(G_PlyThickness(II) * 1000)
            cmdEnter_Click(cmdEnter, New System.EventArgs())
        Next
        ' The input boxes and grid selection end on ply 1.
        txtplyinfo0.Text = CStr(1)
        txtplyinfo1.Text = CStr(G_PlyAngle(1))
        txtplyinfo2.Text = CStr(G_PlyThickness(1) * 1000)
        'Bring back input values for first ply angle etc into input boxes
        Fill_PlyProps(1)
        grdPly.ClearSelection()
        grdPly.Rows(0).Selected = True
        grdPly.CurrentCell = grdPly.Rows(0).Cells(0)

        cmdDeform.Enabled = False
        cmdFailure.Enabled = False
        cmdMore.Enabled = False
        G_StatusStiffCompMid = False
        G_DiffPlies = False
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, without running the forms' normal closing events.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        End
    End Sub

    ''' <summary>
    ''' The form is hidden rather than closed, so its contents remain when it is shown again.
    ''' </summary>
    Private Sub cmdFailure_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFailure.Click
        Me.Hide()
        frmFailure.Show()
        frmFailure.Form_Refresh()
    End Sub

    Private Sub cmdMore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMore.Click
        Me.Hide()
        frmPlyProperty.Show()
    End Sub

    ''' <summary>
    ''' Resets to an empty model with no file name and a cleared dirty flag. The result buttons are
    ''' disabled because there is nothing to analyse yet.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
        MDICSM.Text = "Composite Compressive Strength Modeller: Geometry and elastic analysis"
        G_StatusDirty = False
        G_FileName = ""
        Clear_Globals()
        Form_Refresh()
        Form_Clear()
        cmdDeform.Enabled = False
        cmdFailure.Enabled = False
        cmdMore.Enabled = False
        G_StatusStiffCompMid = False

    End Sub


End Class
