''' <summary>
''' A child window of MDICSM where the user views and edits the Strength table of BrimelinDataSet in
''' a grid, then copies one row's values back to frmFailure. The Load handler fills the table
''' through StrengthTableAdapter and lays out the form and grid. Add and Delete change only the
''' in-memory data through StrengthBindingSource, and nothing reaches the database until Save calls
''' TableAdapterManager.UpdateAll. Take and Quit both close this form and show frmFailure again, and
''' neither of them writes to the database.
''' </summary>
Friend Class frmDbFail

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        Me.MdiParent = MDICSM
        ' Shows the parent form so that this child has a visible container to appear in.
        MDICSM.Show()
    End Sub

    Private Sub frmDbFail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the Strength rows into BrimelinDataSet, which is the same data set that Save later
        ' writes back.
        Me.StrengthTableAdapter.Fill(Me.BrimelinDataSet.Strength)
        MDICSM.Text = "Composite Composite Designer: Failure property database"
        Height = 650 : Width = 1000
        Me.MdiParent = MDICSM       'set to be child of mdi form

        'set column width of the DataGridView
        Me.EngConstDataGridView.Columns(0).Width = 0.25 * Me.EngConstDataGridView.Width
        ' Column 0 gets a quarter of the grid and columns 1 to 5 get 0.15 each, so 0.25 + 5 × 0.15
        ' = 1.0 of the width. For example, an 800-pixel grid gives 200 and then 120 for each other
        ' column. The width is only measured here, so the columns are not resized if the grid
        ' changes size later.
        Me.EngConstDataGridView.Columns(1).Width = 0.15 * Me.EngConstDataGridView.Width
        Me.EngConstDataGridView.Columns(2).Width = 0.15 * Me.EngConstDataGridView.Width
        Me.EngConstDataGridView.Columns(3).Width = 0.15 * Me.EngConstDataGridView.Width
        Me.EngConstDataGridView.Columns(4).Width = 0.15 * Me.EngConstDataGridView.Width
        Me.EngConstDataGridView.Columns(5).Width = 0.15 * Me.EngConstDataGridView.Width

        ' Removing the title, border and window buttons leaves Take and Quit as the form's own
        ' ways to close.
        Me.ControlBox = False : Me.Text = ""
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False : Me.MinimizeBox = False
    End Sub

    'adding material properties to the database
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If Me.EngConstDataGridView.Rows.Count > 0 Then
            ' Moving the current cell to the first row ends the edit of any other cell before the
            ' new row is added.
            Me.EngConstDataGridView.CurrentCell = EngConstDataGridView.Rows(0).Cells(0)
        End If
        Me.StrengthBindingSource.AddNew()
        Me.EngConstDataGridView.Focus()
    End Sub

    'deleting material from the database
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        ' With no rows there is nothing for RemoveCurrent to remove.
        If Me.StrengthBindingSource.Count = 0 Then
            'don't try to delete record if no records exist!
            Exit Sub
        ElseIf Me.Validate = True And Me.StrengthBindingSource IsNot Nothing Then
            Try
                ' Removes the row at the binding source's current position from the data set only,
                ' and the database changes only when Save runs.
                Me.StrengthBindingSource.RemoveCurrent()
                Me.StrengthBindingSource.EndEdit()
            Catch ex As Exception
                MsgBox("Record deletion failed - do you have write permission?")
            End Try
        End If

    End Sub

    'saving database changes (click)
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Validate returns False when a cell fails the CellValidating checks below, and then
        ' nothing is saved.
        If Me.Validate = True And Me.StrengthBindingSource IsNot Nothing Then
            'activate button click and save data into the database
            If MsgBox("Are you sure you want to change the database permanently?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Try
                    Me.Validate()
                    ' Commits the row still being edited into the data set, so that UpdateAll also
                    ' sends that row.
                    Me.StrengthBindingSource.EndEdit()
                    ' Sends the inserts, edits and deletions held in BrimelinDataSet to the
                    ' database.
                    Me.TableAdapterManager.UpdateAll(Me.BrimelinDataSet)
                    MsgBox("Database save successful")
                Catch ex As Exception
                    MsgBox("Database save failed - do you have write permission?")
                End Try
            End If
        End If
    End Sub

    'taking data row back to properties text boxes in main form
    Private Sub cmdTake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTake.Click

        ' Without a selected row there are no values to copy.
        If Me.EngConstDataGridView.CurrentRow Is Nothing Then
            Exit Sub
        End If

        'here we put the data in the relevant text boxes (cells 1 to 5) on the failure form
        frmFailure.txtStrength0.Text = Me.EngConstDataGridView.Rows(EngConstDataGridView.CurrentRow.Index).Cells(1).Value.ToString
        frmFailure.txtStrength1.Text = Me.EngConstDataGridView.Rows(EngConstDataGridView.CurrentRow.Index).Cells(2).Value.ToString
        frmFailure.txtStrength2.Text = Me.EngConstDataGridView.Rows(EngConstDataGridView.CurrentRow.Index).Cells(3).Value.ToString
        frmFailure.txtStrength3.Text = Me.EngConstDataGridView.Rows(EngConstDataGridView.CurrentRow.Index).Cells(4).Value.ToString
        frmFailure.txtStrength4.Text = Me.EngConstDataGridView.Rows(EngConstDataGridView.CurrentRow.Index).Cells(5).Value.ToString

        ' Closes this form and brings back the failure form, restoring the main window title it
        ' uses.
        Me.Close()
        frmFailure.Show()
        MDICSM.Text = "Composite Compressive Strength Modeller: Failure analysis"
    End Sub

    'deleting database changes and no save - used to quit without making alterations
    Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuit.Click
        ' Any edits made since the last Save are not sent to the database.
        Me.Close()
        frmFailure.Show()
        MDICSM.Text = "Composite Compressive Strength Modeller: Failure analysis"
    End Sub

    Private Sub EngConstDataGridView_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles EngConstDataGridView.CellValidating
        Dim Strength As Double
        Dim colindex As Short = e.ColumnIndex

        'validating content of name cell (column 0) in datagridview
        If colindex = 0 And String.IsNullOrEmpty(e.FormattedValue.ToString()) Then
            ' An empty name is rejected, and setting e.Cancel keeps the user in the cell until it
            ' is filled.
            MsgBox("Material name must not be empty. Please fill in the relevant cell.")
            e.Cancel = True
            Exit Sub
        End If

        'validating content of all other cells (column >0) in datagridview
        If colindex <> 0 And (Not Double.TryParse(e.FormattedValue.ToString(), Strength) OrElse Strength < 0) Then
            ' Every column except the name must parse as a Double that is 0 or more. For example,
            ' "12.5" and "0" are accepted, while "abc" and "-5" are rejected and keep focus in the
            ' cell.
            MsgBox("Material property must be a non-negative  number. Please fill in the relevant cell.")
            e.Cancel = True
        End If
    End Sub

    Private Sub EngConstDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EngConstDataGridView.CellEndEdit
        ' Clears any error text on the row once its cell edit has ended.
        Me.EngConstDataGridView.Rows(e.RowIndex).ErrorText = String.Empty
    End Sub

    Private Sub EngConstDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EngConstDataGridView.CellContentClick

    End Sub
End Class
