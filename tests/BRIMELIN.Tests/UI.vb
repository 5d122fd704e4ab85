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
                         Try
                             G_SetScalorToZero()
                             G_DataFormat = 0
                             Forms.MDICSM.Show()
                             Application.DoEvents()
                             Body()
                         Catch ex As Exception
                             Failure = ex
                         Finally
                             Forms.MDICSM.Close()
                             Forms.MDICSM = Nothing
                             Done.Set()
                         End Try
                     End Sub)
            Done.Wait()
        End Using
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>
    ''' Runs Action and answers each message box it shows by clicking Reply ("OK", "Yes" or "No");
    ''' returns the messages in the order shown.
    ''' </summary>
    Public Function Messages(ByVal Action As Action, Optional ByVal Reply As String = "") As List(Of String)
        Dim Shown As New List(Of String)
        Using Answer As New System.Windows.Forms.Timer With {.Interval = 20}
            AddHandler Answer.Tick, Sub()
                                        For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
                                            If Box.GetType.Name = "MessageBoxForm" Then
                                                Shown.Add(Box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box))
                                                Box.Controls.OfType(Of Button).First(Function(B) Reply = "" OrElse B.Text = Reply).PerformClick()
                                            ElseIf Box.Modal Then
                                                Shown.Add(Box.Text)
                                                Box.Close()
                                            End If
                                        Next
                                    End Sub
            Answer.Start()
            Action()
        End Using
        Return Shown
    End Function

End Module
