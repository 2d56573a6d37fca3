Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the programs' forms in the test process, all on one thread with a message loop, as Mono's
''' WinForms keeps one synchronization context; dialogs are answered as they come.
''' </summary>
Friend Module Ui
    Private Invoker As Control

    Sub Run(ByVal Body As Action)
        If Invoker Is Nothing Then
            Dim Ready As New ManualResetEvent(False)
            Dim Refused As Exception = Nothing
            Dim T As New Thread(Sub()
                                    Try
                                        Dim Made As New Control
                                        Made.CreateControl()
                                        Invoker = Made
                                    Catch ex As Exception
                                        Refused = ex
                                    Finally
                                        Ready.Set()
                                    End Try
                                    If Invoker IsNot Nothing Then Application.Run()
                                End Sub)
            T.SetApartmentState(ApartmentState.STA)
            T.IsBackground = True
            T.Start()
            Ready.WaitOne()
            If Invoker Is Nothing Then Throw New InvalidOperationException("No window could be made: is DISPLAY set?", Refused)
        End If
        Dim Failure As Exception = Nothing
        Dim Done As New ManualResetEvent(False)
        Invoker.BeginInvoke(New MethodInvoker(Sub()
                                                  Try
                                                      Body()
                                                  Catch ex As Exception
                                                      Failure = ex
                                                  End Try
                                                  Done.Set()
                                              End Sub))
        ' A dialog that nobody answers would hold the thread for good; the message names it.
        If Not Done.WaitOne(60000) Then
            Dim Waiting As String = ""
            Invoker.BeginInvoke(New MethodInvoker(Sub() Waiting = String.Join("; ", Application.OpenForms.Cast(Of Form).Where(Function(F) F.Modal AndAlso F.Visible).Select(AddressOf Describe)))).AsyncWaitHandle.WaitOne(2000)
            Throw New TimeoutException("The forms did not finish within a minute; open dialogs: " & Waiting)
        End If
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
    ''' closes it; its text is kept in Shown. One left open by an earlier test is not taken.
    ''' </summary>
    Sub OnDialog(ByVal Answer As Action(Of Form))
        Dim Poll As New System.Windows.Forms.Timer With {.Interval = 50}
        Dim Before As Form() = Application.OpenForms.Cast(Of Form).ToArray()
        AddHandler Poll.Tick, Sub()
                                  For Each F As Form In Application.OpenForms.Cast(Of Form).Reverse()
                                      If F.Modal AndAlso F.Visible AndAlso Not Before.Contains(F) Then
                                          Poll.Stop()
                                          Shown = Describe(F)
                                          Answer(F)
                                          Exit For
                                      End If
                                  Next
                              End Sub
        Poll.Start()
    End Sub

    Private Function Describe(ByVal F As Form) As String
        ' Mono's message box draws its text itself, from this field.
        Dim Text As Reflection.FieldInfo = F.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(Text Is Nothing, String.Join(" ", F.Controls.Cast(Of Control).Select(Function(C) C.Text)), CStr(Text.GetValue(F)))
    End Function

    Public Shown As String

    Function Reply(ByVal Result As DialogResult) As Action(Of Form)
        ' Set on the dialog's own thread: the programs also ask from their background workers.
        Return Sub(F) F.BeginInvoke(New MethodInvoker(Sub() F.DialogResult = Result))
    End Function
End Module

''' <summary>
''' The buttons that end the program (End stops the whole process) are pressed in a process of
''' their own: Tests.exe TYPE BUTTON [ANSWER] shows the form or page TYPE, answers its message box
''' with ANSWER and presses BUTTON; it exits with 0 through End, or with 3 when nothing ended it.
''' Exits(...) runs it and gives its exit code.
''' </summary>
Friend Module Harness
    ''' <summary>
    ''' The tests' own folder, beside the programs; Application.StartupPath is the test host's.
    ''' </summary>
    Public ReadOnly Bin As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)

    <STAThread>
    Function Main(ByVal Args As String()) As Integer
        Dim Shown As Control = CType(Activator.CreateInstance(Type.GetType(Args(0), True)), Control)
        Dim Host As Form = TryCast(Shown, Form)
        If Host Is Nothing Then
            Host = New Form With {.ClientSize = Shown.Size}
            Host.Controls.Add(Shown)
        End If
        Ui.OnDialog(Ui.Reply(If(Args.Length > 2, CType([Enum].Parse(GetType(DialogResult), Args(2)), DialogResult), DialogResult.OK)))
        Host.Show()
        If Args(1) <> "" Then CallByName(Shown.GetType().GetProperty(Args(1), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Shown), "PerformClick", CallType.Method)
        Ui.Pump(1500)
        ' A slow machine may show the dialog to answer later; what follows the answer gets a second.
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Do While Args.Length > 2 AndAlso Ui.Shown Is Nothing AndAlso Watch.ElapsedMilliseconds < 20000
            Ui.Pump(100)
        Loop
        If Args.Length > 2 Then Ui.Pump(1000)
        Return 3
    End Function

    Private Server As Process
    Public ReadOnly Served As String = IO.Path.Combine(IO.Path.GetTempPath(), "multicopy-served")

    ''' <summary>
    ''' Puts a file in the folder that the update server stand-in serves, on 127.0.0.1:18731,
    ''' where http_proxy sends the programs' requests.
    ''' </summary>
    Sub Serve(ByVal Name As String, ByVal Content As Byte())
        IO.Directory.CreateDirectory(Served)
        IO.File.WriteAllBytes(IO.Path.Combine(Served, Name), Content)
        If Server Is Nothing Then
            Server = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(Bin, "UpdateServer.exe") & """ """ & Served & """ 18731") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Server.Kill()
            Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:18731")
            ' It listens once it says so; the requests it prints after are drained.
            Server.StandardOutput.ReadLine()
            Call New Thread(Sub() Server.StandardOutput.ReadToEnd()) With {.IsBackground = True}.Start()
        End If
    End Sub

    ''' <summary>
    ''' The processes whose command line holds Text, such as the programs that a test started.
    ''' </summary>
    Function Started(ByVal Text As String) As Integer()
        Return IO.Directory.GetDirectories("/proc").Where(Function(D) IO.Path.GetFileName(D).All(AddressOf Char.IsDigit)) _
            .Where(Function(D)
                       Try
                           Return IO.File.ReadAllText(IO.Path.Combine(D, "cmdline")).Contains(Text)
                       Catch
                           Return False
                       End Try
                   End Function).Select(Function(D) CInt(IO.Path.GetFileName(D))).ToArray()
    End Function

    Function Exits(ByVal ParamArray Args As String()) As Integer
        Dim Start As New ProcessStartInfo("mono", """" & IO.Path.Combine(Bin, "Tests.exe") & """ " & String.Join(" ", Args.Select(Function(A) """" & A & """"))) With {.UseShellExecute = False}
        Using P As Process = Process.Start(Start)
            If Not P.WaitForExit(30000) Then P.Kill()
            Return If(P.HasExited, P.ExitCode, -1)
        End Using
    End Function
End Module
