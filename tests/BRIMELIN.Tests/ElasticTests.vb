''' <summary>
''' Drives the elastic properties form through its buttons and grids, checking the messages, ply
''' angles and moduli that result. Most tests start from CrossPly, the four-ply [0/90]s layup whose
''' Angles read 0, 90, 90, 0. The helpers return the message texts shown, so refusals are matched
''' word for word. Symmetric layups are exercised throughout: saving, cutting, pasting and deleting
''' an upper ply also acts on its mirror ply, 1 + N - IPly.
''' </summary>
Public Class ElasticTests

    <Fact>
    Public Sub PlyCountCommitsAndNumbersTheGrid()
        Run(Sub()
                ' An empty list means the count was accepted without any message.
                Assert.Empty(SetPlies("3"))
                Assert.Equal(3, G_NumberOfPlies)
                ' Only the first three rows are numbered, and the row after the last ply stays
                ' blank.
                Assert.Equal({"1", "2", "3", ""}, (From I In Enumerable.Range(0, 4) Select Convert.ToString(Forms.frmElastic.grdPly.Rows(I).Cells(0).Value)).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub EmptyOrTooLargePlyCountIsRefused()
        Run(Sub()
                Assert.Equal({"Please enter the total number of plies. "}, SetPlies(""))
                ' 101 is one past the limit of 100. A much larger count gets the same message, and
                ' neither count is kept.
                Assert.Equal({"Total number of plies > the maximum limit (=100)"}, SetPlies("101"))
                Assert.Equal({"Total number of plies > the maximum limit (=100)"}, SetPlies("40000"))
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
                    ' Equal 0 and 90 deg thickness makes Ex and Ey equal, and Gxy of a cross-ply
                    ' does not depend on the 0/90 mix.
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
                ' Switching to unsymmetric and back before the count is set still leaves the layup
                ' symmetric. Saving ply 1 of 4 therefore fills its mirror, 1 + 4 - 1 = 4.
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
                    ' Only ply 1 gets strengths. Ply 2, copied below, has none.
                    .txtStrength0.Text = "1500" : .txtStrength1.Text = "1200" : .txtStrength2.Text = "50" : .txtStrength3.Text = "200" : .txtStrength4.Text = "70"
                    .cmdEnterHighlightedPlyStrength.PerformClick()
                    .cmdElastic.PerformClick()
                End With
                With Forms.frmElastic
                    ClickRow(.grdPly, 1)
                    .cmdCopy.PerformClick()
                    ClickRow(.grdPly, 0)
                    ' Pasting at row 0 inserts the clip and its mirror, giving six plies. The new
                    ' ply 1 carries the clip's unset strength status, so Calculate on the failure
                    ' form reports ply 1 incomplete.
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

    <Fact>
    Public Sub FibreAndMatrixDataGiveTheRuleOfMixtures()
        Run(Sub()
                Forms.frmElastic.optPlyPropertyOption1.Checked = True
                SetPlies("1")
                ' V_f = 1 is refused, while 0.6 is accepted and gives the rule-of-mixtures value
                ' below.
                Assert.Equal({"V_f >= 1 ! Physically impossible. Please check."}, SavePly(1, 0, 0.125, 230, 0.2, 3.5, 0.35, 1))
                Assert.Empty(SavePly(1, 0, 0.125, 230, 0.2, 3.5, 0.35, 0.6))
                Forms.frmElastic.MenuFixed3.PerformClick()
                Forms.frmElastic.cmdCalculate.PerformClick()
                ' A single 0 deg ply has Ex = E11 = 230 * 0.6 + 3.5 * 0.4 = 139.4 GPa.
                Assert.Equal("139.4", Forms.frmElastic.txtEngConst0.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub LowerPlyOfASymmetricLaminateIsRefused()
        Run(Sub()
                SetPlies("4")
                ' Ply 3 of 4 is below the centre-line, Z = 2, of this symmetric layup, and ply
                ' 40000 is out of range. Neither save writes an angle.
                Dim Shown = SavePly(3, 0, 0.125, 140, 10, 0.3, 5)
                Assert.StartsWith("You are trying to enter lamina elastic property data for a ply (3) below the centre-line", Shown.Single())
                Assert.EndsWith("is less than 1 or greater than the total number of plies", SavePly(40000, 0, 0.125, 140, 10, 0.3, 5).Single())
                Assert.Equal({"", "", "", ""}, Angles())
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangeAllSetsEveryPly()
        Run(Sub()
                ' Started under a culture that writes a decimal comma, as on a German system.
                Forms.MDICSM.Close() : Forms.MDICSM = Nothing
                ' The culture is changed before the main form is shown again, so the form runs
                ' under a decimal comma. The dotted 0.25 is still read as 0.25 mm, doubling the
                ' total thickness from 0.5 to 1.0.
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                Forms.MDICSM.Show()
                CrossPly()
                With Forms.frmElastic
                    .txtplyinfo2.Text = "0.25"
                    .cmdChangeThicknesses.PerformClick()
                    Assert.Equal("1.0", .txtTotalThickness.Text)
                    .txtPlyProperty0.Text = "70"
                    ' Yes confirms writing the new E11 into every ply.
                    Messages(Sub() .cmdEnterAllPlies.PerformClick(), "Yes")
                    .cmdCalculate.PerformClick()
                    ' E11 = 70 GPa in every ply: Ex = 40.29 GPa, whatever the thickness.
                    Assert.Equal("40.3", .txtEngConst0.Text)
                    ' Changing the property leaves the ply angles as they were.
                    Assert.Equal({"0", "90", "90", "0"}, Angles())
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub AngleButtonsMoveThroughThePlies()
        Run(Sub()
                SetPlies("3")
                With Forms.frmElastic
                    ' Next, Prev and Current buttons move the shown ply and set its angle. The
                    ' boxes give the ply number, then the angle, after each step.
                    .Next90.PerformClick()
                    Assert.Equal({"1", "90"}, {.txtplyinfo0.Text, .txtplyinfo1.Text})
                    .Next45.PerformClick()
                    .Next45.PerformClick()
                    .Next0.PerformClick()
                    Assert.Equal({"3", "45"}, {.txtplyinfo0.Text, .txtplyinfo1.Text})
                    .PrevMinus45.PerformClick()
                    Assert.Equal({"2", "-45"}, {.txtplyinfo0.Text, .txtplyinfo1.Text})
                    .Current0.PerformClick()
                    Assert.Equal({"2", "0"}, {.txtplyinfo0.Text, .txtplyinfo1.Text})
                    .txtplyinfo0.Text = "40000"
                    .Next0.PerformClick() : .Prev0.PerformClick()
                    ' An out-of-range ply number is reported by Current0 with the same text as
                    ' SavePly's range error.
                    Assert.Equal({"Ply number is less than 1 or greater than the total number of plies"}, Messages(Sub() .Current0.PerformClick()))
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub CutPasteAndDeleteRebuildTheLayup()
        Run(Sub()
                CrossPly()
                With Forms.frmElastic
                    ClickRow(.grdPly, 1)
                    Assert.Equal({"2", "90"}, {.txtplyinfo0.Text, .txtplyinfo1.Text})
                    ClickRow(.grdPly, 0)
                    ' Cutting ply 1 also removes its mirror ply 4, leaving 90, 90. Pasting at row
                    ' 0 puts both back.
                    .cmdCut.PerformClick()
                    Assert.Equal({"90", "90"}, Angles())
                    ClickRow(.grdPly, 0)
                    .cmdPaste.PerformClick()
                    Assert.Equal({"0", "90", "90", "0"}, Angles())
                    Assert.Equal("4", .txtNumberOfPlies.Text)
                    ClickRow(.grdPly, 1)
                    ' Deleting ply 2 removes ply 3 with it, and the count drops to 2.
                    .cmdDelete.PerformClick()
                    Assert.Equal({"0", "0"}, Angles())
                    Assert.Equal("2", .txtNumberOfPlies.Text)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub CuttingEveryPlyIsRefused()
        Run(Sub()
                CrossPly()
                With Forms.frmElastic
                    ClickRow(.grdPly, 0)
                    ' Rows 0 and 1 are both selected, so the cut would take every upper ply and
                    ' with them the whole symmetric layup.
                    .grdPly.Rows(1).Selected = True
                    Dim Shown = Messages(Sub() .cmdCut.PerformClick())
                    Assert.StartsWith("You are not allowed to cut/delete all the plies.", Shown.Single())
                    Assert.Equal({"0", "90", "90", "0"}, Angles())
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub NewClearsTheLaminate()
        Run(Sub()
                CrossPly()
                With Forms.frmElastic
                    ' New resets the count to 0, blanks the boxes and first angle, and disables
                    ' the failure button.
                    .cmdNew.PerformClick()
                    Assert.Equal(0, G_NumberOfPlies)
                    Assert.Equal({"", "", ""}, {.txtNumberOfPlies.Text, .txtTotalThickness.Text, Convert.ToString(.grdPly.Rows(0).Cells(1).Value)})
                    Assert.False(.cmdFailure.Enabled)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub DataFormatSetsTheNextResults()
        Run(Sub()
                CrossPly()
                Forms.frmElastic.MenuFixed3.PerformClick()
                Assert.Equal("75.4", Forms.frmElastic.txtEngConst0.Text)
                ' MenuFixed3 alone leaves the shown 75.4. Calculate redoes it with three decimals:
                ' (A11 - A12^2 / A22) / h = (37.743 - 1.5097^2 / 37.743) / 0.5, about 75.364.
                Forms.frmElastic.cmdCalculate.PerformClick()
                Assert.Equal("75.364", Forms.frmElastic.txtEngConst0.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutBoxOpensAndCloses()
        Run(Sub()
                ' The About button shows one message, checked by its exact text.
                Assert.Equal({"About Composite Compressive Strength Modeller"}, Messages(Sub() Forms.frmElastic.cmdAbout.PerformClick()))
            End Sub)
    End Sub

End Class
