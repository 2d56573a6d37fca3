Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the programs' forms in the test process: each test body on a thread of its own, which
''' gets its own default forms (My.Forms), with the messages pumped and the dialogs answered.
''' </summary>
Friend Module Ui
    Sub Run(ByVal Body As Action)
        Dim Failure As Exception = Nothing
        Dim T As New Thread(Sub()
                                Try
                                    Body()
                                Catch ex As Exception
                                    Failure = ex
                                End Try
                            End Sub)
        T.SetApartmentState(ApartmentState.STA)
        T.IsBackground = True
        T.Start()
        ' A dialog that nobody answers would hold the thread for good.
        If Not T.Join(60000) Then Throw New TimeoutException("The forms did not finish within a minute.")
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>
    ''' Lets timers, hooks and page switches run for a while.
    ''' </summary>
    Sub Pump(ByVal Milliseconds As Integer)
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Do While Watch.ElapsedMilliseconds < Milliseconds
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Hands the next modal dialog (a message box, or one of the programs' own) to Answer, which
    ''' closes it; its text is kept in Shown.
    ''' </summary>
    Sub OnDialog(ByVal Answer As Action(Of Form))
        Dim Poll As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Poll.Tick, Sub()
                                  For Each F As Form In Application.OpenForms
                                      If F.Modal AndAlso F.Visible Then
                                          Poll.Stop()
                                          Shown = String.Join(" ", F.Controls.Cast(Of Control).Select(Function(C) C.Text))
                                          Answer(F)
                                          Exit For
                                      End If
                                  Next
                              End Sub
        Poll.Start()
    End Sub

    Public Shown As String

    Function Reply(ByVal Result As DialogResult) As Action(Of Form)
        Return Sub(F) F.DialogResult = Result
    End Function
End Module
