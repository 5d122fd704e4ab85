''' <summary>
''' Notched compressive strength by the bridging model (job 20). The [0/90]s cross-ply under an
''' axial stress pattern, with k = 75 MPa, phi = 2 deg and a kink angle of 0 in every ply, has the
''' unnotched strength k / (phi * Sigma_L) = 1150.2 MPa, Sigma_L = 1.8681 being the 0 deg ply's
''' stress over the mean stress. With Kc = 30 MPa m^1/2, rp = Kc^2 / 1150.2^2 = 0.68032 mm.
''' </summary>
Public Class NotchTests

    ''' <summary>
    ''' The open hole of R = 1 mm in a semi-width w = 10 mm: A = R/rp = 1.4699, B = (w - R)/rp = 13.229,
    ''' xi = A/(A + 1/(2 pi)) = 0.90232 and Kt(0.1) = 2.7221 give the ligament stress 0.45894 of the
    ''' unnotched strength, the remote stress 1150.18 * 0.45894 * B/(A+B) = 475.09 MPa and the bridging
    ''' length rp/(2 pi) = 0.1083 mm.
    ''' </summary>
    Private Shared Sub AssertOpenHole()
        Assert.InRange(Val(Forms.frmFailure.txtBFOutput2.Text), 475.09 * 0.98, 475.09 * 1.02)
        Assert.Equal(0.1083, Val(Forms.frmFailure.txtBFOutput3.Text), 4)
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
                    Assert.Empty(Notch("1", "10"))
                    Assert.Equal(1150.18, Val(.txtBFOutput0.Text), 1)
                    AssertOpenHole()
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub RatioAndWidthWithGcGiveTheSameOpenHole()
        Run(Sub()
                BfsCrossPly()
                With Forms.frmFailure
                    .InputOptionGeometry2.Checked = True
                    .InputOptionToughness1.Checked = True
                    ' Kc = Sqrt(Gc / 1000 * E'), E' = 36564.8 MPa: Gc = 24.61385 kJ/m^2 gives Kc = 30.
                    .txtParameter5.Text = "24.61385"
                    Assert.Empty(Notch("0.1", "10"))
                    AssertOpenHole()
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub EachGeometryTakesItsOwnModel()
        Run(Sub()
                BfsCrossPly()
                With Forms.frmFailure
                    ' a = 2 mm and ligament b = 8 mm: A = 2.9398, B = 11.759. Dugdale with the
                    ' finite-width factor gives s = 0.31442 (centre notch) and 0.23562 (edge notch).
                    .optGeometry0.Checked = True
                    Notch("2", "8")
                    Assert.InRange(Val(.txtBFOutput2.Text), 361.64 * 0.98, 361.64 * 1.02)
                    Assert.InRange(Val(.txtBFOutput3.Text), 0.2715 * 0.95, 0.2715 * 1.05)
                    .optGeometry1.Checked = True
                    Notch("2", "8")
                    Assert.InRange(Val(.txtBFOutput2.Text), 271.0 * 0.98, 271.0 * 1.02)
                    Assert.InRange(Val(.txtBFOutput3.Text), 0.1453 * 0.95, 0.1453 * 1.05)
                    ' The open hole gives 413.01 MPa here: the countersunk hole takes 0.85 of it,
                    ' the filled hole 1.21 of it, and neither shows a bridging length.
                    .optGeometry3.Checked = True
                    Notch("2", "8")
                    Assert.InRange(Val(.txtBFOutput2.Text), 351.06 * 0.98, 351.06 * 1.02)
                    Assert.Equal("", .txtBFOutput3.Text)
                    .optGeometry4.Checked = True
                    Notch("2", "8")
                    Assert.InRange(Val(.txtBFOutput2.Text), 499.75 * 0.98, 499.75 * 1.02)
                    ' A small hole in a wide ligament keeps 0.9964 of the unnotched strength, and
                    ' 1.21 times that is capped at the unnotched strength itself.
                    Notch("0.01", "9.99")
                    Assert.Equal(1150.18, Val(.txtBFOutput2.Text), 1)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub PointBelowTheGridTakesTheEdgeRule()
        Run(Sub()
                BfsCrossPly()
                With Forms.frmFailure
                    .InputOptionGeometry1.Checked = True
                    ' R = 1 mm and w = 1.005 mm leave b = 0.005 mm, B = 0.00735, below the grid:
                    ' the ligament stress is the unnotched strength and the bridging length is b.
                    Dim Shown = Notch("1", "1.005")
                    Assert.Contains(Shown, Function(M) M.Contains("Reliable bridging data for a laminate with a hole are only available for R/w<0.25"))
                    Assert.Equal(5.7223, Val(.txtBFOutput2.Text), 3)
                    Assert.Equal(0.005, Val(.txtBFOutput3.Text), 4)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub RatioOfOneIsRefused()
        Run(Sub()
                BfsCrossPly()
                With Forms.frmFailure
                    .InputOptionGeometry2.Checked = True
                    Assert.Equal({" a/w >= 1. No bridging analysis will be performed. Please check the inputs."}, Notch("1", "10"))
                    Assert.Equal(1150.18, Val(.txtBFOutput0.Text), 1)
                    Assert.Equal("", .txtBFOutput2.Text)
                End With
            End Sub)
    End Sub

End Class
