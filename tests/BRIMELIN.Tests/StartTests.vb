Public Class StartTests

    <Fact>
    Public Sub ProgramOpensTheElasticScreenInsideTheMdiWindow()
        Run(Sub()
                Assert.True(Forms.MDICSM.IsMdiContainer)
                Assert.Same(Forms.MDICSM, Forms.frmElastic.MdiParent)
                Assert.True(Forms.frmElastic.Visible)
                Assert.Equal(100, G_MaxNumberOfPlies)
                Assert.Equal(IO.Path.GetDirectoryName(GetType(MDICSM).Assembly.Location), G_CurrentWorkingDirectory)
                Assert.NotNull(G_BFInputData)
                Assert.Equal(100, Forms.frmElastic.grdPly.RowCount)
            End Sub)
    End Sub

End Class
