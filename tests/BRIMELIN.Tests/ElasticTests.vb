Public Class ElasticTests

    <Fact>
    Public Sub PlyCountCommitsAndNumbersTheGrid()
        Run(Sub()
                Assert.Empty(SetPlies("3"))
                Assert.Equal(3, G_NumberOfPlies)
                Assert.Equal({"1", "2", "3", ""}, (From I In Enumerable.Range(0, 4) Select Convert.ToString(Forms.frmElastic.grdPly.Rows(I).Cells(0).Value)).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub EmptyOrTooLargePlyCountIsRefused()
        Run(Sub()
                Assert.Equal({"Please enter the total number of plies. "}, SetPlies(""))
                Assert.Equal({"Total number of plies > the maximum limit (=100)"}, SetPlies("101"))
                Assert.Equal(0, G_NumberOfPlies)
                Assert.Equal("", Forms.frmElastic.txtNumberOfPlies.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CrossPlyLaminateGivesClassicalLaminateTheoryModuli()
        Run(Sub()
                CrossPly()
                With Forms.frmElastic
                    Assert.Equal("0.5", .txtTotalThickness.Text)
                    Assert.Equal("75.4", .txtEngConst0.Text)
                    Assert.Equal("75.4", .txtEngConst1.Text)
                    Assert.Equal("5.0", .txtEngConst2.Text)
                    Assert.True(.cmdMore.Enabled AndAlso .cmdDeform.Enabled AndAlso .cmdFailure.Enabled)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub SymmetricChosenBeforeThePlyCountMirrorsTheUpperPlies()
        Run(Sub()
                Forms.frmElastic.optSymmetricOption1.Checked = True
                Forms.frmElastic.optSymmetricOption0.Checked = True
                SetPlies("4")
                SavePly(1, 0, 0.125, 140, 10, 0.3, 5)
                Assert.Equal({"0", "", "", "0"}, Angles())
            End Sub)
    End Sub

    <Fact>
    Public Sub PastedPlyKeepsTheStrengthStatusOfTheClip()
        Run(Sub()
                CrossPly()
                Forms.frmElastic.cmdFailure.PerformClick()
                With Forms.frmFailure
                    ClickRow(.grdPly, 0)
                    .txtStrength0.Text = "1500" : .txtStrength1.Text = "1200" : .txtStrength2.Text = "50" : .txtStrength3.Text = "200" : .txtStrength4.Text = "70"
                    .cmdEnterHighlightedPlyStrength.PerformClick()
                    .cmdElastic.PerformClick()
                End With
                With Forms.frmElastic
                    ClickRow(.grdPly, 1)
                    .cmdCopy.PerformClick()
                    ClickRow(.grdPly, 0)
                    .cmdPaste.PerformClick()
                    Assert.Equal({"90", "0", "90", "90", "0", "90"}, Angles())
                    .cmdCalculate.PerformClick()
                    .cmdFailure.PerformClick()
                End With
                With Forms.frmFailure
                    .txtForceResultant0.Text = "1"
                    Assert.Equal({" Strength data for ply number 1 are not complete. Please re-enter."}, Messages(Sub() .cmdCalculate.PerformClick()))
                End With
            End Sub)
    End Sub

End Class
