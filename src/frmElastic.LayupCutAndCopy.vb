' Edits the laminate layup behind the elastic form: it checks the ply count and keystrokes,
' switches how lamina properties are entered, mirrors a symmetric layup, and cuts or copies ranges
' of plies. Ply data lives in the shared 1-based G_ arrays indexed 1..G_NumberOfPlies, while grid
' row r shows ply r+1. Cut and copy fill the F_Cut clip arrays. Cut then shifts the remaining
' plies up, shrinks the count and, for a symmetric layup, rebuilds the lower half through
' optSymmetricOption_Fire(0). Whenever a ply's stiffness was entered, it is entered again by
' loading the txtplyinfo boxes and Fill_PlyProps, then calling cmdEnter_Click.
Option Strict Off
Option Explicit On

Partial Friend Class frmElastic
    Inherits System.Windows.Forms.Form


    Private Sub txtNumberOfPlies_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNumberOfPlies.Leave
        ' Val reads empty or non-numeric text as 0, and CShort rounds fractions, so "3.6" gives 4.
        ' Counts past the Short range are held at its top, and refused below as over the maximum.
        F_LFNumberofPlies = CShort(Math.Min(Val(txtNumberOfPlies.Text), Short.MaxValue))
        ' Each refusal below shows a message, puts back the last accepted count (or blank if none
        ' was set) and returns focus, so the user can't leave the box with a bad count.
        Dim mess As String
        If txtNumberOfPlies.Text = "" Then
            mess = "Please enter the total number of plies. "
            MsgBox(mess)
            If G_NumberOfPlies = 0 Then
                txtNumberOfPlies.Text = ""
            Else
                txtNumberOfPlies.Text = CStr(G_NumberOfPlies)
            End If
            txtNumberOfPlies.Focus()
        ElseIf Val(txtNumberOfPlies.Text) <= 0 Then
            MsgBox("Please enter a non-zero number of plies")
            If G_NumberOfPlies = 0 Then
                txtNumberOfPlies.Text = ""
            Else
                txtNumberOfPlies.Text = CStr(G_NumberOfPlies)
            End If
            txtNumberOfPlies.Focus()
        ElseIf Val(txtNumberOfPlies.Text) > G_MaxNumberOfPlies Then
            mess = "Total number of plies > the maximum limit (=" & CStr(G_MaxNumberOfPlies) & ")"
            MsgBox(mess)
            If G_NumberOfPlies = 0 Then
                txtNumberOfPlies.Text = ""
            Else
                txtNumberOfPlies.Text = CStr(G_NumberOfPlies)
            End If
            txtNumberOfPlies.Focus()
        ElseIf F_LFNumberofPlies <> F_GFNumberofPlies Then
            Change_NumberofPlies()
        End If
    End Sub
    ''' <summary>
    ''' Filters keys typed into the ply number, angle and thickness boxes, and refuses all typing
    ''' until a ply count exists.
    ''' </summary>
    Private Sub txtplyinfo0_KeyPress(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) _
    Handles txtplyinfo0.KeyPress, txtplyinfo1.KeyPress, txtplyinfo2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If txtNumberOfPlies.Text = "" Then
            MsgBox("Please enter the total number of plies first.")
            KeyAscii = 0
            GoTo EventExitSub
        End If

        ' Backspace (8) and '.' (46) pass without marking the data dirty, and '-' (45) passes only
        ' in the angle box txtplyinfo1. Digits 48-57 pass and set G_StatusDirty, and every other
        ' key is zeroed and swallowed.
        If KeyAscii = 8 Or KeyAscii = 46 Then
            'Do nothing
            GoTo EventExitSub
        ElseIf sender.name = "txtplyinfo1" And KeyAscii = 45 Then
            'Do nothing; allow negative input
            GoTo EventExitSub
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0
        End If
        G_StatusDirty = True
EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filtering for the five lamina property boxes, except that '-' is allowed in each of
    ''' them. Any key other than backspace, '.' or '-' sets G_StatusDirty, including a key that is
    ''' then refused.
    ''' </summary>
    Private Sub txtPlyProperty_KeyPress(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtPlyProperty0.KeyPress, txtPlyProperty1.KeyPress, txtPlyProperty2.KeyPress, _
        txtPlyProperty3.KeyPress, txtPlyProperty4.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Or KeyAscii = 46 Or KeyAscii = 45 Then
            'Do nothing
        Else
            If KeyAscii < 48 Or KeyAscii > 57 Then
                KeyAscii = 0
            End If
            G_StatusDirty = True
        End If
        ' A refused key is turned into Chr(0) and also marked Handled, so it never reaches the
        ' text box.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Switches the property boxes between two input modes, recorded in G_OptLaminaInputProp: ply
    ''' moduli (mode 0, four boxes, database button on) and fibre/matrix constituents (mode 1, five
    ''' boxes including V_f, database button off).
    ''' </summary>
    Private Sub optPlyPropertyOption0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles optPlyPropertyOption0.CheckedChanged, optPlyPropertyOption1.CheckedChanged


        Dim Index As Short
        ' CheckedChanged fires for the button being cleared as well, so only the newly checked
        ' button does the work.
        If sender.Checked Then

            Select Case sender.name
                Case "optPlyPropertyOption0"
                    Index = 0
                Case "optPlyPropertyOption1"
                    Index = 1
            End Select
            Select Case Index
                Case 0
                    If optPlyPropertyOption0.Checked = False Then
                        optPlyPropertyOption0.Checked = True
                        Exit Sub
                    End If
                Case 1
                    If optPlyPropertyOption1.Checked = False Then
                        optPlyPropertyOption1.Checked = True
                        Exit Sub
                    End If
            End Select
            If optPlyPropertyOption0.Checked Then
                G_OptLaminaInputProp = 0
                lblPlyProperty0.Text = "E11 (GPa)"
                lblPlyProperty1.Text = "E22 (GPa)"
                lblPlyProperty2.Text = "Nu12"
                lblPlyProperty3.Text = "G12 (GPa)"
                lblPlyProperty4.Text = ""
                ' The fifth box is cleared as well as hidden, so a leftover V_f value is not kept
                ' in ply-property mode.
                txtPlyProperty4.Text = ""

                txtPlyProperty4.Enabled = False
                lblPlyProperty4.Visible = False
                txtPlyProperty4.Visible = False
                cmdDatabase.Enabled = True
            ElseIf optPlyPropertyOption1.Checked Then
                G_OptLaminaInputProp = 1
                lblPlyProperty0.Text = "E_f (GPa)"
                lblPlyProperty1.Text = "Nu_f"
                lblPlyProperty2.Text = "E_m (GPa)"
                lblPlyProperty3.Text = "Nu_m"
                lblPlyProperty4.Text = "V_f"
                txtPlyProperty4.Enabled = True
                lblPlyProperty4.Visible = True
                txtPlyProperty4.Visible = True
                cmdDatabase.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns the radio-button sender into an index and passes the work to optSymmetricOption_Fire,
    ''' which Change_NumberofPlies and cmdCut_Click also call directly.
    ''' </summary>
    Private Sub optSymmetricOption_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles optSymmetricOption1.CheckedChanged, optSymmetricOption0.CheckedChanged
        Dim Index As Short
        If sender.Checked Then
            Select Case sender.name
                Case "optSymmetricOption0"
                    Index = 0
                Case "optSymmetricOption1"
                    Index = 1
            End Select
            optSymmetricOption_Fire(Index)
        End If
    End Sub
    ''' <summary>
    ''' Index 0 makes the layup symmetric by copying the upper half onto the lower half, and Index 1
    ''' only sets the flag. When called with a button that is not yet checked, it checks that
    ''' button. Setting Checked raises CheckedChanged, whose handler calls back in with the button
    ''' now checked, so the mirroring below runs in that nested call. The outer call then sets the
    ''' flag and returns.
    ''' </summary>
    Private Sub optSymmetricOption_Fire(ByVal Index As Short)

        Select Case Index
            Case 0
                If optSymmetricOption0.Checked = False Then
                    optSymmetricOption0.Checked = True
                    optSymmetricOption1.Checked = False
                    G_OptSymmetric = SYMMETRIC
                    Exit Sub
                End If
            Case 1
                If optSymmetricOption1.Checked = False Then
                    optSymmetricOption1.Checked = True
                    optSymmetricOption0.Checked = False
                    G_OptSymmetric = UNSYMMETRIC
                    Exit Sub
                End If
        End Select

        If Index = 0 Then
            ' With no plies there is nothing to mirror, so only the flag is set.
            If G_NumberOfPlies <= 0 Then
                G_OptSymmetric = SYMMETRIC
                Exit Sub
            End If
            G_OptSymmetric = UNSYMMETRIC
            Dim I As Short
            Dim J As Short
            Dim CopyFromPly As Short
            ' LNumberPlies is the count of plies down to and including the mid-ply. For 5 plies it
            ' is 3, and for 6 plies it is 3.
            Dim LNumberPlies As Short
            If G_NumberOfPlies Mod 2 = 0 Then
                LNumberPlies = G_NumberOfPlies / 2
            Else
                LNumberPlies = (G_NumberOfPlies + 1) / 2
            End If

            ' F_Msgs is cleared by cmdCut_Click, so the warning and the dirty flag are skipped
            ' when a cut triggers the mirror.
            If F_Msgs Then
                MsgBox(" All entered ply data below the mid-ply will be ignored.")
                G_StatusDirty = True
            End If

            'Does not check for Q-Fail
            For I = LNumberPlies + 1 To G_NumberOfPlies
                grdPly.Rows(I - 1).Cells(1).Value = ""
                grdPly.Rows(I - 1).Cells(2).Value = ""
                CopyFromPly = G_NumberOfPlies - I + 1
                G_PlyAngle(I) = G_PlyAngle(CopyFromPly)
                G_PlyThickness(I) = G_PlyThickness(CopyFromPly)
                For J = 1 To 5
                    G_LaminaElasticProperty(J, I) = G_LaminaElasticProperty(J, CopyFromPly)
                Next J
                For J = 1 To 6
                    G_LaminaFailStrength(J, I) = G_LaminaFailStrength(J, CopyFromPly)
                Next J
                G_StatusPlyStrength(I) = G_StatusPlyStrength(CopyFromPly)
                ' The mirrored ply starts without stiffness. It gets stiffness again only when its
                ' source ply had it, by re-entering the source's angle, thickness and properties
                ' through cmdEnter_Click.
                G_StatusPlyQbar(I) = False
                If G_StatusPlyQbar(CopyFromPly) = True Then
                    txtplyinfo0.Text = CStr(I)
                    txtplyinfo1.Text = CStr(G_PlyAngle(CopyFromPly))
                    txtplyinfo2.Text = CStr(G_PlyThickness(CopyFromPly) * 1000)
                    Fill_PlyProps(CopyFromPly)
                    cmdEnter_Click(cmdEnter, New System.EventArgs())
                End If
            Next I

            grdPly.ClearSelection()
            grdPly_ClickKeyup()
            ' G_OptSymmetric stays UNSYMMETRIC during the copy and is set to SYMMETRIC only after
            ' every lower ply has been rebuilt.
            G_OptSymmetric = SYMMETRIC
        ElseIf Index = 1 Then
            G_OptSymmetric = UNSYMMETRIC
            G_StatusDirty = True
        End If
    End Sub

    ''' <summary>
    ''' Sums the thicknesses of all plies and shows the total scaled by 1000, the same factor the
    ''' thickness box uses. If any ply has zero or negative thickness the box is blanked, so a
    ''' partial sum is never shown. With no plies the total is 0.
    ''' </summary>
    Public Sub Fill_TotalThickness()
        Dim I As Short
        Dim LTotalThickness As Double

        For I = 1 To G_NumberOfPlies
            If G_PlyThickness(I) <= 0 Then
                txtTotalThickness.Text = ""
                Exit Sub
            Else
                LTotalThickness = LTotalThickness + G_PlyThickness(I)
            End If
        Next I
        txtTotalThickness.Text = my_Format(LTotalThickness * 1000, G_DataFormat)
    End Sub

    ''' <summary>
    ''' Resizes the layup to the count in txtNumberOfPlies. New grid rows get their ply numbers, and
    ''' rows beyond a smaller count are blanked. Results that depend on the old layup are
    ''' invalidated by disabling the deform, failure and more buttons and clearing
    ''' G_StatusStiffCompMid.
    ''' </summary>
    Public Sub Change_NumberofPlies()
        Dim I As Short
        Dim LocalNumberOfPlies As Short
        ' The old count is kept so that only the added or removed rows are touched.
        LocalNumberOfPlies = G_NumberOfPlies
        G_NumberOfPlies = CShort(Val(txtNumberOfPlies.Text))

        If G_NumberOfPlies = 0 Then
            Exit Sub
        End If

        cmdDeform.Enabled = False
        cmdFailure.Enabled = False
        cmdMore.Enabled = False
        G_StatusStiffCompMid = False


        G_ReDimPreserve(G_NumberOfPlies)

        'Adjust the data in the ply grid
        'Adjust the numbering on the first column of ply grid
        For I = LocalNumberOfPlies + 1 To G_NumberOfPlies
            grdPly.Rows(I - 1).Cells(0).Value = I
        Next I

        ' When the first count is set there is no ply data to show or mirror, so the method stops
        ' after numbering the rows.
        If LocalNumberOfPlies = 0 Then
            Exit Sub
        End If
        'Only in case of DEDUCTION of plies
        For I = G_NumberOfPlies + 1 To LocalNumberOfPlies
            grdPly.Rows(I - 1).Cells(0).Value = ""
            grdPly.Rows(I - 1).Cells(1).Value = ""
            grdPly.Rows(I - 1).Cells(2).Value = ""
        Next I

        ' A symmetric layup is first marked unsymmetric through option 1, then Fire(0) mirrors the
        ' upper half into the new lower half, so added lower plies get data.
        If G_OptSymmetric = SYMMETRIC Then
            optSymmetricOption1.Checked = True
            optSymmetricOption_Fire(0)
        End If

        ' The editing boxes are reloaded with ply 1, which exists for any non-zero count.
        Fill_PlyProps(1)
        txtplyinfo0.Text = CStr(1)
        txtplyinfo1.Text = CStr(G_PlyAngle(1))
        txtplyinfo2.Text = CStr(G_PlyThickness(1) * 1000)

        grdPly.ClearSelection()
    End Sub

    ''' <summary>
    ''' Stores the number format code that my_Format uses for displayed results: MenuFixedN gives N
    ''' (1-6), and MenuEN gives N+6 (7-10). Values already shown are not reformatted here.
    ''' </summary>
    Private Sub MenuFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MenuFixed1.Click, MenuFixed2.Click, MenuFixed3.Click, MenuFixed4.Click, MenuFixed5.Click, MenuFixed6.Click, _
        MenuE1.Click, MenuE2.Click, MenuE3.Click, MenuE4.Click

        Select Case sender.name
            Case "MenuFixed1"
                G_DataFormat = 1
            Case "MenuFixed2"
                G_DataFormat = 2
            Case "MenuFixed3"
                G_DataFormat = 3
            Case "MenuFixed4"
                G_DataFormat = 4
            Case "MenuFixed5"
                G_DataFormat = 5
            Case "MenuFixed6"
                G_DataFormat = 6
            Case "MenuE1"
                G_DataFormat = 7
            Case "MenuE2"
                G_DataFormat = 8
            Case "MenuE3"
                G_DataFormat = 9
            Case "MenuE4"
                G_DataFormat = 10
        End Select
    End Sub
    ''' <summary>
    ''' Moves the selected plies into the F_Cut clip arrays and removes them from the layup. In a
    ''' symmetric layup the matching lower plies are removed too.
    ''' </summary>
    Private Sub cmdCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCut.Click
        Dim I As Short
        Dim J As Short
        Dim K As Short
        Dim mess As String
        Dim StartSelect As Short
        Dim EndSelect As Short
        Dim FirstRow As Integer
        Dim LastRow As Integer
        Dim NumberSelected As Integer
        Dim NumberPlies As Short
        Dim NumberOfPliesClipped As Short
        Dim I2 As Integer
        Dim LNumberPlies As Short
        Dim DepositAtPly As Short
        Dim LocalOptSymmetric As Short

        If G_NumberOfPlies = 0 Then Exit Sub
        cmdDeform.Enabled = False
        cmdFailure.Enabled = False
        cmdMore.Enabled = False
        G_StatusStiffCompMid = False

        'Identify the start and end  plies in the selection.
        FirstRow = G_NumberOfPlies - 1
        LastRow = 0
        NumberSelected = grdPly.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If NumberSelected > 0 Then
            For I = 0 To NumberSelected - 1
                I2 = grdPly.SelectedRows(I).Index
                FirstRow = Math.Min(FirstRow, I2)
                LastRow = Math.Max(LastRow, I2)
            Next I
        Else
            Exit Sub
        End If

        NumberPlies = G_NumberOfPlies
        StartSelect = FirstRow + 1
        EndSelect = LastRow + 1
        If NumberPlies Mod 2 = 0 Then
            LNumberPlies = NumberPlies / 2
        Else
            LNumberPlies = (NumberPlies + 1) / 2
        End If


        ' In a symmetric layup, cutting from ply 1 through the mid-ply would empty the
        ' laminate. In a non-symmetric layup the same is true of cutting every ply.
        If (G_OptSymmetric = SYMMETRIC And StartSelect = 1 And EndSelect >= LNumberPlies) _
            Or (G_OptSymmetric = UNSYMMETRIC And StartSelect = 1 And EndSelect >= NumberPlies) Then
            mess = "You are not allowed to cut/delete all the plies. "
            mess = mess + Chr(13) + "Use the new command to start a new laminate, or copy and paste to edit the laminate."
            MsgBox(mess)
            Exit Sub
        End If

        ' In a symmetric layup only the upper half can be selected, because the lower half is
        ' always derived from it.
        If G_OptSymmetric = SYMMETRIC And EndSelect > LNumberPlies Then
            mess = "You are trying to cut or copy laminae below the centre-line in a symmetric laminate. "
            mess = mess + Chr(13) + "To cut or copy upper and lower plies in a symmetric layup, cut or copy plies in the upper half of the laminate."
            MsgBox(mess)
            Exit Sub
        End If

        'No laminae numbered below the cells LNumberPlies can be selected.

        NumberOfPliesClipped = EndSelect - StartSelect + 1
        F_NumberClipPlies = NumberOfPliesClipped
        ' Clip arrays are 1-based like the ply arrays, so element 0 is unused. They are filled the
        ' same way as in cmdCopy_Click, so a later paste can use either.
        ReDim F_CutPlyAngle(F_NumberClipPlies)
        ReDim F_CutPlyThickness(F_NumberClipPlies)
        ReDim F_CutLaminaProps(5, F_NumberClipPlies)
        ReDim F_CutLaminaStrength(6, F_NumberClipPlies)
        ReDim F_StatusPlyQbar(F_NumberClipPlies)
        ReDim F_StatusPlyStrength(F_NumberClipPlies)

        For K = 1 To F_NumberClipPlies
            F_CutPlyAngle(K) = G_PlyAngle(K + StartSelect - 1)
            F_CutPlyThickness(K) = G_PlyThickness(K + StartSelect - 1)
            For J = 1 To 5
                F_CutLaminaProps(J, K) = G_LaminaElasticProperty(J, K + StartSelect - 1)
            Next J
            For J = 1 To 6
                F_CutLaminaStrength(J, K) = G_LaminaFailStrength(J, K + StartSelect - 1)
            Next J
            F_StatusPlyQbar(K) = G_StatusPlyQbar(K + StartSelect - 1)
            F_StatusPlyStrength(K) = G_StatusPlyStrength(K + StartSelect - 1)
        Next

        'Remove the selected plies from original laminate - if symmetric, it removes the same plies on the top and bottom.
        'If the deducted plies in a symmetric laminate contain the mid-ply such that LNumberPlies of the remaining plies on top become
        ' LNumberPlies+1 of the remaining plies on the bottom by this deduction, then the mid-ply is retained.
        'Remember for a symmetric laminate, always of the form 0,90,90,..,90,0; "0" is interpreted as the mid-ply; this could be 1 layer or 2
        ' layers (if two "0"s occur successively). 
        'txtnumberofplies is not GOT-FOCUS. Hence no prior call to change_numberofplies().
        If G_OptSymmetric = SYMMETRIC Then
            I = NumberPlies - 2 * NumberOfPliesClipped
            If EndSelect = LNumberPlies And Not (NumberPlies Mod 2 = 0) Then
                I = I + 1
                'mid-ply is retained
            End If
        Else
            I = NumberPlies - NumberOfPliesClipped
        End If
        ' Rows past the new count are blanked in the grid. Their data is dropped later when
        ' G_ReDimPreserve shrinks the arrays.
        For J = I + 1 To NumberPlies
            grdPly.Rows(J - 1).Cells(0).Value = ""
            grdPly.Rows(J - 1).Cells(1).Value = ""
            grdPly.Rows(J - 1).Cells(2).Value = ""
        Next J

        ' Plies are shifted only up to DepositAtPly: the mid-ply for a symmetric layup, or the
        ' last ply otherwise.
        If G_OptSymmetric = SYMMETRIC Then
            If NumberPlies Mod 2 = 0 Then
                DepositAtPly = NumberPlies / 2
            Else
                DepositAtPly = (NumberPlies + 1) / 2
            End If
        Else
            DepositAtPly = NumberPlies
        End If

        'Reconstitute the original laminate with the remaining laminae 
        LocalOptSymmetric = G_OptSymmetric
        G_OptSymmetric = UNSYMMETRIC
        F_Msgs = False
        ' Ascending order is required. Each ply moves NumberOfPliesClipped up, to a lower index,
        ' so every source is read before a later step could overwrite it. A symmetric layup shifts
        ' only its upper half, and the lower half is rebuilt by the mirror below.
        For K = EndSelect + 1 To DepositAtPly
            ' Unsymmetric example: with 5 plies and plies 2-3 cut, ply 4 moves to 2, ply 5 moves
            ' to 3, and the count becomes 3.
            G_PlyAngle(K - NumberOfPliesClipped) = G_PlyAngle(K)
            G_PlyThickness(K - NumberOfPliesClipped) = G_PlyThickness(K)
            For J = 1 To 5
                G_LaminaElasticProperty(J, K - NumberOfPliesClipped) = G_LaminaElasticProperty(J, K)
            Next J
            For J = 1 To 6
                G_LaminaFailStrength(J, K - NumberOfPliesClipped) = G_LaminaFailStrength(J, K)
            Next J
            ' The moved ply loses its stiffness status until cmdEnter_Click below enters it again
            ' from the source ply's data. This happens only when the source had stiffness.
            G_StatusPlyQbar(K - NumberOfPliesClipped) = False
            G_StatusPlyStrength(K - NumberOfPliesClipped) = G_StatusPlyStrength(K)
            grdPly.Rows(K - NumberOfPliesClipped - 1).Cells(1).Value = ""
            grdPly.Rows(K - NumberOfPliesClipped - 1).Cells(2).Value = ""
            If G_StatusPlyQbar(K) = True Then
                txtplyinfo0.Text = CStr(K - NumberOfPliesClipped)
                txtplyinfo1.Text = CStr(G_PlyAngle(K))
                txtplyinfo2.Text = CStr(G_PlyThickness(K) * 1000)
                Fill_PlyProps(K)
                cmdEnter_Click(cmdEnter, New System.EventArgs())
            End If
        Next K

        ' The new count must be set before the resize and the mirror, because both read
        ' G_NumberOfPlies.
        G_NumberOfPlies = I
        G_ReDimPreserve(G_NumberOfPlies)

        txtNumberOfPlies.Text = CStr(G_NumberOfPlies)

        ' Symmetric example: 1,2,3,4,3,2,1 with ply 2 cut shifts the top half to 1,3,4, then the
        ' mirror gives 1,3,4,3,1.
        If LocalOptSymmetric = SYMMETRIC Then
            optSymmetricOption0.Checked = True
            optSymmetricOption1.Checked = False
            optSymmetricOption_Fire(0)
        End If

        ' The ply at the start of the cut is selected, or the last ply if the start is now past
        ' the end.
        If StartSelect > I Then
            K = I
        Else
            K = StartSelect
        End If

        grdPly.ClearSelection()
        grdPly.Rows(K - 1).Selected = True
        grdPly.CurrentCell = grdPly.Rows(K - 1).Cells(0)

        txtplyinfo0.Text = CStr(K)
        txtplyinfo1.Text = CStr(G_PlyAngle(K))
        txtplyinfo2.Text = CStr(G_PlyThickness(K) * 1000)

        Fill_PlyProps(K)
        Fill_TotalThickness()

        ' Messages are turned back on only after the mirror has run.
        F_Msgs = True
        grdPly.Focus()
    End Sub

    ''' <summary>
    ''' Copies the selected plies into the F_Cut clip arrays without changing the layup, then
    ''' reselects the full range from the first to the last selected row. Like cut, it disables the
    ''' result buttons.
    ''' </summary>
    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        Dim I As Short
        Dim StartSelect As Short
        Dim EndSelect As Short
        Dim FirstRow As Integer
        Dim LastRow As Integer
        Dim NumberSelected As Integer
        Dim NumberPlies As Short
        Dim mess As String
        Dim I2 As Integer
        Dim LNumberPlies As Short
        Dim K As Short
        Dim NumberOfPliesClipped As Short
        Dim J As Short

        If G_NumberOfPlies = 0 Then Exit Sub

        'Copy the angle and properties of the selected plies in temp internal arrays

        cmdDeform.Enabled = False
        cmdFailure.Enabled = False
        cmdMore.Enabled = False
        G_StatusStiffCompMid = False

        'Identify the start and end  plies in the selection.
        FirstRow = G_NumberOfPlies
        LastRow = 0
        NumberSelected = grdPly.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If NumberSelected > 0 Then
            For I = 0 To NumberSelected - 1
                I2 = grdPly.SelectedRows(I).Index
                FirstRow = Math.Min(FirstRow, I2)
                LastRow = Math.Max(LastRow, I2)
            Next I
        Else
            Exit Sub
        End If

        NumberPlies = G_NumberOfPlies
        StartSelect = FirstRow + 1
        EndSelect = LastRow + 1
        If NumberPlies Mod 2 = 0 Then
            LNumberPlies = NumberPlies / 2
        Else
            LNumberPlies = (NumberPlies + 1) / 2
        End If

        ' Only the symmetric check applies here. Copying every ply is allowed, because copying
        ' removes nothing.
        If G_OptSymmetric = SYMMETRIC And EndSelect > LNumberPlies Then
            mess = "You are trying to cut or copy laminae below the centre-line in a symmetric laminate. "
            mess = mess + Chr(13) + "To cut or copy upper and lower plies in a symmetric layup, cut or copy plies in the upper half of the laminate."
            MsgBox(mess)
            Exit Sub
        End If

        'No laminae numbered below the cells LNumberPlies can be selected.

        NumberOfPliesClipped = EndSelect - StartSelect + 1
        F_NumberClipPlies = NumberOfPliesClipped
        ReDim F_CutPlyAngle(F_NumberClipPlies)
        ReDim F_CutPlyThickness(F_NumberClipPlies)
        ReDim F_CutLaminaProps(5, F_NumberClipPlies)
        ReDim F_CutLaminaStrength(6, F_NumberClipPlies)
        ReDim F_StatusPlyQbar(F_NumberClipPlies)
        ReDim F_StatusPlyStrength(F_NumberClipPlies)
        For K = 1 To F_NumberClipPlies
            F_CutPlyAngle(K) = G_PlyAngle(K + StartSelect - 1)
            F_CutPlyThickness(K) = G_PlyThickness(K + StartSelect - 1)
            For J = 1 To 5
                F_CutLaminaProps(J, K) = G_LaminaElasticProperty(J, K + StartSelect - 1)
            Next J
            For J = 1 To 6
                F_CutLaminaStrength(J, K) = G_LaminaFailStrength(J, K + StartSelect - 1)
            Next J
            F_StatusPlyQbar(K) = G_StatusPlyQbar(K + StartSelect - 1)
            F_StatusPlyStrength(K) = G_StatusPlyStrength(K + StartSelect - 1)
        Next K

        'Set selections
        grdPly.ClearSelection()
        ' Rows from the first to the last selected row are reselected, so any gaps in the original
        ' selection are filled.
        For K = StartSelect - 1 To EndSelect - 1
            grdPly.Rows(K).Selected = True
        Next

        'Remember the cell that can be edited
        grdPly.CurrentCell = grdPly.Rows(StartSelect - 1).Cells(0)

        txtplyinfo0.Text = CStr(StartSelect)
        txtplyinfo1.Text = CStr(G_PlyAngle(StartSelect))
        txtplyinfo2.Text = CStr(G_PlyThickness(StartSelect) * 1000)

        ' The editing boxes show the first copied ply, matching the current cell set above.
        Fill_PlyProps(StartSelect)


        F_Msgs = True
        grdPly.Focus()
    End Sub


End Class
