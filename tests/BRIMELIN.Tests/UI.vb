Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading
Imports BRIMELIN.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one STA thread that all tests share, with the program started as it starts
''' itself (MDICSM shown, frmElastic inside), and answers the message boxes the code shows.
''' </summary>
Module UI
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()
    Private ReadOnly Shown As New List(Of String)
    Private Reply As String = ""

    Private Function StartWorker() As Thread
        Dim T As New Thread(Sub()
                                For Each Job As Action In Work.GetConsumingEnumerable()
                                    Job()
                                Next
                            End Sub) With {.IsBackground = True}
        T.SetApartmentState(ApartmentState.STA)
        T.Start()
        Return T
    End Function

    ''' <summary>The program's My.Forms, whose default instances the forms use for each other.</summary>
    Public ReadOnly Property Forms As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    Public Sub Run(ByVal Body As Action)
        Dim Failure As Exception = Nothing
        Using Done As New ManualResetEventSlim
            Work.Add(Sub()
                         Dim Answer As New System.Windows.Forms.Timer With {.Interval = 20}
                         AddHandler Answer.Tick, AddressOf AnswerBoxes
                         Try
                             Shown.Clear()
                             Answer.Start()
                             ' Each test starts as a fresh process does, with every global at its default.
                             For Each Field In GetType(MATHS).GetFields(BindingFlags.Public Or BindingFlags.Static).Where(Function(F) Not F.IsLiteral)
                                 Field.SetValue(Nothing, If(Field.FieldType.IsValueType, Activator.CreateInstance(Field.FieldType), Nothing))
                             Next
                             Forms.MDICSM.Show()
                             Application.DoEvents()
                             Body()
                         Catch ex As Exception
                             Failure = ex
                         Finally
                             Forms.MDICSM.Close()
                             Forms.MDICSM = Nothing
                             Answer.Dispose()
                             Done.Set()
                         End Try
                     End Sub)
            Done.Wait()
        End Using
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>
    ''' Records the text of each message box or modal dialog that is open and closes it, clicking
    ''' the button named Reply where the box has one.
    ''' </summary>
    Private Sub AnswerBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Box.GetType.Name = "MessageBoxForm" Then
                Shown.Add(Box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box))
                Dim Buttons = Box.Controls.OfType(Of Button)()
                Dim Target As Button = If(Buttons.FirstOrDefault(Function(B) B.Text = Reply), Buttons.First())
                Target.PerformClick()
            ElseIf Box.Modal Then
                Shown.Add(Box.Text)
                Box.Close()
            End If
        Next
    End Sub

    ''' <summary>Runs Action, answering its message boxes with Reply; returns the messages it showed.</summary>
    Public Function Messages(ByVal Action As Action, Optional ByVal Reply As String = "") As List(Of String)
        Dim First As Integer = Shown.Count
        UI.Reply = Reply
        Action()
        UI.Reply = ""
        Return Shown.GetRange(First, Shown.Count - First)
    End Function

    ''' <summary>Raises KeyPress on a box as a key typed there does.</summary>
    Public Sub Press(ByVal Box As Control, ByVal Key As Char)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box, {New KeyPressEventArgs(Key)})
    End Sub

    ''' <summary>Clicks row Row of Grid, as a user's click on its first cell does.</summary>
    Public Sub ClickRow(ByVal Grid As DataGridView, ByVal Row As Integer)
        Grid.CurrentCell = Grid.Rows(Row).Cells(0)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(0, Row)})
    End Sub

End Module
