''' <summary>
''' A child form inside MDICSM that loads the EngConst table of BrimelinDataSet into a grid for
''' adding, deleting and editing material rows. Cell validation checks each edit as it is made.
''' Changes stay in the dataset until Save confirms and calls TableAdapterManager.UpdateAll. Take
''' copies the current row's four property columns into frmElastic's ply property textboxes and
''' returns to that form. Quit returns to it without copying.
''' </summary>
Friend Class frmDbProperty
#Region "Window handling"
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Showing MDICSM right after assigning it as parent makes the container window visible
        ' before this child form is shown.
        Me.MdiParent = MDICSM
        MDICSM.Show()
    End Sub

    Private Sub frmDbProperty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Filling the table before the columns are sized means the grid shows the database
        ' contents each time the form loads.
        Me.EngConstTableAdapter.Fill(Me.BrimelinDataSet.EngConst)

        MDICSM.Text = "Composite Composite Designer: Elastic property database"

        Me.Height = 650
        Me.Width = 1000

        Me.MdiParent = MDICSM
        ' Column widths are fractions of the grid width. The name column gets 0.25 and each of the
        ' four property columns gets 0.1875, summing to 1.0. An 800-pixel grid gives 200 pixels
        ' for the name and 150 for each property.
        EngConstDataGridView.Columns(0).Width = 0.25 * EngConstDataGridView.Width
        EngConstDataGridView.Columns(1).Width = 0.1875 * EngConstDataGridView.Width
        EngConstDataGridView.Columns(2).Width = 0.1875 * EngConstDataGridView.Width
        EngConstDataGridView.Columns(3).Width = 0.1875 * EngConstDataGridView.Width
        EngConstDataGridView.Columns(4).Width = 0.1875 * EngConstDataGridView.Width

        'disable titlebar
        Me.ControlBox = False
        Me.Text = ""
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
    End Sub
#End Region

#Region "Handling data changes"

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        ' Moving the current cell to row 0 first takes focus off any row being edited, so its cell
        ' validation runs. AddNew then appends a blank row, which becomes the current item.
        If Me.EngConstDataGridView.Rows.Count > 0 Then
            Me.EngConstDataGridView.CurrentCell = Me.EngConstDataGridView.Rows(0).Cells(0)
        End If
        EngConstBindingSource.AddNew()
        EngConstDataGridView.Focus()

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        ' With no rows there is no current item, and RemoveCurrent would throw, so the handler
        ' returns early.
        If EngConstBindingSource.Count = 0 Then
            Exit Sub
        End If
        ' Deletion proceeds only if Validate succeeds. The removal affects only the dataset until
        ' Save writes it with UpdateAll.
        If Me.Validate() And EngConstBindingSource IsNot Nothing Then
            Try
                ' Remove the current row from the BindingSource.
                EngConstBindingSource.RemoveCurrent()
                EngConstBindingSource.EndEdit()

            Catch ex As Exception
                MsgBox("Record deletion failed - do you have write permission?")
            End Try
        End If

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        If Me.Validate() And EngConstBindingSource IsNot Nothing Then
            ' Nothing reaches the database unless the user answers Yes.
            If MsgBox("Are you sure you want to change the database permanently?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Try
                    Me.Validate()
                    ' EndEdit commits the row still in edit into BrimelinDataSet. UpdateAll can
                    ' then send its insert, update or delete along with the other pending changes.
                    EngConstBindingSource.EndEdit()
                    Me.TableAdapterManager.UpdateAll(Me.BrimelinDataSet)

                    MsgBox("Database save successful")
                Catch ex As Exception
                    MsgBox("Database save failed - do you have write permission?")
                End Try
            End If
        End If
    End Sub

    Private Sub cmdTake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTake.Click
        If EngConstDataGridView.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' Grid columns 1 to 4 map in order to txtPlyProperty0 to txtPlyProperty3. A DBNull cell
        ' becomes an empty string.
        frmElastic.txtPlyProperty0.Text = EngConstDataGridView.Rows(EngConstDataGridView.CurrentRow.Index).Cells(1).Value.ToString
        frmElastic.txtPlyProperty1.Text = EngConstDataGridView.Rows(EngConstDataGridView.CurrentRow.Index).Cells(2).Value.ToString
        frmElastic.txtPlyProperty2.Text = EngConstDataGridView.Rows(EngConstDataGridView.CurrentRow.Index).Cells(3).Value.ToString
        frmElastic.txtPlyProperty3.Text = EngConstDataGridView.Rows(EngConstDataGridView.CurrentRow.Index).Cells(4).Value.ToString
        ' This form closes before frmElastic is shown and refreshed with the copied values, and
        ' the parent caption is set back to the analysis title.
        Me.Close()
        frmElastic.Show()
        frmElastic.Form_Refresh()
        MDICSM.Text = "Composite Compressive Strength Modeller: Geometry and elastic analysis"
    End Sub

    Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuit.Click
        ' Grid edits that were not saved are not written to the database when leaving this way.
        Me.Close()
        frmElastic.Show()
        frmElastic.Form_Refresh()
        MDICSM.Text = "Composite Compressive Strength Modeller: Geometry and elastic analysis"
    End Sub

    Private Sub EngConstDataGridView_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles EngConstDataGridView.CellValidating
        ' Column 0 is the material name and must not be empty. Every other column must parse as a
        ' Double of zero or more, so "-1" and "abc" are rejected while "0" and "2.5" pass. Setting
        ' e.Cancel keeps the user in the cell.
        Dim theColumn As Int16 = e.ColumnIndex

        If theColumn = 0 And String.IsNullOrEmpty(e.FormattedValue.ToString()) Then
            ' Retain focus in the edited cell.
            MsgBox("Material name must not be empty. Please fill in the relevant cell.")
            e.Cancel = True
        Else
            Dim num1 As Double
            ' Confirm that the textbox value in a cell is numeric.
            If Not (theColumn = 0) And (Not Double.TryParse(e.FormattedValue.ToString(), num1) OrElse num1 < 0) Then
                ' Retain focus in the edited cell.
                MsgBox("Material property must be a non-negative  number. Please fill in the relevant cell.")
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub EngConstDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EngConstDataGridView.CellEndEdit
        ' Clear the row error in case the user presses ESC.   
        EngConstDataGridView.Rows(e.RowIndex).ErrorText = String.Empty
    End Sub

#End Region

End Class
