Partial Friend Class frmElastic
    Inherits System.Windows.Forms.Form

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' This code is to delete a selected ply or a range of plies. The next ply
        ' moves up to replace it, as does the subsequent one and so on except for the
        ' right hand column. The Total number of plies will decrease. When a portion
        ' of the laminate is deleted, the spare plies at the end of the array are made blank.

        ' When three plies are deleted in a nonsymmetric laminate, it may mean that
        ' one or more plies is lost. For example a [0|45|290] laminate is cut to
        ' two to form a [0|45]. However, deleting a portion of a symmetric laminate
        ' always leaves a symmetric laminate.

        ' The minimum sequence must be presented to the deletion statements
        ' (eg. no deletion shall be initiated with 3 10 7 it must be 3 7 10,
        ' The highest cannot be less than the lowest here.

        ' While it may be possible for the laminate to have zero plies, to empty the array it
        ' is not necessary to think like this.
        '===================================================================================================
        Dim MovedPly, DeleteEnd, DeleteStart, NewTotal As Short
        Dim MinLowDeleteEnd As Short
        Dim Inform As String
        Dim DeleteEndRow, DeleteStartRow, SelectedRow As Integer
        Dim SelectedRowCount As Integer
        Dim i As Short

        ' Return at once.
        If G_NumberOfPlies = 0 Then Exit Sub

        'Stiffness, Compliance, Mid Plane Properties are not valid hereafter
        cmdDeform.Enabled = False
        cmdFailure.Enabled = False
        cmdMore.Enabled = False
        ' Cleared before any check can exit, so even a refused deletion leaves the stiffness,
        ' compliance and mid-plane results marked out of date and their buttons off.
        G_StatusStiffCompMid = 0

        ' The first row to be deleted starts at the total number of plies and the last at zero,
        ' so that the lowest and highest selected rows can be found.
        DeleteEndRow = 0 : DeleteStartRow = G_NumberOfPlies

        ' Finds the lowest and highest rows to be deleted.
        SelectedRowCount = Me.grdPly.Rows.GetRowCount(DataGridViewElementStates.Selected)
        ' Only the lowest and highest selected rows count, so any unselected rows between them are
        ' deleted too. Selecting rows 6, 2 and 9 in any order deletes plies 3 to 10.
        If (SelectedRowCount > 0) Then
            For i = 0 To SelectedRowCount - 1
                SelectedRow = grdPly.SelectedRows(i).Index
                DeleteStartRow = Math.Min(DeleteStartRow, SelectedRow)
                DeleteEndRow = Math.Max(DeleteEndRow, SelectedRow)
            Next
        Else
            Exit Sub
        End If

        Dim TotalPliesBeforeDel = G_NumberOfPlies   ' The total number of plies before deletion
        DeleteEnd = DeleteEndRow + 1         ' The last ply to be deleted
        DeleteStart = DeleteStartRow + 1      ' The first ply to be deleted

        ' If the laminate is symmetric, the total number of plies in the partial laminate is still symmetric:
        If TotalPliesBeforeDel Mod 2 = 0 Then
            ' The total number of plies in the symmetric laminate is even.
            MinLowDeleteEnd = TotalPliesBeforeDel / 2       ' show two plies here.
        Else
            MinLowDeleteEnd = (TotalPliesBeforeDel + 1) / 2
        End If

        ' Checks for the critical entries for asymmetric and symmetric laminates.
        If (G_OptSymmetric = SYMMETRIC And DeleteStart = 1 And DeleteEnd >= MinLowDeleteEnd) Or (G_OptSymmetric = UNSYMMETRIC And DeleteStart = 1 And DeleteEnd >= TotalPliesBeforeDel) Then
            Inform = "You are not allowed to cut/delete all the plies. "
            Inform = Inform & vbCr & "Use the new command to start a new laminate, or copy and paste to edit the laminate."
            MsgBox(Inform)
            Exit Sub
        End If

        ' No plies may be deleted twice; the same plies may not be deleted from
        ' above and from below. Check first.
        If (G_OptSymmetric = SYMMETRIC And DeleteEnd > MinLowDeleteEnd) Then
            Inform = "You are trying to cut or copy laminae below the centre-line in a symmetric laminate. "
            Inform = Inform & vbCr & "To cut or copy upper and lower plies in a symmetric layup, cut or copy plies in the upper half of the laminate."
            MsgBox(Inform)
            Exit Sub
        End If

        ' The number of plies to be deleted is NumberOfPliesDeleted.
        Dim NumberOfPliesDeleted As Short = DeleteEnd - DeleteStart + 1

        If (G_OptSymmetric = SYMMETRIC) Then
            ' The input laminate is symmetric. The storage reduces by twice
            ' the number of plies to be deleted.
            NewTotal = TotalPliesBeforeDel - 2 * NumberOfPliesDeleted
            ' Add a ply if the laminate has an odd number of plies and the
            ' deletion ends at the central ply.
            If (DeleteEnd = MinLowDeleteEnd And Not (TotalPliesBeforeDel Mod 2 = 0)) Then
                NewTotal = NewTotal + 1
            End If
        Else
            ' The input laminate is not symmetric. The storage reduces by the number of
            ' plies to be deleted.
            NewTotal = TotalPliesBeforeDel - NumberOfPliesDeleted
        End If

        ' Set the blanks in the range of NewTotal+1 to TotalPliesBeforeDel.
        For i = NewTotal + 1 To TotalPliesBeforeDel
            grdPly.Rows(i - 1).Cells(0).Value = ""
            grdPly.Rows(i - 1).Cells(1).Value = ""
            grdPly.Rows(i - 1).Cells(2).Value = ""
        Next i

        ' Re-establishes the total number of plies in case of symmetric laminate
        ' Same as the first step.
        Dim TotalPlies As Short
        ' When symmetric this equals MinLowDeleteEnd, so only the stored upper half is shifted
        ' below.
        If (G_OptSymmetric = SYMMETRIC) Then      ' if it is symmetric.
            If TotalPliesBeforeDel Mod 2 = 0 Then
                ' The total number of plies in the symmetric laminate is even.
                TotalPlies = TotalPliesBeforeDel / 2       ' show two plies here.
            Else
                TotalPlies = (TotalPliesBeforeDel + 1) / 2
            End If
        Else
            TotalPlies = TotalPliesBeforeDel
        End If

        ' Move the plies up to the end of the array. Work from the first that must
        ' move right to the end.

        Dim StoredOptSymmetric As Short
        StoredOptSymmetric = G_OptSymmetric    ' temporary place to store the symmetry option.
        G_OptSymmetric = UNSYMMETRIC          ' for now. Only one column has been deleted.
        ' F_Msgs used to avoid the messages within F_CheckNumberOfPlies for both current
        ' and next laminae.
        F_Msgs = 0

        ' NumberOfPliesDeleted holds the difference between the number of plies cut and above the
        ' range. This determines the number of plies to move up.
        For MovedPly = DeleteEnd + 1 To TotalPlies
            ' This is the number of plies cut from every ply that becomes duplicated
            ' as plies are moved up to the higher number of plies.
            ' Example [90|-45|80] to [90|80|80], then [90|80] as blanks fill above.
            G_PlyAngle(MovedPly - NumberOfPliesDeleted) = G_PlyAngle(MovedPly)
            G_PlyThickness(MovedPly - NumberOfPliesDeleted) = G_PlyThickness(MovedPly)

            For i = 1 To 5
                ' This loop is for the individual elastic properties.
                G_LaminaElasticProperty(i, (MovedPly - NumberOfPliesDeleted)) = G_LaminaElasticProperty(i, MovedPly)
            Next
            For i = 1 To 6
                ' This loop is over the strengths.
                G_LaminaFailStrength(i, (MovedPly - NumberOfPliesDeleted)) = G_LaminaFailStrength(i, MovedPly)
            Next

            ' The target index is always below MovedPly, so clearing it here cannot change the
            ' status read from MovedPly further down.
            G_StatusPlyQbar(MovedPly - NumberOfPliesDeleted) = 0
            G_StatusPlyStrength(MovedPly - NumberOfPliesDeleted) = G_StatusPlyStrength(MovedPly)

            ' When less than the total number of plies in an asymmetric laminate are
            ' deleted, the displaying of blanks is different from the case when the
            ' total number of plies is deleted, and for the symmetric case.
            ' Draw a blank row in these cases.
            grdPly.Rows(MovedPly - NumberOfPliesDeleted - 1).Cells(1).Value = ""
            grdPly.Rows(MovedPly - NumberOfPliesDeleted - 1).Cells(2).Value = ""

            ' Update the display of the ply property if it is open.
            If G_StatusPlyQbar(MovedPly) = -1 Then
                txtplyinfo0.Text = (MovedPly - NumberOfPliesDeleted)
                txtplyinfo1.Text = G_PlyAngle(MovedPly)
                ' The text box shows the stored thickness times 1000.
                txtplyinfo2.Text = G_PlyThickness(MovedPly) * 1000
                Fill_PlyProps(MovedPly)
                cmdEnter_Click(cmdEnter, New System.EventArgs())
            End If
        Next

        ' The count and array size change only after the loop, which still reads plies up to
        ' TotalPlies, beyond NewTotal.
        G_NumberOfPlies = NewTotal
        G_ReDimPreserve(G_NumberOfPlies)
        txtNumberOfPlies.Text = G_NumberOfPlies

        ' Reset to the original symmetric input, current symmetric state
        ' got overwritten when setting G_OptSymmetric = UNSYMMETRIC above.
        If StoredOptSymmetric = SYMMETRIC Then
            optSymmetricOption0.Checked = True
            optSymmetricOption1.Checked = False
            optSymmetricOption_Fire(0)
        End If

        ' Make Current screen show lamina after cut to list box screen.
        Dim ShownPly As Short
        ' If the deleted range ran to the end, the last remaining ply is shown instead. With 5
        ' unsymmetric plies and 4 to 5 deleted, ply 3 is selected.
        If DeleteStart > NewTotal Then
            ShownPly = NewTotal
        Else : ShownPly = DeleteStart
        End If

        grdPly.ClearSelection()
        grdPly.Rows(ShownPly - 1).Selected = True
        grdPly.CurrentCell = grdPly.Rows(ShownPly - 1).Cells(0)
        txtplyinfo0.Text = ShownPly
        txtplyinfo1.Text = G_PlyAngle(ShownPly)
        txtplyinfo2.Text = G_PlyThickness(ShownPly) * 1000
        Fill_PlyProps(ShownPly)

        Fill_TotalThickness()
        ' Re-enables the messages.
        F_Msgs = True
        grdPly.Focus()
    End Sub

    Private Sub Current_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Current0.Click,
        Current90.Click, CurrentMinus45.Click, Current45.Click
        If G_NumberOfPlies <= 0 Then
            MsgBox(" Please give the total number of plies.")
            Exit Sub
        End If
        ' This is to show the current ply with the known angle.
        Dim PlyNo As Short = CShort(Math.Min(Val(txtplyinfo0.Text), Short.MaxValue))        ' Current Ply value
        If PlyNo >= G_NumberOfPlies + 1 Or (PlyNo < 1 And txtplyinfo0.Text <> "") Then  _
            MsgBox("Ply number is less than 1 or greater than the total number of plies") : Exit Sub


        If txtplyinfo0.Text = "" Then
            txtplyinfo0.Text = 1
            PlyNo = 1
        Else
            txtplyinfo0.Text = PlyNo
        End If

        ' Display the angle for the current ply, if it is 0, 45, -45 or 90 degrees.
        Select Case sender.name
            Case "Current0"
                txtplyinfo1.Text = 0
            Case "Current45"
                txtplyinfo1.Text = 45
            Case "CurrentMinus45"
                txtplyinfo1.Text = -45
            Case "Current90"
                txtplyinfo1.Text = 90
        End Select

        ' Highlight this row in the list box.
        grdPly.ClearSelection()
        grdPly.Rows(PlyNo - 1).Selected = True
        grdPly.CurrentCell = grdPly.Rows(PlyNo - 1).Cells(0)

        cmdEnter.Focus()
        Exit Sub

    End Sub

    Private Sub Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next0.Click,
        Next90.Click, NextMinus45.Click, Next45.Click

        If G_NumberOfPlies <= 0 Then
            MsgBox(" Please give the total number of plies.")
            Exit Sub
        End If

        ' This is to show the next ply with the known angle.
        Dim PlyNo As Short = CShort(Math.Min(Val(txtplyinfo0.Text) + 1, Short.MaxValue)) ' Next Ply value
        ' At the last ply Next does nothing and shows no message.
        If PlyNo >= G_NumberOfPlies + 1 Then Exit Sub

        ' It increases the 'txtplyinfo0.Text' number to display the next ply.
        txtplyinfo0.Text = PlyNo
        ' Display the angle for the next ply, if it is 0, 45, -45 or 90 degrees.

        Select Case sender.name
            Case "Next0"
                txtplyinfo1.Text = 0
            Case "Next45"
                txtplyinfo1.Text = 45
            Case "NextMinus45"
                txtplyinfo1.Text = -45
            Case "Next90"
                txtplyinfo1.Text = 90
        End Select
        If txtplyinfo1.Text = "" Then txtplyinfo1.Text = 1
        ' Highlight this row in the list box.
        grdPly.ClearSelection()
        grdPly.Rows(PlyNo - 1).Selected = True
        grdPly.CurrentCell = grdPly.Rows(PlyNo - 1).Cells(0)

        Fill_PlyProps_Nozeros(PlyNo)

        cmdEnter.Focus()
        Exit Sub

    End Sub

    Private Sub Prev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Prev0.Click,
        Prev90.Click, PrevMinus45.Click, Prev45.Click
        If G_NumberOfPlies <= 0 Then
            MsgBox(" Please give the total number of plies.")
            Exit Sub
        End If

        ' This is to show the previous ply with the known angle.
        Dim PlyNo As Short = CShort(Math.Min(Val(txtplyinfo0.Text) - 1, Short.MaxValue)) ' Previous Ply value
        ' At ply 1, with an empty box or past the last ply, Prev does nothing and shows no message.
        If PlyNo <= 0 Or PlyNo > G_NumberOfPlies Then Exit Sub

        ' It decreases the 'txtplyinfo0.Text' number to display the previous ply.
        txtplyinfo0.Text = PlyNo
        ' Display the angle for the previous ply, if it is 0, 45, -45 or 90 degrees.
        Select Case sender.name
            Case "Prev0"
                txtplyinfo1.Text = 0
            Case "Prev45"
                txtplyinfo1.Text = 45
            Case "PrevMinus45"
                txtplyinfo1.Text = -45
            Case "Prev90"
                txtplyinfo1.Text = 90
        End Select
        If txtplyinfo1.Text = "" Then txtplyinfo1.Text = 1
        ' Highlight this row in the list box.
        grdPly.ClearSelection()
        grdPly.Rows(PlyNo - 1).Selected = True
        grdPly.CurrentCell = grdPly.Rows(PlyNo - 1).Cells(0)


        ' Write the elastic properties for the known laminae in the text boxes.
        Fill_PlyProps_Nozeros(PlyNo)

        cmdEnter.Focus()
        Exit Sub

    End Sub
    Public Sub frmElastic_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MDICSM.Text = "Composite Compressive Strength Modeller: Geometry and elastic analysis"
        Form_Clear()
        optPlyPropertyOption0.Checked = True         ' Filing the drawing on the screen.
        optSymmetricOption0.Checked = True
        ' Set the column widths in the listbox
        grdPly.Columns(0).Width = 0.2 * grdPly.Width
        grdPly.Columns(1).Width = 0.25 * grdPly.Width
        grdPly.Columns(2).Width = 0.45 * grdPly.Width

        ' With no border, caption or control box, this screen cannot be moved, resized or closed
        ' from a title bar.
        Me.ControlBox = False
        Me.Text = ""
        Me.FormBorderStyle = FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Height = 650
        Me.Width = 1000
        Me.BackColor = Color.Silver
    End Sub

    Private Sub About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        ' The dialog is modal, so this screen waits until the About box is closed.
        frmAbout.ShowDialog() ' Display the About box
    End Sub

    ''' <summary>
    ''' A click on a cell raises both CellClick and MouseUp, so grdPly_ClickKeyup runs twice for one
    ''' click and must give the same result when repeated.
    ''' </summary>
    Private Sub grdPly_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles grdPly.MouseUp
        grdPly_ClickKeyup()
    End Sub

    Private Sub grdPly_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdPly.CellClick
        grdPly_ClickKeyup()
    End Sub

    Private Sub grdPly_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grdPly.KeyUp
        grdPly_ClickKeyup()
    End Sub

End Class
