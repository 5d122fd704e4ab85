''' <summary>
''' Checks that each screen's help button shows its help file from the program's working directory:
''' the one box Messages records must carry the whole file text that HelpText reads.
''' </summary>
Public Class HelpTests

    Private Shared Function HelpText(ByVal Name As String) As String
        Return IO.File.ReadAllText(IO.Path.Combine(G_CurrentWorkingDirectory, Name))
    End Function

    <Fact>
    Public Sub ElasticHelpShowsItsFile()
        Run(Sub()
                Assert.Equal({HelpText("elform.hlp")}, Messages(Sub() Forms.frmElastic.hlpElform.PerformClick()))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeformationHelpShowsItsFile()
        Run(Sub()
                ' The deformation screen is opened from a calculated laminate, so CrossPly runs
                ' first.
                CrossPly()
                Forms.frmElastic.cmdDeform.PerformClick()
                Assert.Equal({HelpText("defform.hlp")}, Messages(Sub() Forms.frmDeform.hlpDefform.PerformClick()))
            End Sub)
    End Sub

    <Fact>
    Public Sub ToughnessHelpShowsItsFile()
        Run(Sub()
                CrossPly()
                Forms.frmElastic.cmdFailure.PerformClick()
                Forms.frmFailure.optCriterion4.Checked = True
                Assert.Equal({HelpText("kc.hlp")}, Messages(Sub() Forms.frmFailure.hlpKc.PerformClick()))
            End Sub)
    End Sub

End Class
