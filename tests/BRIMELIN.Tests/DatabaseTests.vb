Public Class DatabaseTests

    ''' <summary>Adds a record through the grid of a database screen, then saves it; returns the messages shown.</summary>
    Private Shared Function AddAndSave(ByVal Screen As Form, ByVal Grid As DataGridView, ParamArray Values() As Object) As List(Of String)
        Screen.Controls.OfType(Of Button).First(Function(B) B.Name = "cmdAdd").PerformClick()
        Dim Row As DataGridViewRow = Grid.Rows(Grid.Rows.Count - 1)
        For I As Integer = 0 To Values.Length - 1
            Row.Cells(I).Value = Values(I)
        Next
        Return Messages(Sub() Screen.Controls.OfType(Of Button).First(Function(B) B.Name = "cmdSave").PerformClick(), "Yes")
    End Function

    Private Shared Function Names(ByVal Grid As DataGridView) As String()
        Return (From R As DataGridViewRow In Grid.Rows Select CStr(R.Cells(0).Value)).ToArray()
    End Function

    <Fact>
    Public Sub ElasticRecordIsSavedTakenAndDeleted()
        Run(Sub()
                G_DatabaseName = IO.Path.GetTempFileName()
                Forms.frmElastic.cmdDatabase.PerformClick()
                Assert.Equal({"Are you sure you want to change the database permanently?", "Database save successful"},
                             AddAndSave(Forms.frmDbProperty, Forms.frmDbProperty.EngConstDataGridView, "T300/914", 140, 10, 0.31, 5))
                Forms.frmDbProperty.cmdQuit.PerformClick()
                Forms.frmElastic.cmdDatabase.PerformClick()
                With Forms.frmDbProperty
                    Assert.Equal({"T300/914"}, Names(.EngConstDataGridView))
                    .cmdTake.PerformClick()
                End With
                With Forms.frmElastic
                    Assert.Equal({"140", "10", "0.31", "5"}, {.txtPlyProperty0.Text, .txtPlyProperty1.Text, .txtPlyProperty2.Text, .txtPlyProperty3.Text})
                    .cmdDatabase.PerformClick()
                End With
                With Forms.frmDbProperty
                    .cmdDelete.PerformClick()
                    Messages(Sub() .cmdSave.PerformClick(), "Yes")
                    .cmdQuit.PerformClick()
                End With
                Forms.frmElastic.cmdDatabase.PerformClick()
                Assert.Empty(Names(Forms.frmDbProperty.EngConstDataGridView))
            End Sub)
    End Sub

    <Fact>
    Public Sub StrengthRecordIsSavedTakenAndDeleted()
        Run(Sub()
                G_DatabaseName = IO.Path.GetTempFileName()
                CrossPly()
                Forms.frmElastic.cmdFailure.PerformClick()
                Forms.frmFailure.cmdDatabase.PerformClick()
                Assert.Equal({"Are you sure you want to change the database permanently?", "Database save successful"},
                             AddAndSave(Forms.frmDbFail, Forms.frmDbFail.EngConstDataGridView, "AS4/3501-6", 2000, 1500, 60, 200, 90.5))
                Forms.frmDbFail.cmdQuit.PerformClick()
                Forms.frmFailure.cmdDatabase.PerformClick()
                With Forms.frmDbFail
                    Assert.Equal({"AS4/3501-6"}, Names(.EngConstDataGridView))
                    .cmdTake.PerformClick()
                End With
                With Forms.frmFailure
                    Assert.Equal({"2000", "1500", "60", "200", "90.5"}, {.txtStrength0.Text, .txtStrength1.Text, .txtStrength2.Text, .txtStrength3.Text, .txtStrength4.Text})
                    .cmdDatabase.PerformClick()
                End With
                With Forms.frmDbFail
                    .cmdDelete.PerformClick()
                    Messages(Sub() .cmdSave.PerformClick(), "Yes")
                    .cmdQuit.PerformClick()
                End With
                Forms.frmFailure.cmdDatabase.PerformClick()
                Assert.Empty(Names(Forms.frmDbFail.EngConstDataGridView))
            End Sub)
    End Sub

    <Fact>
    Public Sub NegativePropertyIsRefused()
        Run(Sub()
                G_DatabaseName = IO.Path.GetTempFileName()
                Forms.frmElastic.cmdDatabase.PerformClick()
                With Forms.frmDbProperty.EngConstDataGridView
                    AddAndSave(Forms.frmDbProperty, Forms.frmDbProperty.EngConstDataGridView, "T300/914", 140, 10, 0.31, 5)
                    .CurrentCell = .Rows(0).Cells(1)
                    .BeginEdit(True)
                    .EditingControl.Text = "-140"
                    Assert.Equal({"Material property must be a non-negative  number. Please fill in the relevant cell."},
                                 Messages(Sub() .CurrentCell = .Rows(0).Cells(2)))
                    Assert.Equal(1, .CurrentCell.ColumnIndex)
                    Assert.Equal(140.0, .Rows(0).Cells(1).Value)
                End With
            End Sub)
    End Sub

End Class
