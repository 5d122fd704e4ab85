' Part of the frmFailure form covering a bridging calculation and its numeric helpers. Bridging
' turns the input sizes into values scaled by rp and either sets its two outputs directly or
' passes the scaled sizes to BcInt_Start. It then adjusts the remote result by the global geometry
' option. BcInt_YY1Y2Y12ToC builds one 4 by 4 coefficient array from corner data, and
' My_TransfmLeng and My_TransfmStre replace a table result when the log-scaled sizes fall outside
' the table's square. My_Window blends two values under a weight alpha, and the grid handlers all
' route to one shared routine.
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports BRIMELIN.MATHS
Partial Friend Class frmFailure
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Builds the 4 by 4 array C from four corner entries each of Y, y1, y2 and y12 (indices 1 to
	''' 4), with y1 scaled by d1, y2 by d2 and y12 by d1*d2. Index 0 of every array is left unused.
	''' </summary>
	Private Sub BcInt_YY1Y2Y12ToC(ByRef Y() As Double, ByRef y1() As Double, ByRef y2() As Double, ByRef y12() As Double, ByRef d1 As Double, ByRef d2 As Double, ByRef C(,) As Double)
		Dim ansr As Boolean
        ' Static, so the 16 by 16 weight table persists between calls; each of the 16 outputs is a
        ' weighted sum of the 16 packed inputs using one row of it.
        Static wt(16, 16) As Double
		Dim xx(), cl() As Double
		Dim d1d2 As Double
		Dim i, j, k, l As Short
        Dim xx1 As Double
		' C is output only: the ReDim discards whatever the caller passed and zeroes it before
		' rows and columns 1 to 4 are filled.
		ReDim C(4, 4)
		ReDim cl(16)
		ReDim xx(16)
		' Worked trace of the table: row 1 holds a single 1 in column 1, so C(1,1) equals Y(1);
		' row 2 holds a single 1 in column 9, so C(1,2) equals y2(1)*d2.
		If ansr = 0 Then
            wt(1, 1) = 1
            wt(1, 2) = 0
            wt(1, 3) = 0
            wt(1, 4) = 0
            wt(1, 5) = 0
            wt(1, 6) = 0
            wt(1, 7) = 0
            wt(1, 8) = 0
            wt(1, 9) = 0
            wt(1, 10) = 0
            wt(1, 11) = 0
            wt(1, 12) = 0
            wt(1, 13) = 0
            wt(1, 14) = 0
            wt(1, 15) = 0
            wt(1, 16) = 0
            wt(2, 1) = 0
            wt(2, 2) = 0
            wt(2, 3) = 0
            wt(2, 4) = 0
            wt(2, 5) = 0
            wt(2, 6) = 0
            wt(2, 7) = 0
            wt(2, 8) = 0
            wt(2, 9) = 1
            wt(2, 10) = 0
            wt(2, 11) = 0
            wt(2, 12) = 0
            wt(2, 13) = 0
            wt(2, 14) = 0
            wt(2, 15) = 0
            wt(2, 16) = 0
            wt(3, 1) = -3
            wt(3, 2) = 0
            wt(3, 3) = 0
            wt(3, 4) = 3
            wt(3, 5) = 0
            wt(3, 6) = 0
            wt(3, 7) = 0
            wt(3, 8) = 0
            wt(3, 9) = -2
            wt(3, 10) = 0
            wt(3, 11) = 0
            wt(3, 12) = -1
            wt(3, 13) = 0
            wt(3, 14) = 0
            wt(3, 15) = 0
            wt(3, 16) = 0
            wt(4, 1) = 2
            wt(4, 2) = 0
            wt(4, 3) = 0
            wt(4, 4) = -2
            wt(4, 5) = 0
            wt(4, 6) = 0
            wt(4, 7) = 0
            wt(4, 8) = 0
            wt(4, 9) = 1
            wt(4, 10) = 0
            wt(4, 11) = 0
            wt(4, 12) = 1
            wt(4, 13) = 0
            wt(4, 14) = 0
            wt(4, 15) = 0
            wt(4, 16) = 0
            wt(5, 1) = 0
            wt(5, 2) = 0
            wt(5, 3) = 0
            wt(5, 4) = 0
            wt(5, 5) = 1
            wt(5, 6) = 0
            wt(5, 7) = 0
            wt(5, 8) = 0
            wt(5, 9) = 0
            wt(5, 10) = 0
            wt(5, 11) = 0
            wt(5, 12) = 0
            wt(5, 13) = 0
            wt(5, 14) = 0
            wt(5, 15) = 0
            wt(5, 16) = 0
            wt(6, 1) = 0
            wt(6, 2) = 0
            wt(6, 3) = 0
            wt(6, 4) = 0
            wt(6, 5) = 0
            wt(6, 6) = 0
            wt(6, 7) = 0
            wt(6, 8) = 0
            wt(6, 9) = 0
            wt(6, 10) = 0
            wt(6, 11) = 0
            wt(6, 12) = 0
            wt(6, 13) = 1
            wt(6, 14) = 0
            wt(6, 15) = 0
            wt(6, 16) = 0
            wt(7, 1) = 0
            wt(7, 2) = 0
            wt(7, 3) = 0
            wt(7, 4) = 0
            wt(7, 5) = -3
            wt(7, 6) = 0
            wt(7, 7) = 0
            wt(7, 8) = 3
            wt(7, 9) = 0
            wt(7, 10) = 0
            wt(7, 11) = 0
            wt(7, 12) = 0
            wt(7, 13) = -2
            wt(7, 14) = 0
            wt(7, 15) = 0
            wt(7, 16) = -1
            wt(8, 1) = 0
            wt(8, 2) = 0
            wt(8, 3) = 0
            wt(8, 4) = 0
            wt(8, 5) = 2
            wt(8, 6) = 0
            wt(8, 7) = 0
            wt(8, 8) = -2
            wt(8, 9) = 0
            wt(8, 10) = 0
            wt(8, 11) = 0
            wt(8, 12) = 0
            wt(8, 13) = 1
            wt(8, 14) = 0
            wt(8, 15) = 0
            wt(8, 16) = 1
            wt(9, 1) = -3
            wt(9, 2) = 3
            wt(9, 3) = 0
            wt(9, 4) = 0
            wt(9, 5) = -2
            wt(9, 6) = -1
            wt(9, 7) = 0
            wt(9, 8) = 0
            wt(9, 9) = 0
            wt(9, 10) = 0
            wt(9, 11) = 0
            wt(9, 12) = 0
            wt(9, 13) = 0
            wt(9, 14) = 0
            wt(9, 15) = 0
            wt(9, 16) = 0
            wt(10, 1) = 0
            wt(10, 2) = 0
            wt(10, 3) = 0
            wt(10, 4) = 0
            wt(10, 5) = 0
            wt(10, 6) = 0
            wt(10, 7) = 0
            wt(10, 8) = 0
            wt(10, 9) = -3
            wt(10, 10) = 3
            wt(10, 11) = 0
            wt(10, 12) = 0
            wt(10, 13) = -2
            wt(10, 14) = -1
            wt(10, 15) = 0
            wt(10, 16) = 0
            wt(11, 1) = 9
            wt(11, 2) = -9
            wt(11, 3) = 9
            wt(11, 4) = -9
            wt(11, 5) = 6
            wt(11, 6) = 3
            wt(11, 7) = -3
            wt(11, 8) = -6
            wt(11, 9) = 6
            wt(11, 10) = -6
            wt(11, 11) = -3
            wt(11, 12) = 3
            wt(11, 13) = 4
            wt(11, 14) = 2
            wt(11, 15) = 1
            wt(11, 16) = 2
            wt(12, 1) = -6
            wt(12, 2) = 6
            wt(12, 3) = -6
            wt(12, 4) = 6
            wt(12, 5) = -4
            wt(12, 6) = -2
            wt(12, 7) = 2
            wt(12, 8) = 4
            wt(12, 9) = -3
            wt(12, 10) = 3
            wt(12, 11) = 3
            wt(12, 12) = -3
            wt(12, 13) = -2
            wt(12, 14) = -1
            wt(12, 15) = -1
            wt(12, 16) = -2
            wt(13, 1) = 2
            wt(13, 2) = -2
            wt(13, 3) = 0
            wt(13, 4) = 0
            wt(13, 5) = 1
            wt(13, 6) = 1
            wt(13, 7) = 0
            wt(13, 8) = 0
            wt(13, 9) = 0
            wt(13, 10) = 0
            wt(13, 11) = 0
            wt(13, 12) = 0
            wt(13, 13) = 0
            wt(13, 14) = 0
            wt(13, 15) = 0
            wt(13, 16) = 0
            wt(14, 1) = 0
            wt(14, 2) = 0
            wt(14, 3) = 0
            wt(14, 4) = 0
            wt(14, 5) = 0
            wt(14, 6) = 0
            wt(14, 7) = 0
            wt(14, 8) = 0
            wt(14, 9) = 2
            wt(14, 10) = -2
            wt(14, 11) = 0
            wt(14, 12) = 0
            wt(14, 13) = 1
            wt(14, 14) = 1
            wt(14, 15) = 0
            wt(14, 16) = 0
            wt(15, 1) = -6
            wt(15, 2) = 6
            wt(15, 3) = -6
            wt(15, 4) = 6
            wt(15, 5) = -3
            wt(15, 6) = -3
            wt(15, 7) = 3
            wt(15, 8) = 3
            wt(15, 9) = -4
            wt(15, 10) = 4
            wt(15, 11) = 2
            wt(15, 12) = -2
            wt(15, 13) = -2
            wt(15, 14) = -2
            wt(15, 15) = -1
            wt(15, 16) = -1
            wt(16, 1) = 4
            wt(16, 2) = -4
            wt(16, 3) = 4
            wt(16, 4) = -4
            wt(16, 5) = 2
            wt(16, 6) = 2
            wt(16, 7) = -2
            wt(16, 8) = -2
            wt(16, 9) = 2
            wt(16, 10) = -2
            wt(16, 11) = -2
            wt(16, 12) = 2
            wt(16, 13) = 1
            wt(16, 14) = 1
            wt(16, 15) = 1
            wt(16, 16) = 1
        End If
		ansr = 1
		d1d2 = d1 * d2
		' Packs the 16-entry vector in fixed slots: 1 to 4 from Y, 5 to 8 from y1*d1, 9 to 12 from
		' y2*d2 and 13 to 16 from y12*d1d2; for example y1(2)=0.5 with d1=0.2 puts 0.1 in xx(6).
		For i = 1 To 4
			xx(i) = Y(i)
			xx(i + 4) = y1(i) * d1
			xx(i + 8) = y2(i) * d2
			xx(i + 12) = y12(i) * d1d2
		Next i
		' Matrix-vector product cl = wt times xx, summed over k for each row i.
		For i = 1 To 16
			xx1 = 0
			For k = 1 To 16
				xx1 = xx1 + wt(i, k) * xx(k)
			Next k
			cl(i) = xx1
		Next i
		' Unpacks cl row by row, so cl(1..4) fill row 1, cl(5..8) fill row 2, and so on; l=6 lands
		' in C(2,2).
		l = 0
		For i = 1 To 4
			For j = 1 To 4
				l = l + 1
                C(i, j) = cl(l)
			Next j
		Next i
	End Sub
	
	''' <summary>
	''' Outputs are rp, aorp, borp, Lgmnt_SoSun and Remote_SroSun, all returned ByRef; lcorp is only
	''' passed through to BcInt_Start. L_BFInputData is read at indices 1 to 3.
	''' </summary>
	Public Sub Bridging(ByRef L_OptGeometry As Short, ByRef L_OptAorBorW As Short, ByRef Kc As Double, ByRef L_BFInputData() As Double, ByRef rp As Double, ByRef aorp As Double, ByRef borp As Double, ByRef lcorp As Double, ByRef Lgmnt_SoSun As Double, ByRef Remote_SroSun As Double)

		Dim a, b, Kp As Double

        Kp = L_BFInputData(1)
		
        ' rp is the squared ratio Kc/Kp; for example Kc=2 and Kp=4 give rp=0.25, so the later
        ' divisions scale a and b up by four.
        rp = (Kc ^ 2) / (Kp ^ 2)
        ' rp is zero when Kc is zero; the sub then returns after the message, leaving aorp, borp
        ' and both results as the caller passed them.
        If rp = 0 Then
            MsgBox("Kc=" & Kc & "   rp=" & rp & ".  Can't proceed.")
            Exit Sub
        End If
		
		' Three input conventions reduce to the same a and b. An option matching none of the cases
		' leaves a and b at 0, which takes the a = 0 branch below and leaves aorp and borp
		' untouched.
		Select Case L_OptAorBorW
			Case A_AND_B
				' A and B.
                a = L_BFInputData(2)
                b = L_BFInputData(3)
                aorp = a / rp
                borp = b / rp

            ' Here L_BFInputData(3) is the total and b is the remainder; a=1 with a total of 5
            ' gives b=4, and with rp=0.25 aorp=4 and borp=16.
            Case A_AND_W
                ' A and W
                a = L_BFInputData(2)
                b = L_BFInputData(3) - a
                aorp = a / rp
                borp = b / rp

            Case AOW_AND_W
                ' C and W
                a = L_BFInputData(2) * L_BFInputData(3)
                b = L_BFInputData(3) - a
                aorp = a / rp
                borp = b / rp
        End Select

        ' Zero sizes skip BcInt_Start. a is tested first, so when both are zero Remote_SroSun is
        ' 1.
        If a = 0 Then
            Lgmnt_SoSun = 0
            Remote_SroSun = 1

        ElseIf b = 0 Then
            Lgmnt_SoSun = 0
            Remote_SroSun = 0

        Else
            ' BcInt_Start receives the rp-scaled sizes and fills Lgmnt_SoSun and Remote_SroSun.
            BcInt_Start(L_OptGeometry, aorp, borp, lcorp, Lgmnt_SoSun, Remote_SroSun, rp)
        End If
		
		' The adjustment is keyed on G_OptGeometry, not on the L_OptGeometry parameter, and it
		' also applies after the zero-size shortcuts.
		Select Case G_OptGeometry
			Case HOLE
                ' Only values strictly between 1 and 1.1 are pulled down to 1; 1.05 becomes 1 and
                ' 1.2 is kept.
                If (Remote_SroSun > 1 And Remote_SroSun < 1.1) Then
                    Remote_SroSun = 1
                End If
            Case COUNTERSUNKHOLE
                ' Countersunk holes keep 85 percent of the result, so 0.8 becomes 0.68.
                Remote_SroSun = Remote_SroSun * 0.85
            Case FILLEDHOLE
                ' Raises the result by 21 percent but caps it at 1: 0.7 becomes 0.847, while 0.9
                ' would give 1.089 and is set to 1.
                If (Remote_SroSun * 1.21 < 1) Then
                    Remote_SroSun = Remote_SroSun * 1.21
                Else
                    Remote_SroSun = 1
                End If
        End Select
	End Sub
	
	''' <summary>
	''' Works on log10 of a and b relative to the table origin MGrda0, MGrdb0 with side lengths
	''' MGrdSizea, MGrdSizeb. Inside the square it returns st unchanged. Outside, it returns a
	''' per-geometry limit or a cosine-weighted blend of those limits scaled through st.
	''' </summary>
	Private Function My_TransfmLeng(ByRef a As Double, ByRef b As Double, ByRef MGrda0 As Double, ByRef MGrdb0 As Double, ByRef MGrdSizea As Double, ByRef MGrdSizeb As Double, ByRef st As Double, ByRef L_OptGeometry As Short) As Double
        Dim wa0, wb0, uu, Wa, Wb, dikc As Double
        wa0 = My_Log10(a)
        wb0 = My_Log10(b)
        ' determine which lookup table section
        Wa = wa0 - MGrda0
        Wb = wb0 - MGrdb0
        ' determine delta_x and delta_y, i.e., the relative location of wa0 and wb0
        ' in the current lookup table section.
        uu = Wa / MGrdSizea
        ' uu and dikc are the fractional positions across the square, clamped to 0..1 so the
        ' cosine weights below stay within 0..1.
        dikc = Wb / MGrdSizeb
        If (uu < 0) Then
            uu = 0
        End If
        If (uu > 1) Then
            uu = 1
        End If
        If (dikc < 0) Then
            dikc = 0
        End If
        If (dikc > 1) Then
            dikc = 1
        End If
        ' And make sure uu and dikc are in the [0,1] interval.

        Dim MaxWa, MaxWb, WbBound As Double
        ' Per-geometry limits used outside the square; any code not less than HOLE shares one set.
        ' For an unrecognised code the message is shown, the three limits stay 0 and the function
        ' still continues.
        If (L_OptGeometry = CEN) Then
            MaxWa = 0.75
            MaxWb = 0.45
            WbBound = b
        ElseIf (L_OptGeometry = SEN) Then
            MaxWa = 0.75
            MaxWb = 0.4
            WbBound = b
        ElseIf (L_OptGeometry >= HOLE) Then
            MaxWa = 0
            MaxWb = 0.55
            WbBound = b
        Else
            MsgBox("geometry not recognised. bad input.")
        End If

        ' Branch order matters: both bounds are inclusive, so points on the square's edge return
        ' st. Wb <= 0 is tested before the left case, so a point below and to the left returns
        ' WbBound.
        If (Wa >= 0 And Wa <= MGrdSizea And Wb >= 0 And Wb <= MGrdSizeb) Then
            ' within the interpolating domain
            My_TransfmLeng = st
            ' do nothing
        ElseIf (Wb <= 0) Then
            ' out of the lower interpolating boundary (1D case)
            My_TransfmLeng = WbBound
        ElseIf (Wa <= 0 And Wb >= MGrdSizeb) Then
            ' out of the left interpolating boundary (1D case)
            My_TransfmLeng = MaxWb
        ElseIf (Wa >= MGrdSizea And Wb >= MGrdSizeb) Then
            ' out of the right-top interpolating corner (critical case)
            My_TransfmLeng = MaxWa
        Else
            Dim coef1, coef2, sclfac As Double
            ' coef1 falls from 1 at uu=0 to 0 at uu=1 along half a cosine wave; at uu=0.5 both
            ' weights are 0.5.
            If (Wa >= 0 And Wa <= MGrdSizea And Wb >= MGrdSizeb) Then
                ' out of the upper interpolating boundary (1D case)
                coef1 = 0.5 * System.Math.Cos(Pi * uu) + 0.5
                coef2 = 1 - coef1
                sclfac = st / (MaxWb * coef1 + MaxWa * coef2)
                My_TransfmLeng = (MaxWb * coef1 + MaxWa * coef2) * sclfac
            ElseIf (Wa <= 0 And Wb >= 0 And Wb <= MGrdSizeb) Then
                ' out of the left interpolating boundary (1D case)
                coef1 = 0.5 * System.Math.Cos(Pi * dikc) + 0.5
                coef2 = 1 - coef1
                sclfac = st / (WbBound * coef1 + MaxWb * coef2)
                My_TransfmLeng = (WbBound * coef1 + MaxWb * coef2) * sclfac
            ElseIf (Wa >= MGrdSizea And Wb >= 0 And Wb <= MGrdSizeb) Then
                ' out of the right interpolating boundary (1D case)
                coef1 = 0.5 * System.Math.Cos(Pi * dikc) + 0.5
                coef2 = 1 - coef1
                sclfac = st / (WbBound * coef1 + MaxWa * coef2)
                My_TransfmLeng = (WbBound * coef1 + MaxWa * coef2) * sclfac
            Else
                MsgBox("Impossible case for My_TransfmLeng! Just take the input value.")
                My_TransfmLeng = st
            End If
        End If
	End Function
	
	''' <summary>
	''' Same log-position tests as My_TransfmLeng, but off the square st is rescaled by geometry
	''' formulas. The formulas are evaluated once at the actual a/(a+b) (the pp values) and once at
	''' sizes clamped to the table (the plain values).
	''' </summary>
	Private Function My_TransfmStre(ByRef a As Double, ByRef b As Double, ByRef MGrda0 As Double, ByRef MGrdb0 As Double, ByRef MGrdSizea As Double, ByRef MGrdSizeb As Double, ByRef st As Double, ByRef L_OptGeometry As Short) As Double
        Dim wa0, wb0, uu, Wa, Wb, dikc As Double

        wa0 = My_Log10(a)
        wb0 = My_Log10(b)
        ' determine which lookup table section
        Wa = wa0 - MGrda0
        Wb = wb0 - MGrdb0
        ' determine delta_x and delta_y, i.e., the relative location of wa0 and wb0
        ' in the current lookup table section.
        uu = Wa / MGrdSizea
        dikc = Wb / MGrdSizeb
        If (uu < 0) Then
            uu = 0
        End If
        If (uu > 1) Then
            uu = 1
        End If
        If (dikc < 0) Then
            dikc = 0
        End If
        If (dikc > 1) Then
            dikc = 1
        End If
        ' And make sure uu and dikc are in the [0,1] interval.

        ' kcl? = Kcl from the interpolated lookup table values;
        ' kcl??p = Kcl from the actual input values;
        Dim kclA, kclB, kclC, kclW As Double
        Dim kclApp, kclBpp, kclCpp, kclWpp As Double
        Dim Wbase, dum1, dum2, dum3, dum4, dum5 As Double

        ' dum1 is the actual ratio a/(a+b); a=1 and b=3 give 0.25.
        Wbase = a + b
        dum1 = a / Wbase
        ' to determin how to do the transfor
        dum2 = 10 ^ (MGrda0 + (uu * MGrdSizea))
        If (a < dum2) Then
            dum2 = a
        End If
        dum3 = 10 ^ (MGrdb0 + (dikc * MGrdSizeb))
        If (b < dum3) Then
            dum3 = b
        End If
        dum4 = dum2 + dum3
        ' dum4 is the clamped total; zero would make the ratio dum5 undefined, so st is returned
        ' untransformed.
        If (dum4 = 0) Then
            MsgBox("funny! uprghtMGw = 0. please check the bridging lookup table! No transform done.")
            My_TransfmStre = st
        Else
            dum5 = dum2 / dum4
            ' For CEN the W values scale the ratio factor by b/(a+b) and sqrt(Pi*a), and the A and
            ' B values are fixed at 1.
            If (L_OptGeometry = CEN) Then
                ' X-tic position: A/W, Y-tic position: uprght/rect, both MG and calculated
                kclCpp = (1 - 0.025 * dum1 * dum1 + 0.06 * (dum1 ^ 4)) * System.Math.Sqrt(1 / System.Math.Cos(Pi * dum1 / 2))
                kclApp = 1
                kclBpp = 1

                ' Interpolating Y-MG values
                kclC = (1 - 0.025 * dum5 * dum5 + 0.06 * (dum5 ^ 4)) * System.Math.Sqrt(1 / System.Math.Cos(Pi * dum5 / 2))
                kclA = 1
                kclB = 1

                ' Calculate Y-values for moment center: W.P.
                kclWpp = b / Wbase * (kclCpp * System.Math.Sqrt(Pi * a))
                kclW = dum3 / dum4 * (kclC * System.Math.Sqrt(Pi * dum2))

            ElseIf (L_OptGeometry = SEN) Then
                ' X-tic position: A/W, Y-tic position: uprght/rect
                kclCpp = 0.265 * ((1 - dum1) ^ 4) + (0.857 + 0.265 * dum1) / ((1 - dum1) ^ 1.5)
                kclApp = Wbase / b
                kclBpp = 1

                ' Interpolating Y-MG values
                kclC = 0.265 * ((1 - dum5) ^ 4) + (0.857 + 0.265 * dum5) / ((1 - dum5) ^ 1.5)
                kclA = dum4 / dum3
                kclB = 1

                kclWpp = b * b / Wbase / Wbase * (kclCpp * System.Math.Sqrt(Pi * a))
                kclW = dum3 * dum3 / dum4 / dum4 * (kclC * System.Math.Sqrt(Pi * dum2))

            ElseIf (L_OptGeometry >= HOLE) Then
                ' Cubic in the ratio: 3 at dum1=0, and about 2.422 at dum1=0.25, making kclWpp
                ' about 0.413.
                kclCpp = (3 - 3.13 * dum1 + 3.66 * dum1 * dum1 - 1.53 * (dum1 ^ 3))
                kclWpp = 1 / kclCpp
                kclApp = 1
                kclBpp = 1

                ' Interpolating Y-MG values
                kclC = (3 - 3.13 * dum5 + 3.66 * dum5 * dum5 - 1.53 * (dum5 ^ 3))
                kclW = 1 / kclC
                kclA = 1
                kclB = 1
            Else
                ' An unrecognised code leaves every kcl value at 0 after this message.
                MsgBox("geometry not recognised. bad input.")
            End If
            ' Region order and inclusive edges match My_TransfmLeng, so edge points return st.
            If (Wa >= 0 And Wa <= MGrdSizea And Wb >= 0 And Wb <= MGrdSizeb) Then
                ' within the interpolating domain
                My_TransfmStre = st
                ' do nothing

            ElseIf (Wb <= 0) Then
                ' out of the lower interpolating boundary (1D case)
                My_TransfmStre = kclBpp
                ' maximum value of the lower interpolating boundary (1D case)

            ElseIf (Wa <= 0 And Wb >= MGrdSizeb) Then
                ' out of the left interpolating boundary (1D case)
                My_TransfmStre = kclApp
                ' maximum value of the left interpolating boundary (1D case)
            ElseIf (Wa >= MGrdSizea And Wb >= MGrdSizeb) Then
                ' out of the right-top interpolating corner (critical case)
                ' maximum value of the right-top interpolating corner (critical case)
                If (L_OptGeometry = CEN) Then
                    ' Algebraically this is 1/kclWpp for CEN, as the SEN line below is for SEN;
                    ' the HOLE line returns kclWpp itself.
                    My_TransfmStre = Wbase / b / (kclCpp * System.Math.Sqrt(Pi * a))
                ElseIf (L_OptGeometry = SEN) Then
                    My_TransfmStre = Wbase * Wbase / b / b / (kclCpp * System.Math.Sqrt(Pi * a))
                ElseIf (L_OptGeometry >= HOLE) Then
                    My_TransfmStre = kclWpp
                End If
            ElseIf (Wa >= 0 And Wa <= MGrdSizea And Wb >= MGrdSizeb) Then
                Dim coef1, coef2, sclfac, Case1 As Double
                ' out of the upper interpolating boundary (1D case)
                coef1 = 0.5 * System.Math.Cos(Pi * uu) + 0.5
                coef2 = 1 - coef1
                ' sclfac divides st by the blend of table-side values, so the result is st times
                ' the ratio of the actual-size blend to the table-side blend.
                sclfac = st / (kclA * coef1 + kclW * coef2)
                Case1 = (kclApp * coef1 + kclWpp * coef2) * sclfac
                ' Caps the upper-edge result at 1/kclWpp.
                If (Case1 > 1 / kclWpp) Then
                    My_TransfmStre = 1 / kclWpp
                    ' And restrict the max. value to stress concentration factor at (0,0), IT/W only.
                Else
                    My_TransfmStre = Case1
                End If

            ElseIf (Wa <= 0 And Wb >= 0 And Wb <= MGrdSizeb) Then
                Dim coef1, coef2, sclfac As Double
                ' out of the left interpolating boundary (1D case)
                coef1 = 0.5 * System.Math.Cos(Pi * dikc) + 0.5
                coef2 = 1 - coef1
                ' Left edge blends the B and A values along dikc; no cap is applied here.
                sclfac = st / (kclB * coef1 + kclA * coef2)
                My_TransfmStre = (kclBpp * coef1 + kclApp * coef2) * sclfac

            ElseIf (Wa >= MGrdSizea And Wb >= 0 And Wb <= MGrdSizeb) Then
                Dim coef1, coef2, sclfac, Case1 As Double
                ' out of the right interpolating boundary (1D case)
                coef1 = 0.5 * System.Math.Cos(Pi * dikc) + 0.5
                coef2 = 1 - coef1
                sclfac = st / (kclB * coef1 + kclW * coef2)
                Case1 = (kclBpp * coef1 + kclWpp * coef2) * sclfac
                ' Same cap as the upper-edge case.
                If (Case1 > 1 / kclWpp) Then
                    My_TransfmStre = 1 / kclWpp
                    ' And restrict the max. value to stress concentration factor at (0,0), IT/W only.
                Else
                    My_TransfmStre = Case1
                End If
            Else
                MsgBox("Impossible case for My_TransfmStre! Just take the input value.")
                My_TransfmStre = st
            End If
        End If
	End Function
	
	''' <summary>
	''' Returns a correction factor built from the ratio f1/F, with alpha^6 as the weight. At
	''' alpha=0 it is 1, and at alpha=1 it is f1/F. Invalid input gives 1 with a message.
	''' </summary>
	Private Function My_Window(ByRef F As Double, ByRef f1 As Double, ByRef alpha As Double) As Double
		
		Dim parameter As Short
		
		parameter = 6
		' Tiny negative F above -0.001 is treated as 0, and because F is ByRef the caller's
		' variable is also set to 0. More negative F returns 1 at once.
		If F < 0 Then
			If F > -0.001 Then
				F = 0
			Else
				My_Window = 1
				MsgBox("f in window < 0. Let window=1.")
				Exit Function
			End If
		End If
		If f1 < 0 Then
			My_Window = 1
			MsgBox("f in window < 0. Let window=1.")
		ElseIf alpha < 0 Or alpha > 1 Then 
			My_Window = 1
			MsgBox("alpha outside [0,1], let window=1.")
		ElseIf F <= 0 Then 
			If (System.Math.Abs(alpha - 1) < 0.000001) Then
				My_Window = f1
			Else
				My_Window = F
			End If
		ElseIf f1 > F Then 
			' With f1 > F the denominator is below 1, so the result is at least 1. For alpha=0.5,
			' F=1 and f1=2 it is 1/(0.984375+0.0078125), about 1.0079.
			My_Window = 1 / ((1 - alpha ^ parameter) + (alpha ^ parameter * F / f1))
		Else
			' With f1 <= F the result is at most 1; for alpha=1, F=4 and f1=2 it is 0.5.
			My_Window = (1 - alpha ^ parameter) + ((alpha ^ parameter) * f1 / F)
		End If
	End Function


    ''' <summary>
    ''' Mouse up, cell click and key up all run grdPly_ClickKeyup. A mouse click on a cell raises
    ''' both CellClick and MouseUp, so the routine can run twice for one click.
    ''' </summary>
    Private Sub grdPly_MouseUp(sender As Object, e As MouseEventArgs) Handles grdPly.MouseUp
        Call grdPly_ClickKeyup()
    End Sub

    Private Sub grdPly_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPly.CellClick
        Call grdPly_ClickKeyup()
    End Sub

    Private Sub grdPly_KeyUp(sender As Object, e As KeyEventArgs) Handles grdPly.KeyUp
        Call grdPly_ClickKeyup()
    End Sub

End Class
