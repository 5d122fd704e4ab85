''' <summary>
''' Drives the failure screen on the [0/90]s cross-ply that CrossPly lays up. It checks three
''' things: the failure forces and failed plies for each criterion, the unnotched strength from
''' micromechanics or from ply strengths, and the refusal of a zero matrix shear strength.
''' OpenFailure and BfsCrossPly set the screens up, FailedPlies reads results back from the ply
''' grid, and Messages collects the boxes shown, all inside Run.
''' </summary>
Public Class FailureTests

    ''' <summary>Opens the failure screen on the calculated cross-ply.</summary>
    Private Shared Sub OpenFailure()
        CrossPly()
        Forms.frmElastic.cmdFailure.PerformClick()
        Forms.frmFailure.MenuFixed4.PerformClick()
    End Sub

    ''' <summary>
    ''' Column 3 holds the Yes flag and column 0 the ply label; Convert.ToString turns an empty cell
    ''' into an empty string, so unused grid rows drop out.
    ''' </summary>
    Private Shared Function FailedPlies() As String()
        Return (From R As DataGridViewRow In Forms.frmFailure.grdPly.Rows Where Convert.ToString(R.Cells(3).Value) = "Yes" Select CStr(R.Cells(0).Value)).ToArray()
    End Function

    <Fact>
    Public Sub EachFirstPlyFailureCriterionGivesFailureForces()
        Run(Sub()
                OpenFailure()
                With Forms.frmFailure
                    .txtStrength0.Text = "1500" : .txtStrength1.Text = "1200" : .txtStrength2.Text = "50" : .txtStrength3.Text = "200" : .txtStrength4.Text = "70"
                    .cmdEnterAllPlyStrengths.PerformClick()
                    .txtForceResultant0.Text = "1"
                    ' Maximum stress: the 90 deg plies carry 263.9 MPa across their fibres under
                    ' Nx = 1 MN/m, 5.278 times ST+ = 50, so Nx = 1 / 5.278 = 0.18947 MN/m fails them.
                    .cmdCalculate.PerformClick()
                    ' With a precision argument Assert.Equal rounds both values to that many
                    ' decimals, so 0.18947 is taken as 0.1895.
                    Assert.Equal(0.1895, Val(.grdOutputStresses0.Text), 4)
                    Assert.Equal("0.0", .grdOutputStresses1.Text)
                    ' Plies 2 and 3 are the inner 90 deg pair of the four-ply stack.
                    Assert.Equal({"2", "3"}, FailedPlies())
                    ' Under Nx = -1 MN/m the 0 deg plies reach SL- = 1200 first: Nx = -1200 / 3736.1 = -0.32119 MN/m.
                    .txtForceResultant0.Text = "-1"
                    .cmdCalculate.PerformClick()
                    Assert.Equal(-0.3212, Val(.grdOutputStresses0.Text), 4)
                    Assert.Equal({"1", "4"}, FailedPlies())
                    ' The other three criteria are checked only for a failure force between -0.5
                    ' and -0.05 MN/m and for at least one failed ply.
                    For Each Criterion In {.optCriterion1, .optCriterion2, .optCriterion3}
                        Criterion.Checked = True
                        .cmdCalculate.PerformClick()
                        Assert.InRange(-Val(.grdOutputStresses0.Text), 0.05, 0.5)
                        Assert.NotEmpty(FailedPlies())
                    Next
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub UnnotchedStrengthFromMicromechanicsOrPlyStrengths()
        Run(Sub()
                BfsCrossPly()
                With Forms.frmFailure
                    ' k / (phi Sigma_L) = 75 / (0.034907 * 1.8681) = 1150.18 MPa, without a notch.
                    Assert.Equal({"Data for the bridging analysis is incomplete. Only the unnotched strength will be calculated."},
                                 Messages(Sub() .cmdCalculate1.PerformClick()))
                    Assert.Equal(1150.18, Val(.txtBFOutput0.Text), 1)
                    Assert.Equal({"1", "4"}, FailedPlies())
                    ' SL- / Sigma_L = 1200 / 1.8681 = 642.38 MPa; the k and phi saved before are dropped.
                    .optUnnotch1.Checked = True
                    ' Both the box and the stored strength of ply 1 are checked to be cleared.
                    Assert.Equal({"", 0.0}, {.txtParameter0.Text, G_LaminaFailStrength(1, 1)})
                    .txtParameter0.Text = "1200" : .txtParameter1.Text = "70"
                    .cmdEnterAllPlyStrengths1.PerformClick()
                    Messages(Sub() .cmdCalculate1.PerformClick())
                    Assert.Equal(642.38, Val(.txtBFOutput0.Text), 1)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub ZeroMatrixShearStrengthIsRefused()
        Run(Sub()
                OpenFailure()
                With Forms.frmFailure
                    .optCriterion4.Checked = True
                    .txtParameter0.Text = "0" : .txtParameter1.Text = "2" : .txtParameter2.Text = "0"
                    ' The refusal must be the only box shown.
                    Assert.Equal({"The matrix shear strength is zero or negative. Please put in a positive value."},
                                 Messages(Sub() .cmdEnterHighlightedPlyStrength1.PerformClick()))
                End With
            End Sub)
    End Sub

End Class
