Public Class ElasticTests

    <Fact>
    Public Sub PlyCountCommitsAndNumbersTheGrid()
        Run(Sub()
                Assert.Empty(SetPlies("3"))
                Assert.Equal(3, G_NumberOfPlies)
                Assert.Equal({"1", "2", "3", ""}, (From I In Enumerable.Range(0, 4) Select "" & Forms.frmElastic.grdPly.Rows(I).Cells(0).Value).ToArray())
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

End Class
