''' <summary>
''' More and Deformation on the [0/90]s cross-ply (h = 0.5 mm). Under Nx = 1 MN/m the 0 deg plies
''' carry 3736.1 MPa along x and the 90 deg plies 263.9 MPa along x and -69.44 MPa along y.
''' </summary>
Public Class DeformTests

    ''' <summary>
    ''' Val reads the shown text, so an empty cell gives 0 and "3.7361E03" gives 3736.1. The checks
    ''' below therefore work on the displayed digits.
    ''' </summary>
    Private Shared Function Cell(ByVal Grid As DataGridView, ByVal Row As Integer, ByVal Column As Integer) As Double
        Return Val(Grid.Rows(Row).Cells(Column).Value)
    End Function

    <Fact>
    Public Sub ComplianceTimesStiffnessIsTheIdentity()
        Run(Sub()
                CrossPly()
                Forms.frmElastic.cmdMore.PerformClick()
                With Forms.frmPlyProperty
                    ' An exponent format is chosen first because both matrices are read back from
                    ' their formatted cells.
                    .MenuE4.PerformClick()
                    .cmdViewStiffness.PerformClick()
                    Dim Stiffness(5, 5), Compliance(5, 5) As Double
                    For I As Integer = 0 To 5
                        For J As Integer = 0 To 5
                            Stiffness(I, J) = Cell(.grdMatrix, I, J)
                        Next
                    Next
                    .cmdViewCompliance.PerformClick()
                    For I As Integer = 0 To 5
                        For J As Integer = 0 To 5
                            Compliance(I, J) = Cell(.grdMatrix, I, J)
                        Next
                    Next
                    ' Stiffness(0, 0) is A11 in MN/m. The same 37.743 divided by 1000 is the Nx
                    ' checked in the strain test.
                    Assert.Equal(37.743, Stiffness(0, 0), 2)
                    For I As Integer = 0 To 5
                        For J As Integer = 0 To 5
                            Dim Sum As Double = 0
                            For K As Integer = 0 To 5
                                Sum += Compliance(I, K) * Stiffness(K, J)
                            Next
                            Assert.Equal(If(I = J, 1.0, 0.0), Sum, 3)
                        Next
                    Next
                    .cmdExit.PerformClick()
                End With
                ' cmdExit hands control back to the elastic form.
                Assert.True(Forms.frmElastic.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ForcesGiveStrainsAndPlyStressesAndStrainsGiveForces()
        Run(Sub()
                CrossPly()
                Forms.frmElastic.cmdDeform.PerformClick()
                With Forms.frmDeform
                    .MenuE4.PerformClick()
                    .txtForceResultant0.Text = "1"
                    .cmdEnter.PerformClick()
                    ' E0 x = 1 / (h Ex) = 26537.8 microstrain; the average stress is Nx / h = 2000 MPa.
                    Assert.Equal(26538, Val(.txtStrainResultant0.Text), 0)
                    ' Exact strings are compared, so these depend on the MenuE4 format. 2E03 is
                    ' the average stress Nx / h.
                    Assert.Equal({"3.7361E03", "3.7361E03", "2E03"}, {.grdMatrix.Rows(0).Cells(0).Value, .grdMatrix.Rows(2).Cells(0).Value, .grdMatrix.Rows(3).Cells(0).Value})
                    ' Row 1 is ply 2, a 90 deg ply. Its values match the -69.44 MPa along y and
                    ' 263.9 MPa along x from the summary.
                    ClickRow(.grdPly, 1)
                    .optCoordinates1.Checked = True
                    Assert.Equal({"-6.9444E01", "2.6389E02"}, {.grdMatrix.Rows(1).Cells(0).Value, .grdMatrix.Rows(1).Cells(1).Value})
                    Assert.Equal("", .grdMatrix.Rows(3).Cells(0).Value)
                    ' 1000 microstrain along x: Nx = A11 / 1000 = 0.037743 and Ny = A12 / 1000 = 0.0015097 MN/m.
                    .optInputForceOption1.Checked = True
                    ' Only the x strain is left non-zero, so the forces come from the first column
                    ' of the A matrix.
                    For Each Box In {.txtStrainResultant1, .txtStrainResultant2, .txtStrainResultant3, .txtStrainResultant4, .txtStrainResultant5}
                        Box.Text = "0"
                    Next
                    .txtStrainResultant0.Text = "1000"
                    .cmdEnter.PerformClick()
                    Assert.Equal({"3.7743E-02", "1.5097E-03"}, {.txtForceResultant0.Text, .txtForceResultant1.Text})
                End With
            End Sub)
    End Sub

End Class
