''' <summary>
''' Notched compressive strength by the bridging model (job 20). The [0/90]s cross-ply under an
''' axial stress pattern, with k = 75 MPa, phi = 2 deg and a kink angle of 0 in every ply, has the
''' unnotched strength k / (phi * Sigma_L) = 1150.2 MPa, Sigma_L = 1.8681 being the 0 deg ply's
''' stress over the mean stress. With Kc = 30 MPa m^1/2, rp = Kc^2 / 1150.2^2 = 0.68032 mm.
''' </summary>
Public Class NotchTests

    ''' <summary>Opens the failure screen on the cross-ply with the BFS criterion and the micromechanics strengths.</summary>
    Private Shared Sub BfsCrossPly()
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

    ''' <summary>Enters the two sizes and calculates; returns the messages shown.</summary>
    Private Shared Function Notch(ByVal Size1 As String, ByVal Size2 As String) As List(Of String)
        With Forms.frmFailure
            .txtParameter3.Text = Size1
            .txtParameter4.Text = Size2
            Return Messages(Sub() .cmdCalculate1.PerformClick())
        End With
    End Function

    <Fact>
    Public Sub OpenHoleGivesThePointStressNotchedStrength()
        Run(Sub()
                BfsCrossPly()
                With Forms.frmFailure
                    .InputOptionGeometry1.Checked = True
                    ' R = 1 mm, semi-width w = 10 mm: A = R/rp = 1.4699, B = (w - R)/rp = 13.229,
                    ' xi = A/(A + 1/(2 pi)) = 0.90232, Kt(0.1) = 2.7204, remote = 1150.2 * 0.4131 * B/(A+B).
                    Assert.Empty(Notch("1", "10"))
                    Assert.Equal(1150.18, Val(.txtBFOutput0.Text), 1)
                    Assert.InRange(Val(.txtBFOutput2.Text), 475.09 * 0.98, 475.09 * 1.02)
                    Assert.Equal(0.1083, Val(.txtBFOutput3.Text), 4)
                End With
            End Sub)
    End Sub

End Class
