''' <summary>
''' Shows elastic results for a laminate held in shared globals: a list of each ply's angle and
''' thickness, the 3x3 lamina Qbar matrix of the selected ply, and a 6x6 laminate stiffness or
''' compliance matrix. Loading sizes the grids, fills the ply list, selects the first ply and shows
''' the stiffness matrix. Mouse, click and key events on the ply list keep the selection on a real
''' ply, and grdPly_Click then redraws Qbar. Every number goes through my_Format with G_DataFormat,
''' which the format menu sets. Exit hands control back to frmElastic.
''' </summary>
Friend Class frmPlyProperty
    Inherits System.Windows.Forms.Form

    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        ' The load handler changed the MDI caption, so it is put back before the geometry form
        ' returns.
        MDICSM.Text = "Composite Compressive Strength Modeller: Geometry and elastic analysis"
        frmElastic.Show()
        frmElastic.Form_Refresh()
    End Sub

    Private Sub cmdViewCompliance_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdViewCompliance.Click
        Dim i, j As Short
        Dim MaxN As Short = 6

        ' A G_StatusStiffness of zero means no stiffness result exists. Any nonzero value lets the
        ' matrix be shown, including the -1 set by cmdViewStiffness_Click.
        If G_StatusStiffness = 0 Then
            Call MsgBox("Stiffness not calculated yet. No data to view.")
            Exit Sub
        End If

        lblMatrix.Text = " Laminate compliance matrix (MPa and m)"
        '---Will have to do it the clumsy way and mannually change the values by each cell---
        For i = 1 To MaxN
            For j = 1 To MaxN
                ' The globals start at 1 and the grid starts at 0, so G_Compliance(1,1) goes into
                ' row 0, column 0.
                grdMatrix.Rows.Item(i - 1).Cells(j - 1).Value = my_Format(G_Compliance(i, j), G_DataFormat)
            Next
        Next

    End Sub

    Private Sub cmdViewStiffness_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdViewStiffness.Click
        Dim i, j As Short

        If G_StatusStiffness = 0 Then
            Call MsgBox("Stiffness not calculated yet. No data to view.")
            Exit Sub
        End If

        '---Will have to do it the clumsy way and mannually change the values by each cell---
        For i = 1 To 6
            For j = 1 To 6
                ' Setting the status to -1 afterwards keeps it nonzero, so the compliance button
                ' still passes its check.
                grdMatrix.Rows.Item(i - 1).Cells(j - 1).Value = my_Format(G_Stiffness(i, j), G_DataFormat)
            Next
        Next
        '----Change the status
        G_StatusStiffness = -1

        lblMatrix.Text = " Laminate stiffness matrix (MPa and m)"
    End Sub

    Private Sub frmPlyProperty_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        Me.Show()

        '----Set Appropriate Form Size---
        Me.Height = 650
        Me.Width = 1000

        '----Set the dimension, lines, etc.
        grdPly.RowCount = G_MaxNumberOfPlies
        ' Five rows are created, but only the first three are sized and filled with the 3x3 Qbar
        ' matrix.
        grdPlyQbar.RowCount = 5
        grdMatrix.RowCount = 6

        ' Column widths are fractions of the grid width: 0.2, 0.25 and 0.45, which add up to 0.9.
        grdPly.Columns.Item(0).Width = 0.2 * grdPly.Width
        grdPly.Columns.Item(1).Width = 0.25 * grdPly.Width
        grdPly.Columns.Item(2).Width = 0.45 * grdPly.Width

        grdPlyQbar.Columns.Item(0).Width = grdPlyQbar.Width / 3
        grdPlyQbar.Columns.Item(1).Width = grdPlyQbar.Width / 3
        grdPlyQbar.Columns.Item(2).Width = grdPlyQbar.Width / 3
        grdPlyQbar.Rows.Item(0).Height = grdPlyQbar.Height / 3
        grdPlyQbar.Rows.Item(1).Height = grdPlyQbar.Height / 3
        grdPlyQbar.Rows.Item(2).Height = grdPlyQbar.Height / 3

        grdMatrix.Columns.Item(0).Width = grdMatrix.Width / 6
        grdMatrix.Columns.Item(1).Width = grdMatrix.Width / 6
        grdMatrix.Columns.Item(2).Width = grdMatrix.Width / 6
        grdMatrix.Columns.Item(3).Width = grdMatrix.Width / 6
        grdMatrix.Columns.Item(4).Width = grdMatrix.Width / 6
        grdMatrix.Columns.Item(5).Width = grdMatrix.Width / 6
        grdMatrix.Rows.Item(0).Height = grdMatrix.Height / 6
        grdMatrix.Rows.Item(1).Height = grdMatrix.Height / 6
        grdMatrix.Rows.Item(2).Height = grdMatrix.Height / 6
        grdMatrix.Rows.Item(3).Height = grdMatrix.Height / 6
        grdMatrix.Rows.Item(4).Height = grdMatrix.Height / 6
        grdMatrix.Rows.Item(5).Height = grdMatrix.Height / 6

        grdPlyQbar.ClearSelection()

        '----Configure the grdPly from the Ply info in Globals
        Dim i As Short
        For i = 1 To G_NumberOfPlies
            grdPly.Rows.Item(i - 1).Cells(0).Value = i
            grdPly.Rows.Item(i - 1).Cells(1).Value = G_PlyAngle(i)
            ' Thickness is shown multiplied by 1000, so a stored 0.000125 appears as 0.125.
            grdPly.Rows.Item(i - 1).Cells(2).Value = G_PlyThickness(i) * 1000
        Next
        grdPly.ClearSelection()

        ' This needs row 0 to exist, so G_MaxNumberOfPlies must be at least one. Selecting the row
        ' and calling grdPly_Click fills the Qbar grid for ply 1.
        grdPly.Rows.Item(0).Selected = True
        grdPly.CurrentCell = grdPly.Rows.Item(0).Cells(0)
        Call grdPly_Click()

        ' The stiffness matrix is the default view. If no stiffness has been calculated yet, the
        ' user sees a message box while the form loads.
        Call cmdViewStiffness_Click(cmdViewStiffness, New System.EventArgs())

        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ControlBox = False

        Me.Text = ""


        ' - - Hide the form border
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        MDICSM.Text = "Composite Compressive Strength Modeller: more elastic laminate properties"
    End Sub

    Private Sub grdPly_Click()
        Dim i As Short

        ' With no plies there is no Qbar to show, and the clamp below would index row -1.
        If G_NumberOfPlies < 1 Then Exit Sub


        '---invalid click in the right upper of the data---
        If grdPly.CurrentRow.Index + 1 > G_NumberOfPlies Then

            ' A selected blank row past the last ply is moved back to the last ply. For example,
            ' with 4 plies a click on row index 6 selects row index 3.
            grdPly.ClearSelection()
            grdPly.Rows(G_NumberOfPlies - 1).Selected = True
            grdPly.CurrentCell = grdPly.Rows.Item(G_NumberOfPlies - 1).Cells(0)

        End If

        Dim PlyNo As Short
        PlyNo = grdPly.CurrentRow.Index + 1

        '----clicked box
        lblUniQbar.Text = "Lamina stiffness matrix Qbar of ply " & PlyNo & " in global co-ordinates   (MPa and m) "

        Dim j As Short
        For i = 1 To 3
            For j = 1 To 3
                ' The indices are swapped when placing: G_PlyQbar(i, j, PlyNo) goes to row j-1,
                ' column i-1, so element (1,2) appears in row index 1, column index 0.
                grdPlyQbar.Rows(j - 1).Cells(i - 1).Value = my_Format(G_PlyQbar(i, j, PlyNo), G_DataFormat)
            Next
        Next

        ' Focus goes back to the ply list so the cursor keys keep moving between plies.
        grdPly.Focus()
    End Sub

    ''' <summary>
    ''' Mouse up, cell click and key up all come here. The row is clamped and selected again before
    ''' grdPly_Click redraws, so arrow keys that move into blank rows snap back to the last ply.
    ''' </summary>
    Private Sub grdPly_ClickKeyup() Handles grdPly.MouseUp, grdPly.CellClick, grdPly.KeyUp
        Dim currentRow As Short
        currentRow = grdPly.CurrentRow.Index

        If G_NumberOfPlies < 1 Then Exit Sub


        '---invalid click in the right upper of the data---
        If currentRow + 1 > G_NumberOfPlies Then
            currentRow = G_NumberOfPlies - 1
        End If

        grdPly.ClearSelection()
        grdPly.Rows(currentRow).Selected = True
        grdPly.CurrentCell = grdPly.Rows.Item(currentRow).Cells(0)

        Call grdPly_Click()
    End Sub

    Private Sub hlpgrdPlymore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpgrdPlymore.Click
        Dim msg As String
        msg = "Use the ply arrangement box to navigate through the plies and show the relevant lamina QBar matrix, either by clicking on the relevant ply or using cursor keys."
        Call MsgBox(msg)
        grdPly.Focus()
    End Sub
    Private Sub MenuFormat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFixed1.Click, MenuFixed2.Click, MenuFixed3.Click, MenuFixed4.Click, MenuFixed5.Click, MenuFixed6.Click, MenuE1.Click, MenuE2.Click, MenuE3.Click, MenuE4.Click
        ' The clicked menu item's name picks a code: 1 to 6 for the fixed items and 7 to 10 for
        ' the E items. The grids are not redrawn here, so the new format appears the next time a
        ' grid is filled.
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

End Class
