''' <summary>Lays up plies on frmElastic as a user types them.</summary>
Module Plies

    ''' <summary>Types the number of plies and presses Enter; returns the messages shown.</summary>
    Public Function SetPlies(ByVal Count As String) As List(Of String)
        Return Messages(Sub()
                            Forms.frmElastic.txtNumberOfPlies.Text = Count
                            Press(Forms.frmElastic.txtNumberOfPlies, ChrW(13))
                        End Sub)
    End Function

    ''' <summary>Types the ply boxes, with the decimal point they take, and clicks Save ply data; returns the messages shown.</summary>
    Public Function SavePly(ByVal Ply As Integer, ByVal Angle As Double, ByVal Thickness As Double, ParamArray Properties() As Double) As List(Of String)
        Dim Typed = Globalization.CultureInfo.InvariantCulture
        With Forms.frmElastic
            .txtplyinfo0.Text = Ply
            .txtplyinfo1.Text = Angle.ToString(Typed)
            .txtplyinfo2.Text = Thickness.ToString(Typed)
            For I As Integer = 0 To Properties.Length - 1
                .Controls.Find("txtPlyProperty" & I, True)(0).Text = Properties(I).ToString(Typed)
            Next
            Return Messages(Sub() .cmdEnter.PerformClick())
        End With
    End Function

    ''' <summary>The [0/90]s laminate of 0.125 mm plies, E11 140, E22 10, Nu12 0.3, G12 5 GPa, calculated.</summary>
    Public Sub CrossPly()
        SetPlies("4")
        SavePly(1, 0, 0.125, 140, 10, 0.3, 5)
        SavePly(2, 90, 0.125, 140, 10, 0.3, 5)
        Forms.frmElastic.cmdCalculate.PerformClick()
    End Sub

    ''' <summary>
    ''' Opens the failure screen on the cross-ply with the BFS criterion, the micromechanics strengths
    ''' k = 75 MPa, phi = 2 deg and beta = 0 saved for all plies, an axial stress pattern and Kc = 30.
    ''' </summary>
    Public Sub BfsCrossPly()
        CrossPly()
        Forms.frmElastic.cmdFailure.PerformClick()
        With Forms.frmFailure
            .optCriterion4.Checked = True
            .MenuFixed4.PerformClick()
            .txtParameter0.Text = "75"
            .txtParameter1.Text = "2"
            .txtParameter2.Text = "0"
            .cmdEnterAllPlyStrengths1.PerformClick()
            .txtForceResultant0.Text = "-1"
            .txtParameter5.Text = "30"
        End With
    End Sub

    ''' <summary>The angle shown in the ply grid for each ply, top down.</summary>
    Public Function Angles() As String()
        Return (From I In Enumerable.Range(0, G_NumberOfPlies) Select Convert.ToString(Forms.frmElastic.grdPly.Rows(I).Cells(1).Value)).ToArray()
    End Function

End Module
