Imports System.IO
Imports System.IO.Compression
Imports Microsoft.Win32

''' <summary>
''' Setup's wizard and compact form as the start opens them, installing from data.rar beside the
''' program (here the test host) with the Unrar.exe stand-in, into a folder under /tmp.
''' </summary>
Public Class SetupTests
    ''' <summary>
    ''' Install folder under the temp folder; Prepare deletes it, so no test sees an earlier
    ''' install, and the uninstall tests reuse it.
    ''' </summary>
    Friend Shared ReadOnly Dest As String = Path.Combine(Path.GetTempPath(), "multicopy-install")
    Friend Shared ReadOnly Data As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "DalmeNex Corporation", "Multi Copy")
    ''' <summary>
    ''' Desktop, applications-menu and Quick Launch, in the order of the DesktopShortcut,
    ''' StartMenuShortcut and QuickLaunchShortcut values the tests compare them with.
    ''' </summary>
    Friend Shared ReadOnly Shortcuts As String() = {
        Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "Multi Copy.lnk"),
        Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "applications", "Multi Copy.lnk"),
        Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft", "Internet Explorer", "Quick Launch", "Multi Copy.lnk")}
    Private Const UninstallKey As String = "Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy\"

    ''' <summary>
    ''' Lays data.rar (a zip, as the packing script makes it) and Unrar.exe beside Setup, and clears
    ''' what an earlier install left.
    ''' </summary>
    Friend Shared Sub Prepare(ByVal WithData As Boolean)
        ' Clearing first means every file, key value and shortcut a test finds comes from its own
        ' install; File.Delete does nothing for a shortcut that isn't there.
        If Directory.Exists(Dest) Then Directory.Delete(Dest, True)
        If Directory.Exists(Data) Then Directory.Delete(Data, True)
        Array.ForEach(Shortcuts, AddressOf File.Delete)
        ' The file goes beside the test host, not in Harness.Bin; it is deleted so WithData False
        ' leaves no data file at all, the case reported as "Data file doesn't exists."
        Dim Rar As String = Path.Combine(Application.StartupPath, "data.rar")
        File.Delete(Rar)
        If WithData Then
            Using Zip As ZipArchive = ZipFile.Open(Rar, ZipArchiveMode.Create)
                ' Each entry holds its own name as text, enough for asserts that only check where
                ' files land.
                For Each Name As String In {"Multi Copy.exe", "Uninstall.exe", "update/update.ver"}
                    Using W As New StreamWriter(Zip.CreateEntry(Name).Open())
                        W.Write(Name)
                    End Using
                Next
            End Using
        End If
        ' Overwritten on each call and copied even without data, so a missing data file, not a
        ' missing extractor, is what fails.
        File.Copy(Path.Combine(Harness.Bin, "Unrar.exe"), Path.Combine(Application.StartupPath, "Unrar.exe"), True)
    End Sub

    ''' <summary>
    ''' Installs as Compact does, through Setup.Install.
    ''' </summary>
    Friend Shared Function Install(ByVal Folder As String, ByVal Quick As Boolean) As String
        Dim Status As String = "", Err As String = ""
        ' Runs on the UI thread, as Install takes a ProgressBar and a Timer (fresh, never shown);
        ' Install fills Err with its failure text and leaves it empty on success, and Quick
        ' decides the Quick Launch shortcut.
        Ui.Run(Sub() Call New Global.Setup.Setup().Install(Folder, Status, Err, True, True, Quick, New ProgressBar, New Timer))
        Return Err
    End Function

    ''' <summary>
    ''' Gives Nothing when the key is absent, so tests after an uninstall can assert Null.
    ''' </summary>
    Friend Shared Function UninstallValue(ByVal Name As String) As Object
        Using Key As RegistryKey = Registry.LocalMachine.OpenSubKey(UninstallKey)
            Return If(Key Is Nothing, Nothing, Key.GetValue(Name))
        End Using
    End Function

    Private Shared Function Wizard() As Global.Setup.Wizard
        ' Assigning Nothing disposes the My.Forms default instance and the next read builds a new
        ' one, so each test gets fresh pages.
        Global.Setup.My.MyProject.Forms.Wizard = Nothing
        Dim Form As Global.Setup.Wizard = Global.Setup.My.MyProject.Forms.Wizard
        Form.Show()
        Return Form
    End Function

    <Fact>
    Public Sub StartOpensTheWizardOnceAlwaysWasCheckedElseAsks()
        ' Queues the answer for the start's question (None queues nothing), runs the protected
        ' OnCreateMainForm by reflection and reads MainForm from the base class that declares it.
        Dim MainForm As Func(Of DialogResult, Form) =
            Function(Answer)
                Dim Made As Form = Nothing
                Ui.Run(Sub()
                           Dim App As New Global.Setup.My.MyApplication
                           If Answer <> DialogResult.None Then Ui.OnDialog(Ui.Reply(Answer))
                           Dim Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                           App.GetType().GetMethod("OnCreateMainForm", Flags).Invoke(App, Nothing)
                           Made = CType(GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Flags).GetValue(App), Form)
                       End Sub)
                Return Made
            End Function
        ' Trace: with Yes the start opens the wizard without asking; with No it asks, and No gives
        ' the compact form while Yes gives the wizard.
        SaveSetting("DalmeNex Install Now", "Mode", "Wizard", "Yes")
        Assert.IsType(Of Global.Setup.Wizard)(MainForm(DialogResult.None))
        SaveSetting("DalmeNex Install Now", "Mode", "Wizard", "No")
        Assert.IsType(Of Global.Setup.Compact)(MainForm(DialogResult.No))
        Assert.IsType(Of Global.Setup.Wizard)(MainForm(DialogResult.Yes))
    End Sub

    <Fact>
    Public Sub WizardWalksThePagesAndInstalls()
        Prepare(True)
        Ui.Run(Sub()
                   Dim Form As Global.Setup.Wizard = Wizard()
                   Form.Page1.CheckBox1.Checked = True
                   Form.Page1.BNext.PerformClick()
                   Assert.True(Form.Page2.Visible)
                   ' Next starts disabled on the license page and the walk goes on only after
                   ' RadioButton1 is checked; Back and then Next must return to that page and get
                   ' past it again.
                   Assert.False(Form.Page2.BNext.Enabled)
                   Assert.Contains("License Agreement", Form.Page2.R.Text)
                   Form.Page2.RadioButton1.Checked = True
                   Form.Page2.BNext.PerformClick()
                   Form.Page3.BBack.PerformClick()
                   Assert.True(Form.Page2.Visible)
                   Form.Page2.BNext.PerformClick()
                   ' Typed without a trailing backslash; DestPath is expected with exactly one.
                   Form.Page3.TextBox1.Text = Dest
                   Form.Page3.BNext.PerformClick()
                   ' This is what leaves QuickLaunchShortcut at "0" and the third shortcut missing
                   ' in the asserts below.
                   Form.Page4.CheckBox3.Checked = False
                   Form.Page4.BNext.PerformClick()
                   Form.Page5.BInstall.PerformClick()
                   ' The install goes on only while messages are pumped; 1.5 s lets Page7 show
                   ' while Page8 stays hidden.
                   Ui.Pump(1500)
                   Assert.True(Form.Page7.Visible)
                   Assert.False(Form.Page8.Visible)
               End Sub)
        ' After a walk with Page1's CheckBox1 checked, the mode reads Yes, the value that opens
        ' the wizard without asking.
        Assert.Equal("Yes", GetSetting("DalmeNex Install Now", "Mode", "Wizard"))
        Assert.True(File.Exists(Path.Combine(Dest, "Multi Copy.exe")))
        ' Uninstall.exe goes to the shared data folder instead, with the extractor and the
        ' archive.
        Assert.False(File.Exists(Path.Combine(Dest, "Uninstall.exe")))
        Assert.Equal({True, True, True}, {"Uninstall.exe", "Unrar.exe", "data.rar"}.Select(Function(N) File.Exists(Path.Combine(Data, N))))
        Assert.Equal(Dest & "\", UninstallValue("DestPath"))
        Assert.Equal({"1", "1", "0"}, {UninstallValue("DesktopShortcut"), UninstallValue("StartMenuShortcut"), UninstallValue("QuickLaunchShortcut")})
        Assert.Equal({True, True, False}, Shortcuts.Select(AddressOf File.Exists))
        ' A text file with an Exec=mono line and a forward-slash path, though it is named .lnk.
        Assert.Contains("Exec=mono """ & Dest & "/Multi Copy.exe""", File.ReadAllText(Shortcuts(0)))
        Using Settings As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\DalmeNex Co.\Multi Copy\")
            Assert.Equal({"True", "0"}, {Settings.GetValue("FirstRun"), Settings.GetValue("Linefeeds")})
        End Using
    End Sub

    <Fact>
    Public Sub MissingDataShowsTheErrorsPageInFrontAndBrokenDataFails()
        Prepare(False)
        Ui.Run(Sub()
                   Dim Form As Global.Setup.Wizard = Wizard()
                   ' Skips the walk: with Dest set and Page6 shown, pumping lets the install start
                   ' and fail, since Prepare(False) left no data.
                   Form.Dest = Dest
                   Form.Page1.Visible = False
                   Form.Page6.Visible = True
                   Ui.Pump(1000)
                   Assert.True(Form.Page8.Visible)
                   ' A lower child index is nearer the front, so the error page covers the finish
                   ' page.
                   Assert.True(Form.Controls.GetChildIndex(Form.Page8) < Form.Controls.GetChildIndex(Form.Page7))
                   Assert.Equal("Data file doesn't exists.", Form.Page8.R.Text)
               End Sub)
        Prepare(True)
        ' The file exists but isn't an archive, so it passes the existence check and fails in
        ' extraction.
        File.WriteAllText(Path.Combine(Application.StartupPath, "data.rar"), "not an archive")
        Assert.Equal("Data file couldn't be extracted.", Install(Dest, False))
    End Sub

    <Fact>
    Public Sub InstallKeepsOneBackslashOnTheFolder()
        Prepare(True)
        ' DestPath keeps one backslash whether or not one is given; Quick True sets the value "1"
        ' and makes the third shortcut.
        Assert.Equal("", Install(Dest & "\", True))
        Assert.Equal(Dest & "\", UninstallValue("DestPath"))
        Assert.True(File.Exists(Path.Combine(Dest, "Multi Copy.exe")))
        Assert.Equal("1", UninstallValue("QuickLaunchShortcut"))
        Assert.True(File.Exists(Shortcuts(2)))
    End Sub

    <Fact>
    Public Sub CompactInstallsAndReportsAFailure()
        Prepare(True)
        Ui.Run(Sub()
                   Global.Setup.My.MyProject.Forms.Compact = Nothing
                   Dim Form As Global.Setup.Compact = Global.Setup.My.MyProject.Forms.Compact
                   Form.Show()
                   Assert.False(Form.BInstall.Enabled)
                   Form.RadioButton1.Checked = True
                   Form.TextBox1.Text = Dest
                   Form.BInstall.PerformClick()
                   ' Asserted without pumping: the compact install has finished and relabeled the
                   ' button by the time PerformClick returns.
                   Assert.Equal("Finish", Form.BInstall.Text)
               End Sub)
        Assert.True(File.Exists(Path.Combine(Dest, "Multi Copy.exe")))
        ' No data this round; the answer is queued before the click, and the text of the failure's
        ' message box lands in Ui.Shown.
        Prepare(False)
        Ui.Run(Sub()
                   Global.Setup.My.MyProject.Forms.Compact = Nothing
                   Dim Form As Global.Setup.Compact = Global.Setup.My.MyProject.Forms.Compact
                   Form.Show()
                   Form.RadioButton1.Checked = True
                   Form.TextBox1.Text = Dest
                   Ui.OnDialog(Ui.Reply(DialogResult.OK))
                   Form.BInstall.PerformClick()
                   Ui.Pump(1000)
               End Sub)
        Assert.Equal("Data file doesn't exists.", Ui.Shown)
    End Sub

    <Fact>
    Public Sub CancelAndFinishEnd()
        For Each Page As String In {"Welcome", "License", "Destination", "Tasks", "Ready", "Install"}
            ' Answering Yes to the cancel question ends the process through End on each page, with
            ' exit code 0.
            Assert.Equal(0, Harness.Exits("Setup." & Page & ", Setup", "BCancel", "Yes"))
        Next
        ' Answering No keeps the program running, so the harness returns its own 3.
        Assert.Equal(3, Harness.Exits("Setup.Welcome, Setup", "BCancel", "No"))
        ' No answer is given here, so any dialog would get the harness's default OK.
        Assert.Equal(0, Harness.Exits("Setup.Compact, Setup", "BCancel"))
        Assert.Equal(0, Harness.Exits("Setup.Finish, Setup", "BFinish"))
        Assert.Equal(0, Harness.Exits("Setup.Errors, Setup", "BFinish"))
    End Sub
End Class
