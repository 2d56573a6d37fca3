Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Uninstall's Main as the program starts it, against an install that Setup.Install lays out.
''' </summary>
Public Class UninstallTests
    ''' <summary>
    ''' Setup.Install as a process of its own runs it: its keys are saved and Mono's registry cache,
    ''' which keeps "Key" and "Key\" apart, starts empty, as in the Uninstall.exe that follows.
    ''' </summary>
    Private Shared Function Install(ByVal Quick As Boolean) As String
        ' Flush runs on each cached handler before the tables are cleared, since clearing alone
        ' would drop values not yet written; Err is returned for the caller to assert empty.
        SetupTests.Prepare(True)
        Dim Err As String = SetupTests.Install(SetupTests.Dest, Quick)
        ' KeyHandler is internal to Mono's registry code, so it and its static tables are reached
        ' only by reflection.
        Dim Handler As Type = GetType(Registry).Assembly.GetType("Microsoft.Win32.KeyHandler")
        Dim Table As Func(Of String, Collections.Hashtable) = Function(Name) CType(Handler.GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Collections.Hashtable)
        For Each Key As Object In Table("dir_to_handler").Values
            Handler.GetMethod("Flush", Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Key, Nothing)
        Next
        Table("dir_to_handler").Clear()
        Table("key_to_handler").Clear()
        Return Err
    End Function

    Private Shared Function Main() As Global.Uninstall.Main
        ' Assigning Nothing makes the next read of the default instance build a new form, so each
        ' test starts on Welcome.
        Global.Uninstall.My.MyProject.Forms.Main = Nothing
        Dim Form As Global.Uninstall.Main = Global.Uninstall.My.MyProject.Forms.Main
        Form.Show()
        Return Form
    End Function

    ''' <summary>
    ''' Walks Welcome and the choice page to Reinstall (Page3) or Uninstall (Page4), and lets it work.
    ''' </summary>
    Private Shared Function Choose(ByVal Reinstall As Boolean) As String
        Dim Shown As String = ""
        Ui.Run(Sub()
                   Dim Form As Global.Uninstall.Main = Main()
                   Form.Page1.BNext.PerformClick()
                   Assert.True(Form.Page2.Visible)
                   ' Both buttons are set explicitly so the result doesn't depend on the form's
                   ' default choice.
                   Form.Page2.RadioButton1.Checked = Reinstall
                   Form.Page2.RadioButton2.Checked = Not Reinstall
                   Form.Page2.BNext.PerformClick()
                   Assert.True(If(Reinstall, Form.Page3, Form.Page4).Visible)
                   ' Pumping lets the chosen work run and switch to the finish page (Page5) or the
                   ' error page (Page6).
                   Ui.Pump(1500)
                   ' The result is "Errors: " plus the error text when only Page6 shows, "Finish"
                   ' when only Page5 shows, and "" otherwise, which no assert accepts.
                   If Form.Page6.Visible And Not Form.Page5.Visible Then
                       Shown = "Errors: " & Form.Page6.R.Text
                   ElseIf Form.Page5.Visible And Not Form.Page6.Visible Then
                       Shown = "Finish"
                   End If
               End Sub)
        Return Shown
    End Function

    <Fact>
    Public Sub UninstallRemovesTheFilesKeysAndShortcuts()
        ' Quick True, so all three shortcuts exist before the uninstall removes them along with
        ' both folders, the uninstall key and the settings key.
        Assert.Equal("", Install(True))
        Assert.Equal("Finish", Choose(False))
        Assert.False(Directory.Exists(SetupTests.Dest))
        Assert.False(Directory.Exists(SetupTests.Data))
        Assert.Null(SetupTests.UninstallValue("DestPath"))
        Assert.Equal({False, False, False}, SetupTests.Shortcuts.Select(AddressOf File.Exists))
        Assert.Null(Registry.LocalMachine.OpenSubKey("Software\DalmeNex Co.\Multi Copy\"))
    End Sub

    <Fact>
    Public Sub UninstallPassesOverAMissingShortcutAndWithoutAnInstallShowsTheErrorPage()
        Assert.Equal("", Install(True))
        ' Removing the desktop shortcut first checks that the uninstall goes past a missing file;
        ' a second run, with nothing left installed, ends on the error page.
        File.Delete(SetupTests.Shortcuts(0))
        Assert.Equal("Finish", Choose(False))
        Assert.Equal({False, False, False}, SetupTests.Shortcuts.Select(AddressOf File.Exists))
        Assert.StartsWith("Errors: ", Choose(False))
    End Sub

    <Fact>
    Public Sub ReinstallExtractsAgainAndMakesTheStoredShortcuts()
        ' Quick False leaves no Quick Launch shortcut; the stale file and deleted shortcuts then
        ' show that reinstall empties the folder before extracting and makes only the shortcuts
        ' stored as "1", so Quick Launch stays absent.
        Assert.Equal("", Install(False))
        File.WriteAllText(Path.Combine(SetupTests.Dest, "stale.txt"), "")
        Array.ForEach(SetupTests.Shortcuts, AddressOf File.Delete)
        Assert.Equal("Finish", Choose(True))
        Assert.False(File.Exists(Path.Combine(SetupTests.Dest, "stale.txt")))
        Assert.True(File.Exists(Path.Combine(SetupTests.Dest, "Multi Copy.exe")))
        Assert.False(File.Exists(Path.Combine(SetupTests.Dest, "Uninstall.exe")))
        Assert.Equal({True, True, False}, SetupTests.Shortcuts.Select(AddressOf File.Exists))
    End Sub

    <Fact>
    Public Sub ReinstallThatCannotExtractShowsTheErrorPage()
        ' Three failures, each after a fresh install: the extractor removed from the data folder,
        ' an archive that isn't one (giving the exact extraction message), and the uninstall key
        ' deleted.
        Assert.Equal("", Install(True))
        File.Delete(Path.Combine(SetupTests.Data, "Unrar.exe"))
        Assert.StartsWith("Errors: ", Choose(True))
        Assert.Equal("", Install(True))
        File.WriteAllText(Path.Combine(SetupTests.Data, "data.rar"), "not an archive")
        Assert.Equal("Errors: Data file couldn't be extracted.", Choose(True))
        ' Without the uninstall key nothing is written back with the paths it held.
        Assert.Equal("", Install(True))
        Registry.LocalMachine.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy")
        Assert.StartsWith("Errors: ", Choose(True))
        Assert.Null(SetupTests.UninstallValue("DataPath"))
    End Sub

    <Fact>
    Public Sub BackReturnsAndCancelAndFinishEnd()
        Ui.Run(Sub()
                   Dim Form As Global.Uninstall.Main = Main()
                   Form.Page1.BNext.PerformClick()
                   Form.Page2.BBack.PerformClick()
                   Assert.True(Form.Page1.Visible)
                   Assert.False(Form.Page2.Visible)
               End Sub)
        ' Yes to the cancel question ends through End with 0; No on the choice page keeps the
        ' process running, so the harness returns 3.
        Assert.Equal(0, Harness.Exits("Uninstall.Welcome, Uninstall", "BCancel", "Yes"))
        Assert.Equal(0, Harness.Exits("Uninstall.Choose, Uninstall", "BCancel", "Yes"))
        Assert.Equal(3, Harness.Exits("Uninstall.Choose, Uninstall", "BCancel", "No"))
        ' Finish and Errors end on BFinish without a question.
        Assert.Equal(0, Harness.Exits("Uninstall.Finish, Uninstall", "BFinish"))
        Assert.Equal(0, Harness.Exits("Uninstall.Errors, Uninstall", "BFinish"))
    End Sub
End Class
