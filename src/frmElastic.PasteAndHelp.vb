Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Friend Class frmElastic
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

    ''' <summary>
    ''' Inserts the cut plies at the selected row and pushes the following plies down. In a
    ''' symmetric laminate the paste must land in the upper half.
    ''' </summary>
    Private Sub cmdPaste_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPaste.Click
        ' User wants to paste cut plies into laminate at the selected row (or
        ' at the first row if no row is selected),
        ' ... and renumber
        Dim I, J, K, PasteIndex, NewPlyInd, UpperHalfPly, L_NewNumberOfPlies, L_OldNumberOfPlies As Short
        Dim AllPasteIndex As Short
        Dim mess As String
        Dim OldOptSymmetric As Short
        ' When nothing has been cut, this returns before any state or button changes.
        If F_NumberClipPlies = 0 Then
            Exit Sub
            ' nothing cut
        End If
        ' Any paste attempt invalidates downstream results. These buttons stay disabled even when
        ' the paste is rejected below.
        cmdDeform.Enabled = False
        cmdFailure.Enabled = False
        cmdMore.Enabled = False
        G_StatusStiffCompMid = 0

        With grdPly
            ' New ply count. G_OptSymmetric is 0 for a symmetric layup, so each cut ply is added
            ' twice there and once otherwise. Example: 4 plies with 2 cut gives 4 - 2*(-2) = 8
            ' when symmetric, and 4 - 2*(-1) = 6 otherwise.
            L_OldNumberOfPlies = G_NumberOfPlies
            '(For symmetric laminate) decide where to start pasting (row number) from
            'the total new number of plies
            L_NewNumberOfPlies = G_NumberOfPlies - F_NumberClipPlies * (-2 + G_OptSymmetric)
            ' The limit is checked before any global changes, so a rejected paste leaves the ply
            ' data untouched.
            If L_NewNumberOfPlies > G_MaxNumberOfPlies Then
                mess = "Total number of plies > the maximum limit (=" & CStr(G_MaxNumberOfPlies) & ")"
                MsgBox(mess)
                Exit Sub
                'in the ind. material case, number of plies on top half must be the same as those on the 
                'bottom half.
                'This is a MUST.
            ElseIf G_NumberOfPlies Mod 2 = 0 Then
                ' With an even count, the row just below the upper half is still a valid paste
                ' point (NewPlyInd = 1). With an odd count the middle ply belongs to the upper
                ' half and nothing below it is valid. Example: 6 plies allows rows up to 4, and 5
                ' plies allows rows up to 3.
                UpperHalfPly = G_NumberOfPlies / 2
                NewPlyInd = 1
            Else
                UpperHalfPly = (G_NumberOfPlies + 1) / 2
                NewPlyInd = 0
            End If
            Dim lSelected As Short = .GetCellCount(DataGridViewElementStates.Selected)
            If lSelected > 0 Then
                PasteIndex = .SelectedRows(0).Index
                AllPasteIndex = PasteIndex + 1
            Else
                AllPasteIndex = 1
            End If
            If G_OptSymmetric = SYMMETRIC And AllPasteIndex > UpperHalfPly + 1 * NewPlyInd Then
                mess = "You are trying to paste laminae below the centre-line in a symmetric laminate. "
                mess = mess & Chr(13) & "To paste upper and lower plies together in a symmetric layup, paste the ply in the upper half of the laminate."
                MsgBox(mess)
            Else
                '(in dynamic and ind. Mat.(both visual bases and outputs are considered together)) find the number of the 1st ply to be pasted ("pasteindex")
                'decide how many plies one can use from the library starting from i+1
                G_NumberOfPlies = L_NewNumberOfPlies
                txtNumberOfPlies.Text = CStr(G_NumberOfPlies)
                'redim, i.e. preserve the elastic properties after the ply being pasted and blank off the ply-dependent results
                If G_NumberOfPlies > 0 Then
                    ' This runs before the shift loop, which indexes up to the new
                    ' G_NumberOfPlies.
                    G_ReDimPreserve(G_NumberOfPlies)
                End If
                For I = L_OldNumberOfPlies + 1 To G_NumberOfPlies 'use the new G_NumberOfPlies (greater than the old one) for this do loop -- pasteindex just to label the loop number
                    'number the new rows
                    .Rows(I - 1).Cells(0).Value = I
                Next I

                'Move from below pasteindex (to be pasted) up onto + F_NumberClipPlies
                'Force G_OptSymmetric to be true temporarily to move the plies as in the symmetric mode,
                'if G_OptSymmetric = False
                If G_OptSymmetric = SYMMETRIC Then
                    ' In the symmetric case only the upper half of the new stack is shifted, so J
                    ' stops at the middle ply. Example: 8 new plies gives J = 4, and 7 gives J = 4
                    ' as well.
                    If L_NewNumberOfPlies Mod 2 = 0 Then
                        J = (L_NewNumberOfPlies) / 2
                    Else
                        J = (L_NewNumberOfPlies + 1) / 2
                    End If
                Else
                    J = L_NewNumberOfPlies
                End If

                ' G_OptSymmetric is forced to 1 and F_Msgs to False while cmdEnter_Click is
                ' replayed for each ply, and both are restored below. Any exit added between here
                ' and there must restore them too.
                OldOptSymmetric = G_OptSymmetric
                G_OptSymmetric = UNSYMMETRIC
                F_Msgs = False

                ' The shift runs from the bottom up so that each source ply I - F_NumberClipPlies
                ' is read before it is overwritten. Counting upward would copy the same plies
                ' again and again. When AllPasteIndex + F_NumberClipPlies exceeds J, the loop does
                ' not run.
                For I = J To AllPasteIndex + F_NumberClipPlies Step -1
                    G_PlyAngle(I) = G_PlyAngle(I - F_NumberClipPlies)
                    G_PlyThickness(I) = G_PlyThickness(I - F_NumberClipPlies)
                    ' Move elastic properties per ply
                    For K = 1 To 5
                        G_LaminaElasticProperty(K, I) = G_LaminaElasticProperty(K, I - F_NumberClipPlies)
                    Next
                    ' Move strength properties per ply
                    For K = 1 To 6
                        G_LaminaFailStrength(K, I) = G_LaminaFailStrength(K, I - F_NumberClipPlies)
                    Next
                    'will be put as the same as in the original ply
                    G_StatusPlyStrength(I) = G_StatusPlyStrength(I - F_NumberClipPlies)

                    G_StatusPlyQbar(I) = 0
                    'set stiffness to 0 after transfer since they are not transferred
                    'will load back later in Cmdenter

                    '*** can't use pending thickness for the message, because it may be changed
                    'by the user from the cut-plies Frame in the Graphics window -- in this case
                    'you will have to Repaste -- this is SPECIAL to cut plies
                    'REMOVE ALL RESULTS OF THE RESPECTIVE PLIES
                    .Rows(I - 1).Cells(1).Value = ""
                    .Rows(I - 1).Cells(2).Value = ""
                    'SHOW DATA BACK IN THE GRID : the original moved plies (up onto n_f)
                    'will only be changed automatically for elastic properties and strength
                    'only if they are not blank
                    If G_StatusPlyQbar(I - F_NumberClipPlies) = -1 Then
                        txtplyinfo0.Text = CStr(I)
                        txtplyinfo1.Text = CStr(G_PlyAngle(I - F_NumberClipPlies))
                        txtplyinfo2.Text = CStr(G_PlyThickness(I - F_NumberClipPlies) * 1000)
                        'For elastic constants...
                        Fill_PlyProps(I - F_NumberClipPlies)
                        '... and automatically compute ply stiffness matrix ...
                        cmdEnter_Click(cmdEnter, New System.EventArgs())
                    End If
                Next I
                ' The cut arrays are 1-based, and I - AllPasteIndex + 1 runs from 1 to
                ' F_NumberClipPlies. Example: pasting 2 plies at row 3 fills rows 3 and 4 from cut
                ' plies 1 and 2.
                For I = AllPasteIndex To AllPasteIndex + F_NumberClipPlies - 1
                    'Fill elastic properties per ply from the cut plies
                    For K = 1 To 5
                        G_LaminaElasticProperty(K, I) = F_CutLaminaProps(K, I - AllPasteIndex + 1)
                    Next
                    'Fill strength properties per ply from the cut plies
                    For K = 1 To 6
                        G_LaminaFailStrength(K, I) = F_CutLaminaStrength(K, I - AllPasteIndex + 1)
                    Next
                    'this will be done once required (at the end of PasteCut or at cmd Calculate)
                    G_StatusPlyQbar(I) = 0
                    'will be put as the same as in the pasted ply
                    G_StatusPlyStrength(I) = F_StatusPlyStrength(I - AllPasteIndex + 1)

                    'REMOVE ALL RESULTS OF THE RESPECTIVE PLIES
                    .Rows(I - 1).Cells(1).Value = ""
                    .Rows(I - 1).Cells(2).Value = ""
                    'SHOW DATA BACK IN THE GRID
                    'elastic properties and strength will only be transferred
                    'if they are not blank
                    If F_StatusPlyQbar(I - AllPasteIndex + 1) = -1 Then
                        txtplyinfo0.Text = CStr(I)
                        txtplyinfo1.Text = CStr(F_CutPlyAngle(I - AllPasteIndex + 1))
                        txtplyinfo2.Text = CStr(F_CutPlyThickness(I - AllPasteIndex + 1) * 1000)
                        'For elastic constants...
                        Fill_PlyProps(I)
                        '... and automatically compute ply stiffness matrix ...
                        cmdEnter_Click(cmdEnter, New System.EventArgs())
                    End If
                Next I
                'To reconstruct the original G_OptSymmetric value
                If OldOptSymmetric = SYMMETRIC Then
                    optSymmetricOption0.Checked = True
                    optSymmetricOption1.Checked = False
                    optSymmetricOption_Fire(0)
                End If
                F_Msgs = True

                'UPDATE THE TOTAL THICKNESS
                Fill_TotalThickness()

                'SHOW INFO OF FIRST PASTED PLY INTO PLYINFO
                txtplyinfo0.Text = CStr(AllPasteIndex)
                txtplyinfo1.Text = CStr(G_PlyAngle(AllPasteIndex))
                txtplyinfo2.Text = CStr(G_PlyThickness(AllPasteIndex) * 1000)
                Fill_PlyProps(AllPasteIndex)
                .ClearSelection()
                ' Grid rows are 0-based while the ply arrays are 1-based.
                .Rows(AllPasteIndex - 1).Selected = True
                .CurrentCell = .Rows(AllPasteIndex - 1).Cells(0)
                .Focus()
            End If
        End With

    End Sub


    ''' <summary>
    ''' An out-of-range K leaves the boxes unchanged. With G_OptLaminaInputProp = 0 only four values
    ''' are shown, so txtPlyProperty4 keeps whatever it held. Which values are divided by 1000
    ''' depends on the mode; a stored 140000 shows as 140.
    ''' </summary>
    Private Sub Fill_PlyProps(ByRef K As Short)
        'fill the elastic properties of the ply into the property text boxes
        If K > G_NumberOfPlies Or K < 1 Then
            Exit Sub
        ElseIf G_OptLaminaInputProp = 0 Then
            txtPlyProperty0.Text = CStr(G_LaminaElasticProperty(1, K) / 1000)
            txtPlyProperty1.Text = CStr(G_LaminaElasticProperty(2, K) / 1000)
            txtPlyProperty2.Text = CStr(G_LaminaElasticProperty(3, K))
            txtPlyProperty3.Text = CStr(G_LaminaElasticProperty(4, K) / 1000)
        Else
            txtPlyProperty0.Text = CStr(G_LaminaElasticProperty(1, K) / 1000)
            txtPlyProperty1.Text = CStr(G_LaminaElasticProperty(2, K))
            txtPlyProperty2.Text = CStr(G_LaminaElasticProperty(3, K) / 1000)
            txtPlyProperty3.Text = CStr(G_LaminaElasticProperty(4, K))
            txtPlyProperty4.Text = CStr(G_LaminaElasticProperty(5, K))
        End If

    End Sub
    Private Sub Fill_PlyProps_Nozeros(ByRef K As Short)
        'fill the elastic properties of the ply into the property text boxes
        If K > G_NumberOfPlies Or K < 1 Then
            Exit Sub
        ElseIf G_LaminaElasticProperty(1, K) = 0 Then
            Exit Sub
        ElseIf G_OptLaminaInputProp = 0 Then
            txtPlyProperty0.Text = CStr(G_LaminaElasticProperty(1, K) / 1000)
            txtPlyProperty1.Text = CStr(G_LaminaElasticProperty(2, K) / 1000)
            txtPlyProperty2.Text = CStr(G_LaminaElasticProperty(3, K))
            txtPlyProperty3.Text = CStr(G_LaminaElasticProperty(4, K) / 1000)
        Else
            txtPlyProperty0.Text = CStr(G_LaminaElasticProperty(1, K) / 1000)
            txtPlyProperty1.Text = CStr(G_LaminaElasticProperty(2, K))
            txtPlyProperty2.Text = CStr(G_LaminaElasticProperty(3, K) / 1000)
            txtPlyProperty3.Text = CStr(G_LaminaElasticProperty(4, K))
            txtPlyProperty4.Text = CStr(G_LaminaElasticProperty(5, K))
        End If
    End Sub

    ''' <summary>
    ''' Only the five elastic properties are cleared; strength and status are left as they are.
    ''' </summary>
    Private Sub Clear_PlyProps(ByRef K As Short)
        'clear the elastic properties for 1 ply
        If K > G_NumberOfPlies Or K < 1 Then
            Exit Sub
        Else
            G_LaminaElasticProperty(1, K) = 0
            G_LaminaElasticProperty(2, K) = 0
            G_LaminaElasticProperty(3, K) = 0
            G_LaminaElasticProperty(4, K) = 0
            G_LaminaElasticProperty(5, K) = 0
        End If
    End Sub

    Public Sub Form_Refresh()
    End Sub


    Public Sub Form_Clear()

        ' The grid always holds G_MaxNumberOfPlies rows. Rows past G_NumberOfPlies are
        ' placeholders, and grdPly_ClickKeyup steers the selection away from them.
        Me.Show()

        ' Clear grid
        grdPly.RowCount = G_MaxNumberOfPlies
        grdPly.ClearSelection()
        grdPly.Rows(0).Selected = True
        grdPly.CurrentCell = grdPly.Rows(0).Cells(0)

        ' Clear Text
        txtNumberOfPlies.Text = ""
        ' Comments
        txtComments.Text = G_Comments
        ' The name and comments are reloaded from the globals rather than cleared.
        txtCompositeName.Text = G_CompositeName
        txtTotalThickness.Text = ""
    End Sub

    ''' <summary>
    ''' Builds the 6x6 laminate stiffness: A = sum Qbar*(z_i - z_i-1), B = 1/2 sum Qbar*(z_i^2 -
    ''' z_i-1^2), D = 1/3 sum Qbar*(z_i^3 - z_i-1^3). L_JointZCoor holds the n+1 ply interfaces at
    ''' indices 0..n. Matrix indices start at 1, so row and column 0 stay unused.
    ''' </summary>
    Private Sub FormMatrix(ByRef L_NumberOfPlies As Short, ByRef L_StatusPlyQbar() As Short, ByRef L_PlyQbar(,,) As Double, ByRef L_JointZCoor() As Double, ByRef L_Stiffness(,) As Double)
        'compute stiffness matrix of the whole composite from the reduced stiffness
        'of each lamina     
        Dim K, J, I As Short
        '4 does not work here, so it must be changed to L_Stiffness(6,6)
        ReDim L_Stiffness(6, 6)
        ' A single ply with status 0 aborts the whole calculation.
        For I = 1 To L_NumberOfPlies
            If L_StatusPlyQbar(I) = 0 Then
                MsgBox("Data has not been saved for the " & CStr(I) & "-th ply. The laminate stiffness cannot be calculated.")
                Exit Sub
            End If
        Next I
        For K = 1 To 3
            For J = 1 To 3
                'set stiffness components to zero before adding more
                L_Stiffness(K, J) = 0.0#
                L_Stiffness(K, J + 3) = 0.0#
                L_Stiffness(K + 3, J) = 0.0#
                L_Stiffness(K + 3, J + 3) = 0.0#
                For I = 1 To L_NumberOfPlies
                    L_Stiffness(K, J) = L_Stiffness(K, J) + L_PlyQbar(K, J, I) * (L_JointZCoor(I) - L_JointZCoor(I - 1))
                    ' B is stored in both off-diagonal blocks. In VB, 1 / 2 is 0.5 because / is
                    ' floating division. Example: two equal plies at z = -1, 0, 1 give B =
                    ' 1/2*Qbar*(0-1) + 1/2*Qbar*(1-0) = 0.
                    L_Stiffness(K, J + 3) = L_Stiffness(K, J + 3) + 1 / 2 * L_PlyQbar(K, J, I) * ((L_JointZCoor(I)) ^ 2 - (L_JointZCoor(I - 1)) ^ 2)
                    L_Stiffness(K + 3, J) = L_Stiffness(K + 3, J) + 1 / 2 * L_PlyQbar(K, J, I) * ((L_JointZCoor(I)) ^ 2 - (L_JointZCoor(I - 1)) ^ 2)
                    L_Stiffness(K + 3, J + 3) = L_Stiffness(K + 3, J + 3) + 1 / 3 * L_PlyQbar(K, J, I) * ((L_JointZCoor(I)) ^ 3 - (L_JointZCoor(I - 1)) ^ 3)
                Next I
            Next J
        Next K
    End Sub

    ''' <summary>
    ''' A click past the last ply moves the current cell to the last real ply and deselects the rows
    ''' beyond it. PlyStart begins at G_NumberOfPlies so that Min finds the first selected row.
    ''' </summary>
    Private Sub grdPly_ClickKeyup()
        Dim I As Short
        Dim J, K, PlyStart, PlyEnd As Integer 'number selected in the grid
        If G_NumberOfPlies < 1 Then
            Exit Sub
        End If
        If (grdPly.CurrentRow.Index + 1) > G_NumberOfPlies Then
            grdPly.CurrentCell = grdPly.Rows(G_NumberOfPlies - 1).Cells(0)
            grdPly.Rows(G_NumberOfPlies - 1).Selected = True
            grdPly.CurrentCell = grdPly.Rows(G_NumberOfPlies - 1).Cells(0)
        End If
        With grdPly
            PlyStart = G_NumberOfPlies 'in order that lastply > = end of selected row
            PlyEnd = 0
            Dim lSelected As Integer = .Rows.GetRowCount(DataGridViewElementStates.Selected)
            If lSelected > 0 Then
                For J = 0 To lSelected - 1
                    K = .SelectedRows(J).Index
                    PlyStart = Min(PlyStart, K) 'selected rows
                    PlyEnd = Max(PlyEnd, K) 'selected rows
                Next J
            End If
            'set all selection in the grid beyond row NumberOfPlies to false
            If PlyEnd > G_NumberOfPlies - 1 Then
                For J = G_NumberOfPlies To PlyEnd
                    .Rows(J).Selected = False
                Next J
            End If
        End With
        I = grdPly.CurrentRow.Index + 1
        txtplyinfo0.Text = CStr(I)
        txtplyinfo1.Text = CStr(G_PlyAngle(I))
        txtplyinfo2.Text = CStr(G_PlyThickness(I) * 1000)
        Fill_PlyProps(I)
        grdPly.Focus()
    End Sub

    ''' <summary>
    ''' The whole help file is read at once: LOF gives its length and InputString reads that many
    ''' characters. A missing file raises an error from FileOpen, and nothing here catches it. The
    ''' other help handlers follow the same pattern.
    ''' </summary>
    Private Sub hlpElform_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpElform.Click
        Dim Filename, Data As String
        Dim FileNb As Short
        Dim X As Integer

        Filename = G_CurrentWorkingDirectory & "\elform.hlp"
        FileNb = FreeFile()
        FileOpen(FileNb, Filename, OpenMode.Input)
        X = LOF(FileNb)
        Data = InputString(FileNb, X)
        MsgBox(Data)
        FileClose(FileNb)
        grdPly.Focus()
    End Sub

    Private Sub hlpGoTo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpGoTo.Click
        Dim mess As String
        mess = "Go to further analyses once all ply data has been Saved and elastic properties have been Calculated."
        MsgBox(mess)
        grdPly.Focus()
    End Sub

    Private Sub hlpPlyEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hlpPlyEdit1.Click, hlpPlyEdit0.Click

        Dim Filename, Data As String
        Dim FileNb As Short
        Dim X As Integer

        Filename = G_CurrentWorkingDirectory & "\plyedit.hlp"
        FileNb = FreeFile()
        FileOpen(FileNb, Filename, OpenMode.Input)
        X = LOF(FileNb)
        Data = InputString(FileNb, X)
        MsgBox(Data)
        FileClose(FileNb)
        grdPly.Focus()
    End Sub

    Private Sub hlpChangeAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hlpChangeAll.Click
        Dim Filename, Data As String
        Dim FileNb As Short
        Dim X As Integer

        Filename = G_CurrentWorkingDirectory & "\changeall.hlp"
        FileNb = FreeFile()
        FileOpen(FileNb, Filename, OpenMode.Input)
        X = LOF(FileNb)
        Data = InputString(FileNb, X)
        MsgBox(Data)
        FileClose(FileNb)
        grdPly.Focus()
    End Sub


    Private Sub hlpInOpt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpInOpt.Click
        Dim Filename, Data As String
        Dim FileNb As Short
        Dim X As Integer

        Filename = G_CurrentWorkingDirectory & "\inopt.hlp"
        FileNb = FreeFile()
        FileOpen(FileNb, Filename, OpenMode.Input)
        X = LOF(FileNb)
        Data = InputString(FileNb, X)
        MsgBox(Data)
        FileClose(FileNb)
        grdPly.Focus()
    End Sub

    Private Sub hlpIntro_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpIntro.Click
        Dim Filename, Data As String
        Dim FileNb As Short
        Dim X As Integer

        Filename = G_CurrentWorkingDirectory & "\intro.hlp"
        FileNb = FreeFile()
        FileOpen(FileNb, Filename, OpenMode.Input)
        X = LOF(FileNb)
        Data = InputString(FileNb, X)
        MsgBox(Data)
        FileClose(FileNb)
        grdPly.Focus()
    End Sub

    Private Sub hlpLamEs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpLamEs.Click
        Dim Filename, Data As String
        Dim FileNb As Short
        Dim X As Integer

        Filename = G_CurrentWorkingDirectory & "\lames.hlp"
        FileNb = FreeFile()
        FileOpen(FileNb, Filename, OpenMode.Input)
        X = LOF(FileNb)
        Data = InputString(FileNb, X)
        MsgBox(Data)
        FileClose(FileNb)
        grdPly.Focus()

    End Sub

    Private Sub hlpPlyInp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpPlyInp.Click
        Dim Filename, Data As String
        Dim FileNb As Short
        Dim X As Integer

        Filename = G_CurrentWorkingDirectory & "\plyinp.hlp"
        FileNb = FreeFile()
        FileOpen(FileNb, Filename, OpenMode.Input)
        X = LOF(FileNb)
        Data = InputString(FileNb, X)
        MsgBox(Data)
        FileClose(FileNb)
        grdPly.Focus()

    End Sub

    Public Sub menuHelpAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub txtComments_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtComments.KeyPress
        Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))

        G_StatusDirty = True

        ' The limit is checked on the trimmed text before the key is added, so the text can end up
        ' one character over. Temp is Static, so the message shows once per form instance and
        ' later keys are dropped silently. Every keystroke sets G_StatusDirty, even a rejected
        ' one.
        If Len(Trim(txtComments.Text)) > 300 Then
            KeyAscii = 0
            Static Temp As Short
            If Temp = False Then
                MsgBox(" Comments can not be more than 300 characters. No more comments accepted.")
                Temp = True
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtCompositeName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCompositeName.KeyPress
        Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))

        G_StatusDirty = True

        ' This is the same rule with a 50-character limit.
        If Len(Trim(txtCompositeName.Text)) > 50 Then
            Static Temp As Short
            If Temp = False Then
                MsgBox(" The composite name can not be more than 50 characters. No more comments accepted.")
                Temp = True
            End If

            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtNumberOfPlies_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNumberOfPlies.Enter
        ' Remembers the count on entry. Val gives 0 for empty or non-numeric text.
        F_GFNumberofPlies = Val(txtNumberOfPlies.Text)
    End Sub

    Private Sub txtNumberOfPlies_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtNumberOfPlies.KeyPress
        Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))

        If KeyAscii = 8 Then 'backspace
        ElseIf KeyAscii = 13 Then
            ' Enter commits the value through the Leave handler and is swallowed, so no carriage
            ' return reaches the box.
            txtNumberOfPlies_Leave(txtNumberOfPlies, New System.EventArgs())
            F_GFNumberofPlies = Val(txtNumberOfPlies.Text)
            KeyAscii = 0
        ElseIf KeyAscii < Asc("0") Or KeyAscii > Asc("9") Then
            ' Only digits pass, so no sign or decimal point can be typed. Rejected keys still set
            ' G_StatusDirty.
            KeyAscii = 0
            G_StatusDirty = True
        Else
            G_StatusDirty = True
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

End Class
