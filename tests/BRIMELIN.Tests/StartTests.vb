''' <summary>
''' Checks the state right after Run starts the program, and the go-to buttons that move between the
''' elastic, deformation and failure screens.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub ProgramOpensTheElasticScreenInsideTheMdiWindow()
        Run(Sub()
                Assert.True(Forms.MDICSM.IsMdiContainer)
                Assert.Same(Forms.MDICSM, Forms.frmElastic.MdiParent)
                Assert.True(Forms.frmElastic.Visible)
                ' Run resets every global to its default before showing MDICSM, so these values
                ' come from the program's own start-up.
                Assert.Equal(100, G_MaxNumberOfPlies)
                Assert.True(IO.File.Exists(IO.Path.Combine(G_CurrentWorkingDirectory, "BRIMELIN.exe")))
                Assert.NotNull(G_BFInputData)
                Assert.Equal(100, Forms.frmElastic.grdPly.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub GoToButtonsMoveBetweenTheScreens()
        Run(Sub()
                CrossPly()
                Forms.frmElastic.cmdDeform.PerformClick()
                ' Each go-to button hides the screen it leaves, so both visibilities are checked.
                Assert.True(Forms.frmDeform.Visible And Not Forms.frmElastic.Visible)
                Forms.frmDeform.cmdFailure.PerformClick()
                Assert.True(Forms.frmFailure.Visible)
                Forms.frmFailure.cmdDeform.PerformClick()
                Assert.True(Forms.frmDeform.Visible And Not Forms.frmFailure.Visible)
                Forms.frmDeform.cmdElastic.PerformClick()
                Assert.True(Forms.frmElastic.Visible)
                Assert.Equal("Composite Compressive Strength Modeller: Geometry and elastic analysis", Forms.MDICSM.Text)
            End Sub)
    End Sub

End Class
