Imports System.IO
Imports System.IO.Compression

''' <summary>
''' The Updater against the update server stand-in, reached through http_proxy as the README says.
''' </summary>
Public Class UpdaterTests
    Implements IDisposable

    ''' <summary>
    ''' The installed version the Updater reads, beside the test host; the constructor resets it to
    ''' 1.0.0 before each test.
    ''' </summary>
    Private ReadOnly Ver As String = Path.Combine(Application.StartupPath, "update", "update.ver")

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this runs before each one; the shared data
    ''' folder is made in case no install has left it.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Path.GetDirectoryName(Ver))
        File.WriteAllText(Ver, "1.0.0")
        Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "DalmeNex Corporation", "Multi Copy"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Removes the file the update test extracts, so it doesn't linger into other tests.
        File.Delete(Path.Combine(Application.StartupPath, "ReadMe.txt"))
    End Sub

    Private Shared Function GetInfo(ByVal Latest As String) As Updater.Main
        ' The served text is the latest version; Harness.Serve starts the server on first use.
        Harness.Serve("update.ver", Text.Encoding.ASCII.GetBytes(Latest))
        Dim Form As New Updater.Main
        Form.Show()
        ' The worker may touch the form's controls only through the form's thread.
        Control.CheckForIllegalCrossThreadCalls = True
        Try
            Press(Form.BGetInfo, Form.BG1)
        Finally
            ' Reset in Finally because the flag is process-wide and other tests run with it off.
            Control.CheckForIllegalCrossThreadCalls = False
        End Try
        Return Form
    End Function

    ''' <summary>
    ''' Presses Button and lets the worker that it starts finish, its dialogs answered, for up to 30 s.
    ''' </summary>
    Private Shared Sub Press(ByVal Button As Button, ByVal Worker As ComponentModel.BackgroundWorker)
        Button.PerformClick()
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        ' Pumps at least once, then until the worker is done or 30 s pass; the caller's asserts
        ' follow either way.
        Do
            Ui.Pump(50)
        Loop While Worker.IsBusy And Watch.ElapsedMilliseconds < 30000
    End Sub

    <Fact>
    Public Sub StartShowsTheInstalledVersion()
        Ui.Run(Sub()
                   Dim Form As New Updater.Main
                   Form.Show()
                   Assert.Contains("Current Version: 1.0.0", Form.LInfo.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartWithoutTheVersionFileEnds()
        ' Deleted under Harness.Bin, the startup folder of the separate process that Exits runs;
        ' an empty button name presses nothing, so only the start can end it with 0.
        File.Delete(Path.Combine(Harness.Bin, "update", "update.ver"))
        Assert.Equal(0, Harness.Exits("Updater.Main, Updater", ""))
    End Sub

    <Fact>
    Public Sub GetInfoShowsTheServedVersionAndEnablesUpdate()
        Ui.Run(Sub()
                   Dim Form As Updater.Main = GetInfo("1.0.1")
                   Assert.EndsWith("Latest Version: 1.0.1", Form.LInfo.Text)
                   Assert.True(Form.BUpdate.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateClosesMultiCopyUnzipsTheServedUpdateAndRecordsTheVersion()
        Dim Upd As New MemoryStream
        ' The archive is closed before ToArray so its directory is written out; ToArray still
        ' works on the closed MemoryStream.
        Using Zip As New ZipArchive(Upd, ZipArchiveMode.Create)
            Using W As New StreamWriter(Zip.CreateEntry("ReadMe.txt").Open())
                W.Write("new")
            End Using
        End Using
        Harness.Serve("update.upd", Upd.ToArray())
        MultiCopyTests.Store("FirstRun", "False")
        ' Served 1.0.10 against installed 1.0.9: compared as text, 1.0.10 would sort first, so the
        ' update goes ahead only if the versions are compared by number.
        File.WriteAllText(Ver, "1.0.9")
        ' Started so the update has a running program to close; WaitForExit checks that it ended
        ' within 10 s.
        Dim Running As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Harness.Bin, "Multi Copy.exe") & """") With {.UseShellExecute = False})
        Try
            Ui.Run(Sub()
                       Dim Form As Updater.Main = GetInfo("1.0.10")
                       ' The first dialog is answered Yes, then an OK handler is queued; its
                       ' open-forms snapshot still holds the first dialog, since the reply is only
                       ' posted, so the second dialog is the one it takes.
                       Ui.OnDialog(Sub(F)
                                       Ui.Reply(DialogResult.Yes)(F)
                                       Ui.OnDialog(Ui.Reply(DialogResult.OK))
                                   End Sub)
                       Press(Form.BUpdate, Form.BG2)
                   End Sub)
            Assert.True(Running.WaitForExit(10000))
        Finally
            ' Killed in Finally so a failing test leaves no program behind.
            If Not Running.HasExited Then Running.Kill()
        End Try
        Assert.Equal("new", File.ReadAllText(Path.Combine(Application.StartupPath, "ReadMe.txt")))
        Assert.Equal("1.0.10", File.ReadAllText(Ver))
    End Sub

    <Fact>
    Public Sub UpdateWithTheSameVersionSaysUpToDate()
        Ui.Run(Sub()
                   ' The served version equals the installed 1.0.0, so the message says up to
                   ' date.
                   Dim Form As Updater.Main = GetInfo("1.0.0")
                   Ui.OnDialog(Ui.Reply(DialogResult.OK))
                   Press(Form.BUpdate, Form.BG2)
               End Sub)
        Assert.Contains("up to date", Ui.Shown)
    End Sub

    <Fact>
    Public Sub CancelEnds()
        Assert.Equal(0, Harness.Exits("Updater.Main, Updater", "BCancel"))
    End Sub
End Class
