''' <summary>
''' Round-trips records through two database screens: the ply property screen opened from the
''' elastic form and the strength screen opened from the failure form. SaveTakeAndDelete runs the
''' shared sequence. It adds and saves a record into a fresh temporary file, then reopens to see the
''' record persisted. It then takes the record into the form's boxes, deletes it, saves, and checks
''' the list is empty. The screen is fetched again through a Func after each open instead of being
''' held. A third test checks that a negative cell edit is refused in place.
''' </summary>
Public Class DatabaseTests

    ''' <summary>Clicks the button of a database screen that has the name Name.</summary>
    Private Shared Sub Click(ByVal Screen As Form, ByVal Name As String)
        CType(Screen.Controls(Name), Button).PerformClick()
    End Sub

    Private Shared Function Grid(ByVal Screen As Form) As DataGridView
        Return Screen.Controls("EngConstDataGridView")
    End Function

    ''' <summary>Adds a record through the grid of a database screen, then saves it; returns the messages shown.</summary>
    Private Shared Function AddAndSave(ByVal Screen As Form, ParamArray Record() As Object) As List(Of String)
        Click(Screen, "cmdAdd")
        ' The record is written into the last row, taken as the one cmdAdd appended, so Record(0)
        ' goes to the name column.
        Dim Row As DataGridViewRow = Grid(Screen).Rows(Grid(Screen).Rows.Count - 1)
        For I As Integer = 0 To Record.Length - 1
            Row.Cells(I).Value = Record(I)
        Next
        ' Yes is given as the reply to the save confirmation.
        Return Messages(Sub() Click(Screen, "cmdSave"), "Yes")
    End Function

    Private Shared Function Names(ByVal Screen As Form) As String()
        Return (From R As DataGridViewRow In Grid(Screen).Rows Select CStr(R.Cells(0).Value)).ToArray()
    End Function

    ''' <summary>
    ''' On the database screen that Open opens: adds and saves Record, finds it again after
    ''' reopening, takes it into Boxes, then deletes it and saves.
    ''' </summary>
    Private Shared Sub SaveTakeAndDelete(ByVal Open As Button, ByVal Screen As Func(Of Form), ByVal Record As Object(), ByVal Boxes As Func(Of String()))
        ' A new temporary file per test keeps records from other runs out of the list.
        G_DatabaseName = IO.Path.GetTempFileName()
        Open.PerformClick()
        Assert.Equal({"Are you sure you want to change the database permanently?", "Database save successful"}, AddAndSave(Screen(), Record))
        Click(Screen(), "cmdQuit")
        Open.PerformClick()
        Assert.Equal({Record(0)}, Names(Screen()))
        Click(Screen(), "cmdTake")
        ' Take fills the boxes from every field but the name, so the expected text is Record
        ' without its first element.
        Assert.Equal(Record.Skip(1).Select(Function(Value) CStr(Value)), Boxes())
        Open.PerformClick()
        Click(Screen(), "cmdDelete")
        Messages(Sub() Click(Screen(), "cmdSave"), "Yes")
        Click(Screen(), "cmdQuit")
        Open.PerformClick()
        Assert.Empty(Names(Screen()))
        ' With the list empty, Take leaves the database screen open.
        Click(Screen(), "cmdTake")
        Assert.True(Screen().Visible)
    End Sub

    <Fact>
    Public Sub ElasticRecordIsSavedTakenAndDeleted()
        Run(Sub()
                With Forms.frmElastic
                    SaveTakeAndDelete(.cmdDatabase, Function() Forms.frmDbProperty, {"T300/914", 140, 10, 0.31, 5},
                                      Function() {.txtPlyProperty0.Text, .txtPlyProperty1.Text, .txtPlyProperty2.Text, .txtPlyProperty3.Text})
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub StrengthRecordIsSavedTakenAndDeleted()
        Run(Sub()
                ' CrossPly builds a laminate before cmdFailure opens the failure form whose
                ' cmdDatabase is used.
                CrossPly()
                Forms.frmElastic.cmdFailure.PerformClick()
                With Forms.frmFailure
                    SaveTakeAndDelete(.cmdDatabase, Function() Forms.frmDbFail, {"AS4/3501-6", 2000, 1500, 60, 200, 90.5},
                                      Function() {.txtStrength0.Text, .txtStrength1.Text, .txtStrength2.Text, .txtStrength3.Text, .txtStrength4.Text})
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub NegativePropertyIsRefused()
        Run(Sub()
                G_DatabaseName = IO.Path.GetTempFileName()
                Forms.frmElastic.cmdDatabase.PerformClick()
                AddAndSave(Forms.frmDbProperty, "T300/914", 140, 10, 0.31, 5)
                With Forms.frmDbProperty.EngConstDataGridView
                    .CurrentCell = .Rows(0).Cells(1)
                    .BeginEdit(True)
                    .EditingControl.Text = "-140"
                    ' Moving off the edited cell triggers the check. The current cell stays on
                    ' column 1 and the stored value keeps 140.
                    Assert.Equal({"Material property must be a non-negative  number. Please fill in the relevant cell."},
                                 Messages(Sub() .CurrentCell = .Rows(0).Cells(2)))
                    Assert.Equal(1, .CurrentCell.ColumnIndex)
                    Assert.Equal(140.0, .Rows(0).Cells(1).Value)
                End With
            End Sub)
    End Sub

End Class
