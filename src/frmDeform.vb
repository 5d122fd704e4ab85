' Lets the user enter either six laminate force and moment resultants or six mid-plane strains and
' curvatures, converts that set into the other through the shared global stiffness and compliance
' data, then computes stresses and strains for every ply and shows them for one selected ply. All
' input paths meet in cmdEnter_Run: the Enter button, the six option buttons and the three
' ply-grid events. F_KPly carries the selected ply from the grid handlers to the display code.
' Initialising stops the calculation during Load, so only labels and colours are reset until Enter
' is first clicked. Results go into global arrays such as G_Force, G_MidPlaneStrain, G_PlyStress
' and G_PlyStrain, and G_StatusDirty is set after each full run.
Option Strict Off
Option Explicit On
Friend Class frmDeform
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' One-based number of the ply whose results fill grdMatrix. cmdEnter_Run resets it to 1 when
	''' it falls outside 1 to G_NumberOfPlies, and grdPly_Click sets it from the current grid row.
	''' </summary>
	Dim F_KPly As Short
	''' <summary>
	''' Laminate-average stress and strain. They are passed to AvrStressStrain after each successful
	''' ply calculation, then read at indices 1 to 3 to fill the fourth grid row.
	''' </summary>
	Dim F_AverStress(), F_AverStrain() As Double
    ''' <summary>
    ''' Set True by Load when plies exist, and cleared only by the Enter button. While it is True,
    ''' cmdEnter_Run returns right after resetting text boxes and labels, so the grid selection and
    ''' option changes made in Load do no calculation.
    ''' </summary>
    Dim Initialising As Boolean

	''' <summary>
	''' Attaches the form to the MDICSM container and makes sure that container is visible.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = MDICSM
		MDICSM.Show()
	End Sub

	Private Sub cmdElastic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdElastic.Click
		' This form is closed before the elastic-analysis form is shown and refreshed, and the
		' container title is changed to match.
		Me.Close()
        frmElastic.Show()
        frmElastic.Form_Refresh()
        MDICSM.Text = "Composite Compressive Strength Modeller: Geometry and elastic analysis"
	End Sub
	
	
	Private Sub cmdEnterButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnter.Click

        ' Clearing the flag lets cmdEnter_Run go past the label step. Nothing sets it back to
        ' True, so after the first click every grid click and option change also recalculates.
        Initialising = False
        cmdEnter_Run()

    End Sub

    Private Sub cmdEnter_Run()

        ' Construct force and strain vectors and update screen with calculated values

        Dim ConstCosInKPly, ConstSinInKPly As Double
        Dim Sigmax, Sigmay, Tauxy As Double
        Dim Epsilonx, Epsilony, Gammaxy As Double
        Dim Count As Short
        Dim CheckZero As Short
        Dim MatrixStrain(3) As Double
        Dim MatrixStress(3) As Double
        Dim i, j As Short

        ' Without plies none of the global ply arrays can be indexed, so the run stops here.
        If G_NumberOfPlies = 0 Then
            MsgBox("No data for total number of plies.")
            Exit Sub
        End If

        ' An out-of-range ply number, for example one left over from a laminate that had more
        ' plies, falls back to the first ply.
        If F_KPly < 1 Or F_KPly > G_NumberOfPlies Then
            F_KPly = 1
        End If

        If (F_KPly > G_NumberOfPlies) Then
            MsgBox(" Ply No. > total number of plies (i.e. " & CStr(G_NumberOfPlies) & "). Please check.")
            Exit Sub
        Else
            ' Reset values of text boxes and set background colour 
            If optInputForceOption0.Checked Then
                txtStrainResultant0.Text = ""
                txtStrainResultant1.Text = ""
                txtStrainResultant2.Text = ""
                txtStrainResultant3.Text = ""
                txtStrainResultant4.Text = ""
                txtStrainResultant5.Text = ""

                If InStr(txtForceResultant0.Text, "~") > 0 Then
                    txtForceResultant0.Text = "0"
                End If
                If InStr(txtForceResultant1.Text, "~") > 0 Then
                    txtForceResultant1.Text = "0"
                End If
                If InStr(txtForceResultant2.Text, "~") > 0 Then
                    txtForceResultant2.Text = "0"
                End If
                If InStr(txtForceResultant3.Text, "~") > 0 Then
                    txtForceResultant3.Text = "0"
                End If
                If InStr(txtForceResultant4.Text, "~") > 0 Then
                    txtForceResultant4.Text = "0"
                End If
                If InStr(txtForceResultant5.Text, "~") > 0 Then
                    txtForceResultant5.Text = "0"
                End If

                txtForceResultant0.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                txtForceResultant1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                txtForceResultant2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                txtForceResultant3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                txtForceResultant4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                txtForceResultant5.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)

                txtStrainResultant0.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)
                txtStrainResultant1.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)
                txtStrainResultant2.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)
                txtStrainResultant3.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)
                txtStrainResultant4.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)
                txtStrainResultant5.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)

            ElseIf optInputForceOption1.Checked Then
                txtForceResultant0.Text = ""
                txtForceResultant1.Text = ""
                txtForceResultant2.Text = ""
                txtForceResultant3.Text = ""
                txtForceResultant4.Text = ""
                txtForceResultant5.Text = ""

                If InStr(txtStrainResultant0.Text, "~") > 0 Then
                    txtStrainResultant0.Text = "0"
                End If
                If InStr(txtStrainResultant1.Text, "~") > 0 Then
                    txtStrainResultant1.Text = "0"
                End If
                If InStr(txtStrainResultant2.Text, "~") > 0 Then
                    txtStrainResultant2.Text = "0"
                End If
                If InStr(txtStrainResultant3.Text, "~") > 0 Then
                    txtStrainResultant3.Text = "0"
                End If
                If InStr(txtStrainResultant4.Text, "~") > 0 Then
                    txtStrainResultant4.Text = "0"
                End If
                If InStr(txtStrainResultant5.Text, "~") > 0 Then
                    txtStrainResultant5.Text = "0"
                End If

                txtStrainResultant0.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                txtStrainResultant1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                txtStrainResultant2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                txtStrainResultant3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                txtStrainResultant4.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                txtStrainResultant5.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)

                txtForceResultant0.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)
                txtForceResultant1.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)
                txtForceResultant2.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)
                txtForceResultant3.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)
                txtForceResultant4.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)
                txtForceResultant5.BackColor = System.Drawing.ColorTranslator.FromOle(&HE0FFFF)
            End If

            ' The four combinations of view (stress or strain) and axes (laminate x-y or ply 1-2)
            ' only choose header text and units here. The matching numbers are written to
            ' grdMatrix further down.
            If optViewOpt0.Checked And optCoordinates0.Checked Then

                lblMatrixTop.Text = "Stress state for ply No. " & CStr(F_KPly) & " (MPa)"

                lblMatrix0.Text = "Sigma_x"
                lblMatrix1.Text = "Sigma_y"
                lblMatrix2.Text = "Tau_xy"

            End If

            If optViewOpt0.Checked And optCoordinates1.Checked Then

                lblMatrixTop.Text = "Stress state for ply No. " & CStr(F_KPly) & " (MPa)"

                lblMatrix0.Text = "Sigma_1"
                lblMatrix1.Text = "Sigma_2"
                lblMatrix2.Text = "Tau_12"

            End If

            If optViewOpt1.Checked And optCoordinates0.Checked Then

                lblMatrixTop.Text = "Strain state for ply No. " & CStr(F_KPly) & " (microstrain)"

                lblMatrix0.Text = "Epsilon_x"
                lblMatrix1.Text = "Epsilon_y"
                lblMatrix2.Text = "Gamma_xy"

            End If

            If optViewOpt1.Checked And optCoordinates1.Checked Then

                lblMatrixTop.Text = "Strain state for ply No. " & CStr(F_KPly) & " (microstrain)"

                lblMatrix0.Text = "Epsilon_1"
                lblMatrix1.Text = "Epsilon_2"
                lblMatrix2.Text = "Gamma_12"

            End If

            ' During Load the run ends here, after boxes and labels are set up and before any
            ' input is checked or computed.
            If Initialising Then Exit Sub

            Dim DisplayedValue, DispValueF, DispValue As String

            ' Check if there's input for forces or strains then find location of entry in Global arrays
            DisplayedValue = ""
            DispValueF = ""
            DispValue = ""

            ' Scans the six rows and stops at the first nonzero entry in the active input set.
            ' CheckZero stays 0 only when all six active entries give zero under Val, and blank or
            ' non-numeric text gives zero.
            For Count = 1 To 6
                If Count = 1 Then
                    DispValueF = txtForceResultant0.Text
                ElseIf Count = 2 Then
                    DispValueF = txtForceResultant1.Text
                ElseIf Count = 3 Then
                    DispValueF = txtForceResultant2.Text
                ElseIf Count = 4 Then
                    DispValueF = txtForceResultant3.Text
                ElseIf Count = 5 Then
                    DispValueF = txtForceResultant4.Text
                ElseIf Count = 6 Then
                    DispValueF = txtForceResultant5.Text
                End If

                If Count = 1 Then
                    DispValue = txtStrainResultant0.Text
                ElseIf Count = 2 Then
                    DispValue = txtStrainResultant1.Text
                ElseIf Count = 3 Then
                    DispValue = txtStrainResultant2.Text
                ElseIf Count = 4 Then
                    DispValue = txtStrainResultant3.Text
                ElseIf Count = 5 Then
                    DispValue = txtStrainResultant4.Text
                ElseIf Count = 6 Then
                    DispValue = txtStrainResultant5.Text
                End If

                ' In VB And binds tighter than Or, so this reads as (force mode And force is zero)
                ' Or (strain mode And strain is zero).
                If optInputForceOption0.Checked And Val(DispValueF) = 0 Or optInputForceOption1.Checked And Val(DispValue) = 0 Then
                    CheckZero = 0
                Else
                    CheckZero = 1
                    Exit For
                End If
            Next Count

            If CheckZero = 0 Then
                MsgBox("No data input for force/strain. Please check.")
                Exit Sub
            End If

            If optInputForceOption0.Checked Then

                ' Forces and moments are stored exactly as typed. An entry that Val reads as zero
                ' is stored as 0.
                For Count = 1 To 6

                    If Count = 1 Then
                        DisplayedValue = txtForceResultant0.Text
                    ElseIf Count = 2 Then
                        DisplayedValue = txtForceResultant1.Text
                    ElseIf Count = 3 Then
                        DisplayedValue = txtForceResultant2.Text
                    ElseIf Count = 4 Then
                        DisplayedValue = txtForceResultant3.Text
                    ElseIf Count = 5 Then
                        DisplayedValue = txtForceResultant4.Text
                    ElseIf Count = 6 Then
                        DisplayedValue = txtForceResultant5.Text
                    End If

                    If Val(DisplayedValue) = 0 Then
                        G_Force(Count) = 0
                    Else
                        G_Force(Count) = Val(DisplayedValue)
                    End If

                Next Count
            Else
                ' The first three strain boxes are in microstrain and are divided by 1,000,000
                ' before storing. For example, 1500 becomes 0.0015.
                For Count = 1 To 3

                    If Count = 1 Then
                        DisplayedValue = txtStrainResultant0.Text
                    ElseIf Count = 2 Then
                        DisplayedValue = txtStrainResultant1.Text
                    ElseIf Count = 3 Then
                        DisplayedValue = txtStrainResultant2.Text
                    End If

                    If Val(DisplayedValue) = 0 Then
                        G_MidPlaneStrain(Count) = 0
                    Else
                        G_MidPlaneStrain(Count) = Val(DisplayedValue) / 1000000
                    End If
                Next Count

                ' Curvatures in boxes four to six are stored without scaling, in 1/m as the
                ' strain-input help text states.
                For Count = 4 To 6

                    If Count = 4 Then
                        DisplayedValue = txtStrainResultant3.Text
                    ElseIf Count = 5 Then
                        DisplayedValue = txtStrainResultant4.Text
                    ElseIf Count = 6 Then
                        DisplayedValue = txtStrainResultant5.Text
                    End If

                    If Val(DisplayedValue) = 0 Then
                        G_MidPlaneStrain(Count) = 0
                    Else
                        G_MidPlaneStrain(Count) = Val(DisplayedValue)
                    End If

                Next Count

                ' Marks the typed strains as valid for PlyStressStrain. In this branch no
                ' calculation routine sets that status.
                G_StatusMidPlaneStrain = -1
            End If

            ' CalMidPlaneStrain turns G_Force into G_MidPlaneStrain using the compliance data. A
            ' zero status means it did not produce strains. The first three results are multiplied
            ' by 1,000,000 for display, and the curvatures are shown unscaled.
            If optInputForceOption0.Checked Then
                ' Convert forces to mid-plane strains
                CalMidPlaneStrain(G_StatusCompliance, G_Compliance, G_Force, G_StatusMidPlaneStrain, G_MidPlaneStrain)

                If G_StatusMidPlaneStrain = 0 Then
                    MsgBox(" Mid-Plane strains have not been calculated.")
                    Exit Sub
                Else
                    txtStrainResultant0.Text = my_Format(1000000 * G_MidPlaneStrain(1), G_DataFormat)
                    txtStrainResultant1.Text = my_Format(1000000 * G_MidPlaneStrain(2), G_DataFormat)
                    txtStrainResultant2.Text = my_Format(1000000 * G_MidPlaneStrain(3), G_DataFormat)
                    txtStrainResultant3.Text = my_Format(G_MidPlaneStrain(4), G_DataFormat)
                    txtStrainResultant4.Text = my_Format(G_MidPlaneStrain(5), G_DataFormat)
                    txtStrainResultant5.Text = my_Format(G_MidPlaneStrain(6), G_DataFormat)
                End If
            Else
                ' Convert strains to forces
                CalForces(G_StatusStiffness, G_Stiffness, G_Force, G_StatusForces, G_MidPlaneStrain)

                ' CalForces has just derived G_Force from the stored strains using the stiffness
                ' data. A zero status means no forces were produced, so the boxes keep their
                ' cleared state.
                If G_StatusForces = 0 Then
                    MsgBox(" Mid-Plane forces have not been calculated.")
                    Exit Sub
                Else
                    txtForceResultant0.Text = my_Format(G_Force(1), G_DataFormat)
                    txtForceResultant1.Text = my_Format(G_Force(2), G_DataFormat)
                    txtForceResultant2.Text = my_Format(G_Force(3), G_DataFormat)
                    txtForceResultant3.Text = my_Format(G_Force(4), G_DataFormat)
                    txtForceResultant4.Text = my_Format(G_Force(5), G_DataFormat)
                    txtForceResultant5.Text = my_Format(G_Force(6), G_DataFormat)
                End If
            End If

            ' Works out stresses and strains for every ply from the mid-plane strains, ply
            ' thicknesses, interface z coordinates and G_PlyQbar. Either branch above must first
            ' leave G_StatusMidPlaneStrain nonzero.
            PlyStressStrain(G_NumberOfPlies, G_StatusMidPlaneStrain, G_MidPlaneStrain, G_PlyThickness, G_JointZCoor, G_PlyQbar, G_StatusPlyStressStrain, G_PlyStress, G_PlyStrain, G_LocationPlyThickness)

            If G_StatusPlyStressStrain = 0 Then
                MsgBox(" Ply stresses and strains have not been calculated.")
                Exit Sub
            Else
                ' Averages are computed only when the ply results are valid. They fill the fourth
                ' grid row in laminate axes.
                AvrStressStrain(G_NumberOfPlies, G_TotalThickness, G_PlyStress, G_PlyStrain, G_PlyThickness, F_AverStress, F_AverStrain)
            End If

            If optViewOpt0.Checked And optCoordinates0.Checked Then
                ' i takes the values 1, 6 and 11, which are the three stored positions in the
                ' second dimension of the ply arrays. (i - 1) / 5 maps these to grid rows 0, 1 and
                ' 2, and row 3 holds the laminate average.
                For i = 1 To 3 * 4 - 1 Step 5
                    For j = 1 To 3
                        grdMatrix.Rows(Int(i - 1) / 5).Cells(j - 1).Value = my_Format(G_PlyStress(j, i, F_KPly), G_DataFormat)
                    Next j
                Next i

                For j = 1 To 3
                    grdMatrix.Rows(3).Cells(j - 1).Value = my_Format(F_AverStress(j), G_DataFormat)
                Next j
            End If

            If optViewOpt0.Checked And optCoordinates1.Checked Then

                ' The ply angle in degrees is converted to radians for the stress rotation from
                ' laminate x-y axes into ply 1-2 axes. For example, at 90 degrees (c = 0, s = 1)
                ' sigma_1 = sigma_y, sigma_2 = sigma_x and tau_12 = -tau_xy.
                ConstCosInKPly = Math.Cos(G_PlyAngle(F_KPly) * Pi / 180)
                ConstSinInKPly = Math.Sin(G_PlyAngle(F_KPly) * Pi / 180)

                For i = 1 To 3 * 4 - 1 Step 5
                    Sigmax = G_PlyStress(1, i, F_KPly)
                    Sigmay = G_PlyStress(2, i, F_KPly)
                    Tauxy = G_PlyStress(3, i, F_KPly)

                    MatrixStress(1) = Sigmax * ConstCosInKPly ^ 2 + Sigmay * ConstSinInKPly ^ 2 + 2 * Tauxy * ConstCosInKPly * ConstSinInKPly
                    MatrixStress(2) = Sigmax * ConstSinInKPly ^ 2 + Sigmay * ConstCosInKPly ^ 2 - 2 * Tauxy * ConstSinInKPly * ConstCosInKPly
                    MatrixStress(3) = -Sigmax * ConstSinInKPly * ConstCosInKPly + Sigmay * ConstSinInKPly * ConstCosInKPly + Tauxy * (ConstCosInKPly ^ 2 - ConstSinInKPly ^ 2)

                    For j = 1 To 3
                        grdMatrix.Rows(Int(i - 1) / 5).Cells(j - 1).Value = my_Format(MatrixStress(j), G_DataFormat)
                    Next j
                Next i
                ' The average row is blanked because averages are only available in laminate axes.
                For j = 1 To 3
                    grdMatrix.Rows(3).Cells(j - 1).Value = ""
                Next j
            End If

            If optViewOpt1.Checked And optCoordinates0.Checked Then
                For i = 1 To 3 * 4 - 1 Step 5
                    For j = 1 To 3
                        ' Strains are stored as plain strain and shown as microstrain, so 0.0015
                        ' appears as 1500.
                        grdMatrix.Rows(Int(i - 1) / 5).Cells(j - 1).Value = my_Format(1000000 * G_PlyStrain(j, i, F_KPly), G_DataFormat)
                    Next j
                Next i
                For j = 1 To 3
                    grdMatrix.Rows(3).Cells(j - 1).Value = my_Format(1000000 * F_AverStrain(j), G_DataFormat)
                Next j
            End If

            If optViewOpt1.Checked And optCoordinates1.Checked Then
                ConstCosInKPly = Math.Cos(G_PlyAngle(F_KPly) * Pi / 180)
                ConstSinInKPly = Math.Sin(G_PlyAngle(F_KPly) * Pi / 180)

                For i = 1 To 3 * 4 - 1 Step 5
                    Epsilonx = G_PlyStrain(1, i, F_KPly)
                    Epsilony = G_PlyStrain(2, i, F_KPly)
                    Gammaxy = G_PlyStrain(3, i, F_KPly)

                    ' The rotation uses tensor shear, Gammaxy / 2, and the third line doubles the
                    ' result back to engineering shear. For example, at 45 degrees epsilon_1 =
                    ' (epsilon_x + epsilon_y) / 2 + gamma_xy / 2.
                    MatrixStrain(1) = Epsilonx * ConstCosInKPly ^ 2 + Epsilony * ConstSinInKPly ^ 2 + 2 * (Gammaxy / 2) * ConstCosInKPly * ConstSinInKPly
                    MatrixStrain(2) = Epsilonx * ConstSinInKPly ^ 2 + Epsilony * ConstCosInKPly ^ 2 - 2 * (Gammaxy / 2) * ConstSinInKPly * ConstCosInKPly
                    MatrixStrain(3) = 2 * (-Epsilonx * ConstSinInKPly * ConstCosInKPly + Epsilony * ConstSinInKPly * ConstCosInKPly + Gammaxy / 2 * (ConstCosInKPly ^ 2 - ConstSinInKPly ^ 2))

                    For j = 1 To 3
                        grdMatrix.Rows(Int(i - 1) / 5).Cells(j - 1).Value = my_Format(1000000 * MatrixStrain(j), G_DataFormat)
                    Next j
                Next i
                For j = 1 To 3
                    grdMatrix.Rows(3).Cells(j - 1).Value = ""
                Next j
            End If

            ' Selects and focuses the grid row of the ply just shown, so the grid matches F_KPly
            ' even when the run came from a button or an option change.
            grdPly.ClearSelection()
            grdPly.Rows(F_KPly - 1).Selected = True
            grdPly.CurrentCell = grdPly.Rows(F_KPly - 1).Cells(0)

            grdPly.Focus()
            G_StatusDirty = -1

        End If
    End Sub
	Private Sub cmdFailure_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFailure.Click
		Me.Close()
        ' This form closes before the failure-analysis form is shown and refreshed, and the
        ' container title follows.
        frmFailure.Show()
        frmFailure.Form_Refresh()
        MDICSM.Text = "Composite Compressive Strength Modeller: Failure analysis"
	End Sub
	
	''' <summary>
	''' Sizes the form and grids and fills the ply table from the global arrays. It also sets the
	''' default options while Initialising is True, so that none of these steps runs the
	''' calculation.
	''' </summary>
	Private Sub frmDeform_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim i As Short

        Me.Show()

        Me.Height = 650
        Me.Width = 1000

        ' With no plies, Initialising is never set and the grids stay empty. Any later run stops
        ' at the no-plies message in cmdEnter_Run.
        If G_NumberOfPlies = 0 Then Exit Sub

        Initialising = True

        ' The grid has one row for every possible ply, but only the first G_NumberOfPlies rows are
        ' filled. The click handlers keep the selection off the blank rows.
        grdPly.RowCount = G_MaxNumberOfPlies
        grdMatrix.RowCount = 4

        grdPly.Columns(0).Width = 0.2 * grdPly.Width
        grdPly.Columns(1).Width = 0.25 * grdPly.Width
        grdPly.Columns(2).Width = 0.45 * grdPly.Width

        grdMatrix.Columns(0).Width = grdMatrix.Width / 3
        grdMatrix.Columns(1).Width = grdMatrix.Width / 3
        grdMatrix.Columns(2).Width = grdMatrix.Width / 3

        grdMatrix.Rows(0).Height = grdMatrix.Height / 4
        grdMatrix.Rows(1).Height = grdMatrix.Height / 4
        grdMatrix.Rows(2).Height = grdMatrix.Height / 4
        grdMatrix.Rows(3).Height = grdMatrix.Height / 4

        grdPly.ClearSelection()
        grdPly.Rows(0).Selected = True

        For i = 1 To G_NumberOfPlies
            grdPly.Rows(i - 1).Cells(0).Value = i
            grdPly.Rows(i - 1).Cells(1).Value = G_PlyAngle(i)
            ' Thickness is multiplied by 1000 for display only. The stored values are unchanged.
            grdPly.Rows(i - 1).Cells(2).Value = G_PlyThickness(i) * 1000
        Next i

        grdPly.ClearSelection()
        grdPly.Rows(0).Selected = True
        grdPly.CurrentCell = grdPly.Rows(0).Cells(0)

        ' Runs the selection logic once, which sets F_KPly from row 0. Because Initialising is
        ' True, cmdEnter_Run only resets labels and colours.
        grdPly_Click()


        F_KPly = 1

        ' Checking these buttons raises CheckedChanged, which calls cmdEnter_Run again. Each of
        ' those calls is also cut short by Initialising.
        optInputForceOption0.Checked = True
        optCoordinates0.Checked = True
        optViewOpt0.Checked = True

        ' The form is shown without a border, title or window buttons inside the container, and
        ' the container title names this analysis instead.
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ControlBox = False    'Get rid of control box on right hand corner
        Me.Text = ""       'Stop writing of text on top bar
        Me.FormBorderStyle = FormBorderStyle.None
        MDICSM.Text = "Composite Compressive Strength Modeller: Laminate and ply deformation analysis"

    End Sub

    ''' <summary>
    ''' Makes the current grid row the displayed ply, clamping it to the last real ply first. For
    ''' example, with 4 plies, a click on row index 6 selects row 3 and gives F_KPly = 4. The form
    ''' is then recalculated for that ply.
    ''' </summary>
    Private Sub grdPly_Click()

        If G_NumberOfPlies < 1 Then Exit Sub

        If grdPly.CurrentRow.Index + 1 > G_NumberOfPlies Then
            grdPly.ClearSelection()
            grdPly.Rows(G_NumberOfPlies - 1).Selected = True
            grdPly.CurrentCell = grdPly.Rows(G_NumberOfPlies - 1).Cells(0)
        End If


        F_KPly = grdPly.CurrentRow.Index + 1
        grdPly.CurrentCell = grdPly.Rows(F_KPly - 1).Cells(0)

        cmdEnter_Run()
        grdPly.Focus()

    End Sub

    ''' <summary>
    ''' Shared by the grid's CellClick, MouseUp and KeyUp events. It clamps the current row to the
    ''' last real ply and selects it before grdPly_Click reads the row.
    ''' </summary>
    Private Sub grdPly_ClickKeyup()

        Dim currentRow As Short

        If G_NumberOfPlies < 1 Then Exit Sub

        currentRow = grdPly.CurrentRow.Index

        If currentRow + 1 > G_NumberOfPlies Then
            currentRow = G_NumberOfPlies - 1
        End If

        grdPly.ClearSelection()
        grdPly.Rows(currentRow).Selected = True
        grdPly.CurrentCell = grdPly.Rows(currentRow).Cells(0)

        grdPly_Click()

    End Sub

    ''' <summary>
    ''' Reads the whole of defform.hlp from the working directory as one string, using LOF for its
    ''' length, shows it in a message box, and then returns focus to the ply grid.
    ''' </summary>
    Private Sub hlpDefform_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpDefform.Click

        Dim FileHelp As String
        Dim FreeFileNum As Short
        Dim FileDescriptor As String

        FileHelp = G_CurrentWorkingDirectory & "\defform.hlp"

        FreeFileNum = FreeFile()
        FileOpen(FreeFileNum, FileHelp, OpenMode.Input)

        FileDescriptor = InputString(FreeFileNum, LOF(FreeFileNum))
        MsgBox(FileDescriptor)
        FileClose(FreeFileNum)

        grdPly.Focus()

    End Sub

    Private Sub hlpStrainInput_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpStrainInput.Click

        Dim helpTextStrain As String

        ' Explains the input units: microstrain for the first three boxes and 1/m for the
        ' curvatures, which matches the scaling in cmdEnter_Run.
        helpTextStrain = "Input the strain components as micro-strains and curvatures in units 1/m."
        MsgBox(helpTextStrain)

        grdPly.Focus()

    End Sub
    Private Sub optCoordinates_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optCoordinates1.CheckedChanged, optCoordinates0.CheckedChanged, optInputForceOption1.CheckedChanged, optInputForceOption0.CheckedChanged, optViewOpt1.CheckedChanged, optViewOpt0.CheckedChanged
        ' CheckedChanged fires for the button being unchecked as well as the one being checked.
        ' Acting only on the checked one gives a single recalculation per change.
        If eventSender.Checked Then
            cmdEnter_Run()
        End If
    End Sub
    Private Sub txtForceResultant_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtForceResultant2.KeyPress, txtForceResultant1.KeyPress, txtForceResultant0.KeyPress, txtForceResultant5.KeyPress, txtForceResultant4.KeyPress, txtForceResultant3.KeyPress, txtStrainResultant3.KeyPress, txtStrainResultant1.KeyPress, txtStrainResultant0.KeyPress, txtStrainResultant5.KeyPress, txtStrainResultant4.KeyPress, txtStrainResultant2.KeyPress
        ' Allows backspace (8), '.' (46), '-' (45) and digits 0 to 9. Any other key becomes
        ' character 0 and is marked handled, so it never reaches the box. Every key outside the
        ' first three, accepted or not, sets G_StatusDirty.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Or KeyAscii = 46 Or KeyAscii = 45 Then

        Else
            If KeyAscii < 48 Or KeyAscii > 57 Then
                KeyAscii = 0
            End If
            G_StatusDirty = True
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub
    Private Sub _lblVector_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _lblVector_1.Click

    End Sub
    ''' <summary>
    ''' Maps the ten format menu items to codes 1 to 10 in G_DataFormat, which every my_Format call
    ''' on this form reads. Values already shown change only when cmdEnter_Run next runs.
    ''' </summary>
    Private Sub MenuFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuE1.Click, MenuE2.Click, MenuE3.Click, MenuE4.Click, MenuFixed6.Click, MenuFixed5.Click, MenuFixed4.Click, MenuFixed3.Click, MenuFixed2.Click, MenuFixed1.Click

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

    ''' <summary>
    ''' Mouse and keyboard moves in the ply grid all go through the same clamp-and-recalculate path.
    ''' </summary>
    Private Sub grdPly_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPly.CellClick
        grdPly_ClickKeyup()
    End Sub

    Private Sub grdPly_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdPly.MouseUp
        grdPly_ClickKeyup()
    End Sub

    Private Sub grdPly_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdPly.KeyUp
        grdPly_ClickKeyup()
    End Sub
End Class
