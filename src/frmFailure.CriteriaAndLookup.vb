Partial Friend Class frmFailure
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Applies a maximum-stress check to every ply under two load conditions. It finds the highest
    ''' stress ratio over all plies, records every ply that reaches it, and scales the six applied
    ''' forces so that this ratio becomes 1. Plies, angles and strengths are indexed from 1. Rows 1
    ''' to 5 of L_LaminaFailureStrength hold each ply's strength for positive and negative stress
    ''' along the ply, positive and negative stress across it, and shear. L_FailedPlyNo needs room
    ''' for as many entries as there are plies, because all of them can tie.
    ''' </summary>
    Private Sub FailureMaxStress(ByRef L_NumberOfPlies As Short, ByRef L_LaminaFailureStrength(,) As Double, ByRef L_PlyStress(,,) As Double, _
                                 ByRef L_PlyAngle() As Double, ByRef L_Force() As Double, ByRef L_NumberOfFailedPlies As Short, _
                                 ByRef L_FailedPlyNo() As Short, ByRef L_FailForce() As Double)

        Dim i, j As Short
        Dim val1 As Double
        Dim val2 As Double
        Dim locof1 As Short

        Dim OneC As Double
        Dim OnePerSafetyFactor As Double

        Dim CurrentPlySF() As Double

        Dim Stress(5) As Double

        Dim TempCos, TempSin As Double
        Dim Sigmax, Sigmay, Tauxy, sval, scval, tval As Double
        Dim ltb, ttb, ltc, ttc, ls As Double

        ' Sized to the ply count so that index i matches ply i; slot 0 is never written.
        ReDim CurrentPlySF(L_NumberOfPlies)

        '*************************************************************************
        'Loop to get normalised failure strength in each ply for each load condition
        'that is assumed to be either (+) or (-)
        '*************************************************************************
        For i = 1 To L_NumberOfPlies
            ltb = L_LaminaFailureStrength(1, i)
            ttb = L_LaminaFailureStrength(2, i)
            ltc = L_LaminaFailureStrength(3, i)
            ttc = L_LaminaFailureStrength(4, i)
            ls = L_LaminaFailureStrength(5, i)
            ' Pi / 180 turns the ply angle from degrees into radians, and the same cosine and sine
            ' serve both load conditions below.
            TempCos = Math.Cos((L_PlyAngle(i)) * Pi / 180)
            TempSin = Math.Sin((L_PlyAngle(i)) * Pi / 180)
            Sigmax = L_PlyStress(1, 1, i)
            Sigmay = L_PlyStress(2, 1, i)
            Tauxy = L_PlyStress(3, 1, i)
            ' Rotates the laminate-axis stresses into ply axes: sval lies along the ply, scval
            ' across it, and tval is the in-plane shear. At 0 degrees they equal Sigmax, Sigmay
            ' and Tauxy. At 90 degrees sval = Sigmay, scval = Sigmax and tval = -Tauxy. At 45
            ' degrees sval = 0.5*Sigmax + 0.5*Sigmay + Tauxy.
            sval = Sigmax * Math.Pow(TempCos, 2) + Sigmay * Math.Pow(TempSin, 2) + 2 * Tauxy * TempCos * TempSin
            scval = Sigmax * Math.Pow(TempSin, 2) + Sigmay * Math.Pow(TempCos, 2) - 2 * Tauxy * TempSin * TempCos
            tval = (-Sigmax * TempSin * TempCos) + (Sigmay * TempSin * TempCos) + (Tauxy * (Math.Pow(TempCos, 2) - Math.Pow(TempSin, 2)))
            ' Each direction gets two ratios of opposite sign, one against the negative-stress
            ' strength and one against the positive-stress strength, so with positive strengths
            ' only the ratio for the actual sign is positive. For example, sval = -300 with row 1
            ' = 1500 and row 2 = 1200 gives Stress(1) = 0.25 and Stress(2) = -0.2, and the maximum
            ' keeps 0.25. Shear takes the absolute value because a single strength covers both
            ' signs.
            Stress(1) = -(sval / ttb)
            Stress(2) = sval / ltb
            Stress(3) = -(scval / ttc)
            Stress(4) = scval / ltc
            Stress(5) = Math.Abs(tval / ls)
            ' val1 receives this load condition's governing ratio for the ply; the position
            ' written to locof1 is not used.
            Call MATHS.FindMaxCompInArray(5, Stress, locof1, val1)
            '*****************************************************
            'Get the second PlySF (-) that is assumed to occur too
            '*****************************************************
            Sigmax = L_PlyStress(1, 11, i)
            ' Repeats the same rotation and ratios for the stresses stored under second index 11,
            ' which hold the second load condition.
            Sigmay = L_PlyStress(2, 11, i)
            Tauxy = L_PlyStress(3, 11, i)
            sval = Sigmax * Math.Pow(TempCos, 2) + Sigmay * Math.Pow(TempSin, 2) + 2 * Tauxy * TempCos * TempSin
            scval = Sigmax * Math.Pow(TempSin, 2) + Sigmay * Math.Pow(TempCos, 2) - 2 * Tauxy * TempSin * TempCos
            tval = (-Sigmax * TempSin * TempCos) + (Sigmay * TempSin * TempCos) + (Tauxy * (Math.Pow(TempCos, 2) - Math.Pow(TempSin, 2)))
            Stress(1) = -(sval / ttb)
            Stress(2) = sval / ltb
            Stress(3) = -(scval / ttc)
            Stress(4) = scval / ltc
            Stress(5) = Math.Abs(tval / ls)
            Call MATHS.FindMaxCompInArray(5, Stress, locof1, val2)
            '******************************************************
            If val1 >= val2 Then
                CurrentPlySF(i) = val1
            Else
                CurrentPlySF(i) = val2
            End If
        Next

        ' OneC receives the governing ratio over all plies; i is reused here as an output and is
        ' reset by the next loop.
        Call MATHS.FindMaxCompInArray(L_NumberOfPlies, CurrentPlySF, i, OneC)


        '**************************************************
        'Get the list of plies that have the worst-life
        'So far, CurrentPlySF stores normalised failure strengths
        'so the actual PlySF is taken to be 1/CurrentPlySF
        '**************************************************
        L_NumberOfFailedPlies = 0

        For i = 1 To L_NumberOfPlies
            ' Every ply within 0.000001 of OneC counts. Several plies, such as two plies with
            ' identical stresses, can therefore be listed together, in ascending ply order.
            If My_IsEqual(CurrentPlySF(i), OneC, 0.000001) Then
                L_NumberOfFailedPlies = L_NumberOfFailedPlies + 1
                L_FailedPlyNo(L_NumberOfFailedPlies) = i
            End If
        Next

        '******************************************************************************************************
        'Get new forces that satisfy Safety factor
        '******************************************************************************************************
        OnePerSafetyFactor = 1 / OneC

        ' Maximum-stress ratios grow linearly with load, so multiplying all six forces by 1/OneC
        ' brings the worst ratio to exactly 1. For example, OneC = 0.8 gives a factor of 1.25, and
        ' OneC = 2 halves every force. An OneC of 0 makes the Double division give infinity.
        For j = 1 To 6
            L_FailForce(j) = L_Force(j) * OnePerSafetyFactor
        Next


    End Sub


    ''' <summary>
    ''' Follows the same flow as FailureMaxStress, but each ply's index is the Tsai-Hill quadratic.
    ''' The strengths along and across the ply are picked by the sign of each rotated stress.
    ''' </summary>
    Private Sub FailureTsaiHill(ByRef L_NumberOfPlies As Short, ByRef L_LaminaFailureStrength(,) As Double, ByRef L_PlyStress(,,) As Double, _
                                ByRef L_PlyAngle() As Double, ByRef L_Force() As Double, ByRef L_NumberOfFailedPlies As Short, _
                                ByRef L_FailedPlyNo() As Short, ByRef L_FailForce() As Double)

        Dim i, k As Short
        Dim val1, val2 As Double
        Dim ff1 As Double

        Dim SafetyFactor As Double

        Dim CurrentPlySF() As Double

        Dim TempCos, TempSin As Double
        Dim Sigmax, Sigmay, Tauxy, sval, scval, tval As Double
        Dim ltb, ts As Double
        Dim ltc As Double

        ReDim CurrentPlySF(L_NumberOfPlies)

        '************************************************************************
        'Loop to get normalised failure strength in each ply for each load condition
        'that is assumed to be either (+) or (-)
        '************************************************************************
        For i = 1 To L_NumberOfPlies
            ts = L_LaminaFailureStrength(5, i)
            TempCos = Math.Cos((L_PlyAngle(i)) * Pi / 180)
            TempSin = Math.Sin((L_PlyAngle(i)) * Pi / 180)
            Sigmax = L_PlyStress(1, 1, i)
            Sigmay = L_PlyStress(2, 1, i)
            Tauxy = L_PlyStress(3, 1, i)
            sval = Sigmax * Math.Pow(TempCos, 2) + Sigmay * Math.Pow(TempSin, 2) + 2 * Tauxy * TempCos * TempSin
            scval = Sigmax * Math.Pow(TempSin, 2) + Sigmay * Math.Pow(TempCos, 2) - 2 * Tauxy * TempSin * TempCos
            tval = (-Sigmax * TempSin * TempCos) + (Sigmay * TempSin * TempCos) + (Tauxy * (Math.Pow(TempCos, 2) - Math.Pow(TempSin, 2)))
            ' Row 1 is used when the stress along the ply is zero or positive and row 2 when it is
            ' negative, so the divisor matches the sign; ltb then feeds both the longitudinal term
            ' and the interaction term.
            If sval >= 0 Then
                ltb = L_LaminaFailureStrength(1, i)
            Else
                ltb = L_LaminaFailureStrength(2, i)
            End If
            ' Rows 3 and 4 play the same role across the ply; the shear strength in row 5 has no
            ' sign variant.
            If scval >= 0 Then
                ltc = L_LaminaFailureStrength(3, i)
            Else
                ltc = L_LaminaFailureStrength(4, i)
            End If
            ' Example with sval = 100, scval = 10, tval = 5, ltb = 1000, ltc = 50 and ts = 50:
            ' 0.01 - 0.001 + 0.04 + 0.01 = 0.059. The force scaling below aims for an index of
            ' exactly 1.
            val1 = Math.Pow(sval / ltb, 2) - ((sval * scval) / Math.Pow(ltb, 2)) + Math.Pow(scval / ltc, 2) + Math.Pow(tval / ts, 2)
            '***************************************************
            'Get second loading for (-) compressive loading assumed
            '***************************************************
            Sigmax = L_PlyStress(1, 11, i)
            ' The strengths are chosen by sign again for the second load condition, because its
            ' rotated stresses can have different signs from the first.
            Sigmay = L_PlyStress(2, 11, i)
            Tauxy = L_PlyStress(3, 11, i)
            sval = Sigmax * Math.Pow(TempCos, 2) + Sigmay * Math.Pow(TempSin, 2) + 2 * Tauxy * TempCos * TempSin
            scval = Sigmax * Math.Pow(TempSin, 2) + Sigmay * Math.Pow(TempCos, 2) - 2 * Tauxy * TempSin * TempCos
            tval = (-Sigmax * TempSin * TempCos) + (Sigmay * TempSin * TempCos) + (Tauxy * (Math.Pow(TempCos, 2) - Math.Pow(TempSin, 2)))
            If sval >= 0 Then
                ltb = L_LaminaFailureStrength(1, i)
            Else
                ltb = L_LaminaFailureStrength(2, i)
            End If
            If scval >= 0 Then
                ltc = L_LaminaFailureStrength(3, i)
            Else
                ltc = L_LaminaFailureStrength(4, i)
            End If
            val2 = Math.Pow(sval / ltb, 2) - ((sval * scval) / Math.Pow(ltb, 2)) + Math.Pow(scval / ltc, 2) + Math.Pow(tval / ts, 2)
            '************************************************************************
            If val1 >= val2 Then
                CurrentPlySF(i) = val1
            Else
                CurrentPlySF(i) = val2
            End If
        Next

        ' ff1 is the governing Tsai-Hill index over all plies, and the failed plies and the force
        ' scaling both use it.
        Call MATHS.FindMaxCompInArray(L_NumberOfPlies, CurrentPlySF, i, ff1)

        '*********************************************
        'Get the list of plies that have the worst-life
        'So far, CurrentPlySF stores normalised failure strengths
        '*********************************************
        L_NumberOfFailedPlies = 0

        For i = 1 To L_NumberOfPlies
            ' Uses the same 0.000001 tie rule as FailureMaxStress, so tied plies are all listed.
            If My_IsEqual(CurrentPlySF(i), ff1, 0.000001) Then
                L_NumberOfFailedPlies = L_NumberOfFailedPlies + 1
                L_FailedPlyNo(L_NumberOfFailedPlies) = i
            End If
        Next

        '******************************************************************************************************
        '                      New Force Values
        'Get new forces that satisfy Safety factor
        'The Tsai-Hill index is quadratic in the loads, so the forces are scaled by the square root of 1/ff1.
        '******************************************************************************************************
        SafetyFactor = Math.Sqrt(1 / ff1)

        ' For example, ff1 = 4 gives a factor of 0.5 and ff1 = 0.25 gives 2; with the scaled
        ' forces the governing index becomes 1.
        For k = 1 To 6
            L_FailForce(k) = L_Force(k) * SafetyFactor
        Next

    End Sub


    ''' <summary>
    ''' Tsai-Wu version of the same flow. Its index has a quadratic part and a linear part in the
    ''' stresses, so the two are kept separately for each ply. The safety factor then comes from
    ''' solving a quadratic in the load multiplier rather than from a simple ratio.
    ''' </summary>
    Private Sub FailureTsaiWu(ByRef L_NumberOfPlies As Short, ByRef L_LaminaFailureStrength(,) As Double, ByRef L_PlyStress(,,) As Double, _
                              ByRef L_PlyAngle() As Double, ByRef L_Force() As Double, ByRef L_NumberOfFailedPlies As Short, _
                              ByRef L_FailedPlyNo() As Short, ByRef L_FailForce() As Double)

        Dim i, k As Short
        Dim F1, F2, F11, F22, F66, SqF12F11F22 As Double
        Dim val1, vall1, valq1 As Double
        Dim val2, vall2, valq2 As Double
        Dim ff2 As Double
        Dim ff1l, ff2q As Double

        Dim SafetyFactor As Double

        Dim CurrentPlySF() As Double
        Dim vall(), valq() As Double

        Dim TempCos, TempSin As Double
        Dim Sigmax, Sigmay, Tauxy, sval, scval, tval As Double
        Dim ltb, ttb, ts, ltc, ttc As Double

        ReDim CurrentPlySF(L_NumberOfPlies)
        ' For each ply, vall and valq hold the linear and quadratic parts of whichever load
        ' condition governs that ply.
        ReDim vall(L_NumberOfPlies)
        ReDim valq(L_NumberOfPlies)
        '************************************************************************
        'Loop to get normalised failure strength in each ply for each load condition
        'that is assumed to be either (+) or (-)
        '************************************************************************
        For i = 1 To L_NumberOfPlies
            ltb = L_LaminaFailureStrength(1, i)
            ttb = L_LaminaFailureStrength(2, i)
            ltc = L_LaminaFailureStrength(3, i)
            ttc = L_LaminaFailureStrength(4, i)
            ts = L_LaminaFailureStrength(5, i)

            ' The coefficients come from the paired strengths. F11 and F22 are reciprocals of
            ' their products, F1 and F2 are differences of reciprocals, and F66 is the inverse
            ' square of the shear strength. Equal positive and negative strengths make F1 and F2
            ' zero. Example: rows 1 and 2 = 1000 and 500 give F11 = 0.000002 and F1 = 0.001 -
            ' 0.002 = -0.001.
            F11 = 1 / (ltb * ttb)
            F1 = 1 / ltb - 1 / ttb
            F22 = 1 / (ltc * ttc)
            F2 = 1 / ltc - 1 / ttc
            F66 = 1 / Math.Pow(ts, 2)
            ' The interaction coefficient is minus half the geometric mean of F11 and F22; it is
            ' doubled where it is used, so the cross term is -sqrt(F11*F22) * sval * scval.
            SqF12F11F22 = -Math.Sqrt(F11 * F22) / 2
            TempCos = Math.Cos((L_PlyAngle(i)) * Pi / 180)
            TempSin = Math.Sin((L_PlyAngle(i)) * Pi / 180)
            Sigmax = L_PlyStress(1, 1, i)
            Sigmay = L_PlyStress(2, 1, i)
            Tauxy = L_PlyStress(3, 1, i)

            sval = Sigmax * Math.Pow(TempCos, 2) + Sigmay * Math.Pow(TempSin, 2) + 2 * Tauxy * TempCos * TempSin
            scval = Sigmax * Math.Pow(TempSin, 2) + Sigmay * Math.Pow(TempCos, 2) - 2 * Tauxy * TempSin * TempCos
            tval = (-Sigmax * TempSin * TempCos) + (Sigmay * TempSin * TempCos) + (Tauxy * (Math.Pow(TempCos, 2) - Math.Pow(TempSin, 2)))
            ' val1 collects the squared terms and the cross term, vall1 collects the linear terms,
            ' and valq1 is the full index for the first load condition.
            val1 = F11 * Math.Pow(sval, 2) + F22 * Math.Pow(scval, 2) + F66 * Math.Pow(tval, 2) + 2 * SqF12F11F22 * sval * scval
            vall1 = F1 * sval + F2 * scval
            valq1 = val1 + vall1
            '***************************************************
            'Get second loading for (-) compressive loading assumed
            'to occur too
            '***************************************************
            Sigmax = L_PlyStress(1, 11, i)
            ' Second load condition, stored under second index 11, using the coefficients computed
            ' above for this ply.
            Sigmay = L_PlyStress(2, 11, i)
            Tauxy = L_PlyStress(3, 11, i)
            sval = Sigmax * Math.Pow(TempCos, 2) + Sigmay * Math.Pow(TempSin, 2) + 2 * Tauxy * TempCos * TempSin
            scval = Sigmax * Math.Pow(TempSin, 2) + Sigmay * Math.Pow(TempCos, 2) - 2 * Tauxy * TempSin * TempCos
            tval = (-Sigmax * TempSin * TempCos) + (Sigmay * TempSin * TempCos) + (Tauxy * (Math.Pow(TempCos, 2) - Math.Pow(TempSin, 2)))
            val2 = F11 * Math.Pow(sval, 2) + F22 * Math.Pow(scval, 2) + F66 * Math.Pow(tval, 2) + 2 * SqF12F11F22 * sval * scval
            vall2 = F1 * sval + F2 * scval
            valq2 = val2 + vall2
            '************************************************************************
            If valq1 >= valq2 Then
                CurrentPlySF(i) = valq1
                valq(i) = val1
                vall(i) = vall1
            Else
                CurrentPlySF(i) = valq2
                valq(i) = val2
                vall(i) = vall2
            End If
        Next

        ' Besides ff2, the code relies on i coming back as the position of the governing ply,
        ' because i is used at once to fetch that ply's two parts.
        Call MATHS.FindMaxCompInArray(L_NumberOfPlies, CurrentPlySF, i, ff2)
        ff2q = valq(i)
        ff1l = vall(i)

        '*******************************************************
        'Get the list of plies that have the worst-life
        'So far, CurrentPlySF stores normalised failure strengths
        '*********************************************************
        L_NumberOfFailedPlies = 0

        For i = 1 To L_NumberOfPlies
            If My_IsEqual(CurrentPlySF(i), ff2, 0.000001) Then
                L_NumberOfFailedPlies = L_NumberOfFailedPlies + 1
                L_FailedPlyNo(L_NumberOfFailedPlies) = i
            End If
        Next

        '******************************************************************************************************
        'Get new forces that satisfy Safety factor
        'The safety factor is the positive root of ff2q * a^2 + ff1l * a = 1
        '******************************************************************************************************
        SafetyFactor = (-ff1l + Math.Sqrt(Math.Pow(ff1l, 2) + 4 * ff2q)) / (2 * ff2q)


        ' Scaling every stress by a multiplies the quadratic part by a squared and the linear part
        ' by a, which is why the parts were kept apart. Example: ff2q = 0.5 and ff1l = 0.5 give
        ' (-0.5 + 1.5) / 1 = 1. ff2q = 2 and ff1l = 0 give about 0.707, the square-root scaling
        ' seen in Tsai-Hill.
        For k = 1 To 6
            L_FailForce(k) = L_Force(k) * SafetyFactor
        Next

    End Sub


    ''' <summary>
    ''' Evaluates a bicubic patch inside one grid square. X1 and X2 are mapped to local coordinates
    ''' that run from 0 at the lower bound to 1 at the upper bound. AnsY is the sum of C(i, j) times
    ''' the first coordinate to the power i-1 times the second to the power j-1. A square narrower
    ''' than 1E-9 in either direction shows a message and returns 0.
    ''' </summary>
    Private Sub BcInt_CToWantedY(ByRef X1L As Double, ByRef X1U As Double, ByRef X2L As Double, ByRef X2U As Double, ByRef X1 As Double, ByRef X2 As Double, ByRef C(,) As Double, ByRef AnsY As Double)

        Dim Ch_Nod_1, Ch_Nod_2 As Double
        Dim i As Short


        If Math.Abs(X1U - X1L) < 0.000000001 Or Math.Abs(X2U - X2L) < 0.000000001 Then
            MsgBox("bad input. No interpolation. Set function to 0.")
            AnsY = 0
            Exit Sub
        End If

        ' Example: X1L = 1, X1U = 1.5 and X1 = 1.2 give Ch_Nod_1 = 0.4. A point outside the square
        ' gives a value outside 0 to 1, and the polynomial is extrapolated.
        Ch_Nod_1 = (X1 - X1L) / (X1U - X1L)
        Ch_Nod_2 = (X2 - X2L) / (X2U - X2L)

        AnsY = 0.0

        ' Nested Horner evaluation: the inner expression is the cubic in Ch_Nod_2 for row i, and
        ' each pass multiplies the running total by Ch_Nod_1, starting from row 4. At the lower
        ' corner both local coordinates are 0 and the result is C(1, 1); at the upper corner it is
        ' the sum of all 16 coefficients.
        For i = 4 To 1 Step -1
            AnsY = Ch_Nod_1 * AnsY + ((C(i, 4) * Ch_Nod_2 + C(i, 3)) * Ch_Nod_2 + C(i, 2)) * Ch_Nod_2 + C(i, 1)
        Next i


    End Sub


    ''' <summary>
    ''' Interpolates two tables at the same point, buckle length first and then ligament stress. The
    ''' inputs pass through MATHS.My_Log10 first, so the table coordinates are in those transformed
    ''' units. The second read overwrites the grid origin and size outputs, so on return they
    ''' describe the ligament-stress table.
    ''' </summary>
    Private Sub BcInt_GetBoth(ByRef X1 As Double, ByRef X2 As Double, ByRef MGrda0 As Double, ByRef MGrdb0 As Double, ByRef MGrdSizea As Double, ByRef MGrdSizeb As Double, ByRef interp_bklength As Double, ByRef interp_stress As Double, ByRef L_OptGeometry As Short)

        Dim TempX1, TempX2 As Double
        Dim OLine As Short

        Dim X1L, X1U, X2L, X2U2 As Double

        Dim TempC(4, 4) As Double

        TempX1 = MATHS.My_Log10(X1)
        TempX2 = MATHS.My_Log10(X2)

        OLine = BUCKLE_LENGTH  'wanted to interpolate backlength (Y1) data set
        ' TempX1 and TempX2 are passed by reference and may be moved onto the grid edge here, so
        ' the second read uses the already clamped point.
        Call BcInt_ReadTableFormC(L_OptGeometry, OLine, TempX1, TempX2, TempC, MGrda0, MGrdb0, MGrdSizea, MGrdSizeb, X1L, X1U, X2L, X2U2)
        ' The bounds must come from the same read as TempC, because the coefficients are defined
        ' on that square; X2U2 carries the upper x2 bound.
        Call BcInt_CToWantedY(X1L, X1U, X2L, X2U2, TempX1, TempX2, TempC, interp_bklength)

        OLine = LIGAMENT_STRESS  'wanted to interpolate stresses (Y2) data set
        Call BcInt_ReadTableFormC(L_OptGeometry, OLine, TempX1, TempX2, TempC, MGrda0, MGrdb0, MGrdSizea, MGrdSizeb, X1L, X1U, X2L, X2U2)
        Call BcInt_CToWantedY(X1L, X1U, X2L, X2U2, TempX1, TempX2, TempC, interp_stress)

    End Sub


    ''' <summary>
    ''' Finds which grid square holds the point, clamping the point onto the grid first. The lines
    ''' are equally spaced, so the square comes straight from a division rather than a search.
    ''' Squares are numbered row by row, with x1 varying fastest.
    ''' </summary>
    Private Sub BcInt_LocateGrid(ByRef xx1in As Double, ByRef xx2in As Double, ByRef nline1 As Short, ByRef nline2 As Short, ByRef MGrda0 As Double, ByRef MGrdb0 As Double, ByRef EachGridDX1 As Double, ByRef EachGridDX2 As Double, ByRef MGrdSizea As Double, ByRef MGrdSizeb As Double, ByRef igrid As Short, ByRef X1L As Double, ByRef X1U As Double, ByRef X2L As Double, ByRef X2U As Double)

        Dim i1, i2 As Short

        '-----------------------------------------------------------------
        'this SUBROUTINE is to decide the grid square coordinate of input
        '  xx1in and xx2in in the grid map. igrid is the grid square
        '  number. 1L, 1U, 2L, and 2U are the boundaries of the grid square.
        '  This routine uses the concept of pigeon hole. Therefore you
        '  must give equal distance between the *input* grid lines.
        '******************************************************************
        'locate input data to grid

        MGrdSizea = (nline1 - 1) * EachGridDX1
        MGrdSizeb = (nline2 - 1) * EachGridDX2

        'locate
        If xx1in < MGrda0 Then
            ' xx1in is ByRef, so the caller's point moves too; a point below the grid is placed on
            ' its first line.
            xx1in = MGrda0
            X1L = MGrda0
            X1U = MGrda0 + EachGridDX1
        Else
            If xx1in > (MGrda0 + MGrdSizea) Then
                xx1in = MGrda0 + MGrdSizea
                X1L = MGrda0 + MGrdSizea - EachGridDX1
                X1U = MGrda0 + MGrdSizea
            End If
        End If
        If xx2in < MGrdb0 Then
            xx2in = MGrdb0
            X2L = MGrdb0
            X2U = MGrdb0 + EachGridDX2
        Else
            If xx2in > (MGrdb0 + MGrdSizeb) Then
                xx2in = MGrdb0 + MGrdSizeb
                X2L = MGrdb0 + MGrdSizeb - EachGridDX2
                X2U = MGrdb0 + MGrdSizeb
            End If
        End If


        ' Int floors the offset to give a 1-based column, and the clamping above keeps the offset
        ' non-negative. Example: origin 0, spacing 0.5 and xx1in = 1.2 give Int(2.4) + 1 = 3.
        i1 = CShort(Int((xx1in - MGrda0) / EachGridDX1) + 1)
        i2 = CShort(Int((xx2in - MGrdb0) / EachGridDX2) + 1)

        ' A point exactly on the last grid line would give a column past the final square, so it
        ' is folded into the last square. With 5 lines and xx1in = 2.0, i1 becomes 5 and is
        ' reduced to 4.
        If i1 = nline1 Then i1 = nline1 - 1
        If i2 = nline2 Then i2 = nline2 - 1

        ' Example with nline1 = 5: i1 = 3 and i2 = 3 give igrid = 2 * 4 + 3 = 11. This numbering
        ' must match the order of squares in the data file, which BcInt_ReadTableFormC reads from
        ' square 1 upward.
        igrid = (i2 - 1) * (nline1 - 1) + i1

        ' The bounds are always recomputed from i1 and i2, so they hold for in-range and clamped
        ' points alike. In the example above, X1L = 1.0 and X1U = 1.5.
        X1L = MGrda0 + (i1 - 1) * EachGridDX1
        X1U = MGrda0 + i1 * EachGridDX1
        X2L = MGrdb0 + (i2 - 1) * EachGridDX2
        X2U = MGrdb0 + i2 * EachGridDX2

    End Sub


    ''' <summary>
    ''' Picks the table file from the quantity and the geometry, then reads the header and locates
    ''' the square for the point. It then reads the squares in file order and builds C for the one
    ''' that matches. Data lines are those for which ConvertTextToData sets FFlag to -1; all other
    ''' lines are skipped in every pass.
    ''' </summary>
    Private Sub BcInt_ReadTableFormC(ByRef L_OptGeometry As Short, ByRef CalculateWhat As Short, ByRef xx1in As Double, ByRef xx2in As Double, ByRef C(,) As Double, ByRef MGrda0 As Double, ByRef MGrdb0 As Double, ByRef MGrdSizea As Double, ByRef MGrdSizeb As Double, ByRef X1L As Double, ByRef X1U As Double, ByRef X2L As Double, ByRef X2U As Double)

        Dim DataFile As String
        Dim FileIndex As Short
        Dim OneLine As String
        Dim DataLineCount As Short
        Dim FFlag As Short
        Dim XDim1() As Double
        Dim XDim2() As Double
        Dim C_XY_Y1(4) As Double
        Dim C_XY_Y2(4) As Double
        Dim C_XY_Sigm(4) As Double
        Dim C_XY_Tau(4) As Double
        Dim DataFromText() As Double
        Dim LineSkip, MaxLine As Short
        Dim k As Short
        Dim MGrda, MGrdb As Double
        Dim nline1, nline2 As Short
        Dim totalgrid As Short
        Dim igrid As Short
        Dim GridFound As Short
        Dim MGriDX1, MGriDX2, Cutoff As Double


        'input name of table
        Cutoff = 1.0E-14
        ' Slot 0 of each per-corner array is unused, because corners are numbered 1 to 4.
        ReDim XDim1(4)
        ReDim XDim2(4)
        DataFile = ""


        ' Only the three geometry groups below have tables; for any other geometry, no file name
        ' is chosen here.
        If CalculateWhat = LIGAMENT_STRESS Then

            Select Case L_OptGeometry

                Case Is = CEN

                    DataFile = G_CurrentWorkingDirectory & "\CENSTRE.DAT"

                Case Is = SEN

                    DataFile = G_CurrentWorkingDirectory & "\SENSTRE.DAT"

                Case Is = HOLE, COUNTERSUNKHOLE, FILLEDHOLE

                    DataFile = G_CurrentWorkingDirectory & "\HOLESTRE.DAT"

                Case Else

            End Select

        ElseIf CalculateWhat = BUCKLE_LENGTH Then
            Select Case L_OptGeometry

                Case Is = CEN

                    DataFile = G_CurrentWorkingDirectory & "\CENLENG.DAT"

                Case Is = SEN

                    DataFile = G_CurrentWorkingDirectory & "\SENLENG.DAT"

                Case Is = HOLE, COUNTERSUNKHOLE, FILLEDHOLE

                    DataFile = G_CurrentWorkingDirectory & "\HOLELENG.DAT"

                Case Else

            End Select
        End If


        ' The first pass only counts data lines, so that a file with none is rejected before the
        ' real read.
        FileIndex = FreeFile()
        FileOpen(FileIndex, DataFile, OpenMode.Input, OpenAccess.Default, OpenShare.Default, 20000)

        DataLineCount = 0
        While Not EOF(FileIndex)
            'Input current line
            OneLine = LineInput(FileIndex)

            Call ConvertTextToData(OneLine, MaxLine, DataFromText, FFlag)

            If FFlag = -1 Then
                DataLineCount = DataLineCount + 1
            End If
        End While

        LineSkip = DataLineCount

        If LineSkip <= 0 Then
            MsgBox("Number of data in input text file is 0. No data obtained.")
            Exit Sub
        End If

        FileClose(FileIndex)


        FileIndex = FreeFile()
        ' The second pass starts again from the top of the file. The first data line holds three
        ' numbers, the square count and the line counts in x1 and x2. The second holds four: the
        ' two origins and the two spacings. MaxLine tells ConvertTextToData how many values to
        ' expect.
        FileOpen(FileIndex, DataFile, OpenMode.Input, OpenAccess.Default, OpenShare.Default, 20000)

        DataLineCount = 0
        While DataLineCount <> 2
            'Input current line
            OneLine = LineInput(FileIndex)

            If DataLineCount = 0 Then MaxLine = 3

            If DataLineCount = 1 Then MaxLine = 4

            Call ConvertTextToData(OneLine, MaxLine, DataFromText, FFlag)

            If FFlag = -1 Then
                DataLineCount = DataLineCount + 1

                If DataLineCount = 1 Then

                    totalgrid = CShort(DataFromText(1))
                    nline1 = CShort(DataFromText(2))
                    nline2 = CShort(DataFromText(3))

                    ' These checks only show a message, and reading goes on with the values as
                    ' read. For a grid of 5 by 4 lines, the square count must be 4 * 3 = 12.
                    If nline1 < 2 Or nline2 < 2 Then
                        MsgBox("nline1 < 2 or nline2 < 2. Not enough data.")
                    ElseIf totalgrid <> (nline1 - 1) * (nline2 - 1) Then
                        MsgBox("numgrid, nline1, and nline2 are not consistent.")
                    End If

                ElseIf DataLineCount = 2 Then
                    MGrda0 = DataFromText(1)
                    MGrdb0 = DataFromText(2)
                    MGriDX1 = DataFromText(3)
                    MGriDX2 = DataFromText(4)
                End If
            End If
        End While

        ' The grid is located once the header is known; the file is now positioned after the two
        ' header lines, so the loop below reads the squares in order.
        Call BcInt_LocateGrid(xx1in, xx2in, nline1, nline2, MGrda0, MGrdb0, MGriDX1, MGriDX2, MGrdSizea, MGrdSizeb, igrid, X1L, X1U, X2L, X2U)

        '-----------------------------------------------------------------
        'Scan the grid squares in the input file text, 4 data lines per square,
        'and keep the square that contains (xx1in, xx2in).
        'Note: each line in the text file is ordered so that x1 is nested in x2.
        '-----------------------------------------------------------------

        For k = 1 To totalgrid
            GridFound = 0
            DataLineCount = 0

            ' Each square takes four data lines, one per corner, with six values each: the two
            ' coordinates and four values that are handed to BcInt_YY1Y2Y12ToC.
            While (DataLineCount <> 4)
                OneLine = LineInput(FileIndex)
                MaxLine = 6
                Call ConvertTextToData(OneLine, MaxLine, DataFromText, FFlag)

                If (FFlag = -1) Then
                    DataLineCount = DataLineCount + 1

                    XDim1(DataLineCount) = DataFromText(1)
                    XDim2(DataLineCount) = DataFromText(2)
                    C_XY_Y1(DataLineCount) = DataFromText(3)
                    C_XY_Y2(DataLineCount) = DataFromText(4)
                    C_XY_Sigm(DataLineCount) = DataFromText(5)
                    C_XY_Tau(DataLineCount) = DataFromText(6)

                    ' A coordinate within 1E-14 of the origin is snapped to it, so that rounding
                    ' in the file does not trigger the range message below.
                    If (Math.Abs(XDim1(DataLineCount) - MGrda0) < Cutoff) Then
                        XDim1(DataLineCount) = MGrda0
                    End If
                    If (Math.Abs(XDim2(DataLineCount) - MGrdb0) < Cutoff) Then
                        XDim2(DataLineCount) = MGrdb0
                    End If

                    If ((XDim1(DataLineCount) < MGrda0) Or (XDim2(DataLineCount) < MGrdb0)) Then
                        MsgBox("a/rp < MGrda0 or b/rp <MGrdb0. Data error. Please check.")
                    End If

                End If
            End While

            ' Corners 1 and 2 differ in x1 and corners 2 and 3 differ in x2, so these differences
            ' give the square's spacing, which is compared with the header spacing within 0.001.
            MGrda = XDim1(2) - XDim1(1)
            MGrdb = XDim2(3) - XDim2(2)

            If Math.Abs(MGrda - MGriDX1) > 0.001 Then
                MsgBox("EachGridDX1 in look-up table is incorrect. Please check.")
            End If
            If Math.Abs(MGrdb - MGriDX2) > 0.001 Then
                MsgBox("EachGridDX2 in look-up table is incorrect. Please check.")
            End If

            ' The loop always runs to totalgrid, so every square is read even after the match; C
            ' is written only for square igrid.
            If (k = igrid) Then
                'we have obtained the grid square around the input point; build the coefficients
                Call BcInt_YY1Y2Y12ToC(C_XY_Y1, C_XY_Y2, C_XY_Sigm, C_XY_Tau, MGriDX1, MGriDX1, C)
                GridFound = -1

            End If

        Next k

        FileClose(FileIndex)

        If Not GridFound Then
            If igrid < totalgrid And k = totalgrid Then
                MsgBox("Cannot find the data grid square to interpolate.")
            End If
        End If

    End Sub


    ''' <summary>
    ''' Turns the two size inputs into a ligament stress, a remote stress and a length. alpha is
    ''' aorp's share of the total; for aorp = 1 and borp = 3, totrp = 4 and alpha = 0.25.
    ''' </summary>
    Private Sub BcInt_Start(ByRef L_OptGeometry As Short, ByRef aorp As Double, ByRef borp As Double, ByRef lcorp As Double, ByRef Lgmnt_SoSun As Double, ByRef Remote_SroSun As Double, ByRef rp As Double)

        Dim totrp, alpha As Double
        Dim NewStress, NewLength As Double
        Dim RemoteStress As Double
        Dim X1, X2, Y1, Y2 As Double          'x1, y1 for corner X, Y;  x2,y2 for remote X,Y
        Dim bklengthB As Double
        Dim lgs1, lgs2 As Double

        totrp = aorp + borp
        alpha = aorp / totrp

        ' The grid outputs land in X1, Y1, X2 and Y2, so after this call they hold the grid
        ' origins and sizes. My_TransfmLeng and My_TransfmStre then receive them together with the
        ' raw table values.
        Call BcInt_GetBoth(aorp, borp, X1, Y1, X2, Y2, bklengthB, lgs2, L_OptGeometry)

        NewLength = My_TransfmLeng(aorp, borp, X1, Y1, X2, Y2, bklengthB, L_OptGeometry)
        ' A negative transformed length is clamped to 0 before it is returned through lcorp.
        If NewLength < 0 Then
            NewLength = 0
        End If

        NewStress = My_TransfmStre(aorp, borp, X1, Y1, X2, Y2, lgs2, L_OptGeometry)

        Select Case L_OptGeometry

            Case Is = CEN

                lgs1 = (1.0 - 0.025 * alpha * alpha + 0.06 * alpha ^ 4) * Math.Sqrt(1 / Math.Cos(Pi * alpha / 2))
                ' For CEN, the remote stress is the ligament stress scaled by borp / totrp; in the
                ' example that is 0.75 of NewStress.
                RemoteStress = NewStress * borp / totrp
                Lgmnt_SoSun = NewStress

            Case Is = SEN

                ' For SEN, the factor borp / totrp is applied twice for the remote stress and once
                ' for the ligament stress. With a factor of 0.75, the remote stress is 0.5625 and
                ' the ligament stress 0.75 of NewStress.
                RemoteStress = NewStress * borp * borp / totrp / totrp
                lgs1 = 0.265 * (1 - alpha) ^ 4 + (0.857 + 0.265 * alpha) / (1 - alpha) ^ 1.5
                Lgmnt_SoSun = NewStress * borp / totrp

            Case Is = HOLE, COUNTERSUNKHOLE, FILLEDHOLE

                ' The hole geometries use the same scaling as CEN.
                RemoteStress = NewStress * borp / totrp
                Lgmnt_SoSun = NewStress

        End Select
        ' A geometry outside the three cases leaves Lgmnt_SoSun unchanged and RemoteStress at its
        ' initial 0, and Remote_SroSun receives that 0.
        lcorp = NewLength
        Remote_SroSun = RemoteStress

    End Sub

End Class
