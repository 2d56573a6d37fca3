Imports System.IO
Imports Microsoft.Win32
Imports Multi_Copy

''' <summary>
''' Multi Copy's Main as the program starts it, with the settings that Setup writes and the hooks'
''' events raised as the stand-in raises them.
''' </summary>
Public Class MultiCopyTests
    ''' <summary>
    ''' This is the registry key under LocalMachine that Setup writes and Options reads and
    ''' rewrites. Each test writes it before it starts Main.
    ''' </summary>
    Private Const Key As String = "Software\DalmeNex Co.\Multi Copy"

    ''' <summary>
    ''' Writes Setup's default settings, with Pairs (name, value, ...) over them, and starts Main.
    ''' </summary>
    Private Shared Function Start(ByVal ParamArray Pairs As String()) As Main
        ' Store must run before Main is created, because the form reads the key while it loads.
        Store(Pairs)
        ' Setting the default instances to Nothing makes My.Forms build a fresh Main and Options
        ' on the next access. This keeps one test's form and settings from carrying into the next.
        Multi_Copy.My.MyProject.Forms.Main = Nothing
        Multi_Copy.My.MyProject.Forms.Options = Nothing
        Dim Form As Main = Multi_Copy.My.MyProject.Forms.Main
        Form.Show()
        Ui.Pump(100)
        Return Form
    End Function

    ''' <summary>
    ''' Writes the settings as Setup does, with Pairs over the defaults.
    ''' </summary>
    Friend Shared Sub Store(ByVal ParamArray Pairs As String())
        ' Every value is a string, as Setup and Options write them; Options reads them back with
        ' CBool and CInt. FirstRun "True" is the state just after installing.
        Dim Defaults As String() = {"FirstRun", "True", "Minimize", "False", "Enable", "True", "CheckUpdate", "False", "MinClose", "True", "OnTop", "False", "Opacity", "False", "OpacityValue", "100", "Linefeeds", "0"}
        ' CreateSubKey opens the key when it is already there, so each value is simply
        ' overwritten.
        Using Settings As RegistryKey = Registry.LocalMachine.CreateSubKey(Key)
            For i As Integer = 0 To Defaults.Length - 1 Step 2
                Settings.SetValue(Defaults(i), Defaults(i + 1))
            Next
            ' Pairs are written after the defaults, so a name in both keeps the Pairs value. For
            ' example, Store("OnTop", "True") leaves OnTop "True" and the rest at their defaults.
            ' Names and values alternate, so the count must be even; an odd count throws on
            ' Pairs(i + 1).
            For i As Integer = 0 To Pairs.Length - 1 Step 2
                Settings.SetValue(Pairs(i), Pairs(i + 1))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Raises an event from outside its class. VB keeps each event's delegate in a private field
    ''' named after the event plus "Event", so KeyDown's field is KeyDownEvent. The delegate is read
    ''' by reflection and invoked with the hook as sender. A handler must be attached, or the field
    ''' is Nothing and the call throws.
    ''' </summary>
    Private Shared Sub Raise(ByVal Hook As Object, ByVal EventName As String, ByVal Args As EventArgs)
        CType(Hook.GetType().GetField(EventName & "Event", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Hook), [Delegate]).DynamicInvoke(Hook, Args)
    End Sub

    ''' <summary>
    ''' Hands a key to Main's handler as though the keyboard hook had seen it. KeyData carries the
    ''' modifiers, as in Keys.Control Or Keys.V.
    ''' </summary>
    Private Shared Sub Press(ByVal Form As Main, ByVal KeyData As Keys)
        Raise(Form.KeyboardHook, "KeyDown", New WindowsHookLib.KeyEventArgs(KeyData))
    End Sub

    ''' <summary>
    ''' Takes the list's entries as strings, ready to compare with an expected array.
    ''' </summary>
    Private Shared Function Items(ByVal Form As Main) As String()
        Return Form.LST.Items.Cast(Of Object).Select(Function(I) I.ToString).ToArray()
    End Function

    ''' <summary>
    ''' Starts Main with the default settings and puts the entries straight into the list, without
    ''' the clipboard.
    ''' </summary>
    Private Shared Function Fill(ByVal ParamArray Entries As String()) As Main
        Dim Form As Main = Start()
        Form.LST.Items.AddRange(Entries)
        Return Form
    End Function

    <Fact>
    Public Sub StartAppliesTheStoredSettings()
        Ui.Run(Sub()
                   ' OpacityValue "80" is expected as Opacity 0.8, that is 80 / 100. It is
                   ' compared to two decimal places because Opacity need not hold 0.8 exactly.
                   Dim Form As Main = Start("OnTop", "True", "Opacity", "True", "OpacityValue", "80")
                   Assert.True(Form.Visible)
                   Assert.True(Form.TopMost)
                   Assert.Equal(0.8, Form.Opacity, 2)
                   ' Enable "True" from the defaults means the engine is running, so the menu
                   ' offers to disable it.
                   Assert.Equal("Disable Copy Engine", Form.MWork.Text)
                   Assert.StartsWith("Hello!", Form.Notify.BalloonTipText)
               End Sub)
        Ui.Run(Sub()
                   ' Minimize "True" keeps the window hidden at start, and Enable "False" leaves
                   ' the engine off.
                   Dim Form As Main = Start("Minimize", "True", "Enable", "False")
                   Assert.False(Form.Visible)
                   Assert.Equal("Enable Copy Engine", Form.MWork.Text)
               End Sub)
        ' Without the key every setting reads its default.
        Registry.LocalMachine.DeleteSubKeyTree(Key)
        Ui.Run(Sub()
                   ' Store is skipped here, since it would make the key again; the form is created
                   ' as Start does it.
                   Multi_Copy.My.MyProject.Forms.Main = Nothing
                   Dim Form As Main = Multi_Copy.My.MyProject.Forms.Main
                   Form.Show()
                   Ui.Pump(100)
                   ' The missing values fall to defaults that hide the window and leave the engine
                   ' off. These differ from Store's defaults, which are Minimize "False" and
                   ' Enable "True".
                   Assert.False(Form.Visible)
                   Assert.Equal("Enable Copy Engine", Form.MWork.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CopiedTextIsAddedWithThePredefinedText()
        Ui.Run(Sub()
                   Dim Form As Main = Start()
                   ' The Set* fields are set directly, as the PredefinedText dialog's OK would set
                   ' them.
                   Form.SetAltText = "-"
                   Form.SetType = "After"
                   Form.SetSpace = True
                   ' The copy comes only after this longer wait. Text already on the clipboard
                   ' when the hook is installed becomes its starting text, and that raises no
                   ' event.
                   Ui.Pump(1200)
                   Clipboard.SetText("abc")
                   ' This wait spans more than two of the clipboard poll's 250 ms ticks, so the
                   ' change has been seen.
                   Ui.Pump(600)
                   ' With After and the space on, "abc" becomes "abc" & " " & "-".
                   Assert.Equal({"abc -"}, Items(Form))
                   ' An emptied clipboard reads as "", which differs from "abc", so the change
                   ' event still fires. Main warns instead of adding an empty entry.
                   Clipboard.Clear()
                   Ui.Pump(600)
                   Assert.Contains("might not paste correctly", Form.Notify.BalloonTipText)
                   Assert.Single(Items(Form))
               End Sub)
    End Sub

    <Fact>
    Public Sub LinefeedsAreKeptOrSplitAsSet()
        Ui.Run(Sub()
                   Dim Form As Main = Start()
                   Ui.Pump(1200)
                   Clipboard.SetText("a" & vbLf & "b")
                   ' Under the default Linefeeds "0", the copy is kept whole as one entry.
                   Ui.Pump(600)
                   ' Setting the field takes effect at once, without Options. Under "1" the next
                   ' copy is split at its linefeed into one entry per line.
                   Form.RegLinefeeds = "1"
                   Clipboard.SetText("c" & vbLf & "d")
                   Ui.Pump(600)
                   Assert.Equal({"a" & vbLf & "b", "c", "d"}, Items(Form))
               End Sub)
    End Sub

    <Fact>
    Public Sub PredefinedTextGoesBeforeOrAfterWithOrWithoutTheSpace()
        Ui.Run(Sub()
                   Dim Form As Main = Start()
                   Form.SetAltText = "-"
                   Form.SetType = "After"
                   ' DoCopy adds an entry directly, with no clipboard and no wait, so each call
                   ' records one combination.
                   Form.DoCopy("a")
                   Form.SetSpace = True
                   Form.DoCopy("b")
                   Form.SetType = "Before"
                   Form.DoCopy("c")
                   Form.SetSpace = False
                   Form.DoCopy("d")
                   ' After puts the text behind the copy and Before puts it in front; SetSpace
                   ' adds one space between them. For example, "c" with Before and the space gives
                   ' "- c".
                   Assert.Equal({"a-", "b -", "- c", "-d"}, Items(Form))
               End Sub)
    End Sub

    <Fact>
    Public Sub CtrlVPutsTheNextEntryOnTheClipboardAndWraps()
        Ui.Run(Sub()
                   Dim Form As Main = Fill("one", "two")
                   Ui.Pump(1200)
                   Dim Pasted As New List(Of String)
                   ' Each Ctrl+V puts the next entry on the clipboard, wrapping to the first after
                   ' the last. Three presses over two entries therefore give one, two, one.
                   For i As Integer = 1 To 3
                       Press(Form, Keys.Control Or Keys.V)
                       ' The clipboard is read straight after the press, so the key handler has
                       ' set it before returning.
                       Pasted.Add(Clipboard.GetText())
                       ' The poll gets time to see the new text. The list still holding two
                       ' entries shows that text placed by Ctrl+V is not taken as a fresh copy.
                       Ui.Pump(400)
                   Next
                   Assert.Equal({"one", "two", "one"}, Pasted)
                   Assert.Equal({"one", "two"}, Items(Form))
                   ' An empty entry can't be put on the clipboard; what is copied next is still taken.
                   Form.LST.Items.Add("")
                   ' Index 2 is the empty entry just added, so the next Ctrl+V lands on it.
                   Form.LST.SelectedIndex = 2
                   Press(Form, Keys.Control Or Keys.V)
                   Clipboard.SetText("three")
                   Ui.Pump(600)
                   Assert.Equal({"one", "two", "", "three"}, Items(Form))
               End Sub)
    End Sub

    <Fact>
    Public Sub CtrlAltZDropsTheNewestCtrlAltDClearsAndShiftWinToggles()
        Ui.Run(Sub()
                   Dim Form As Main = Fill("one", "two")
                   ' Ctrl+Alt+Z drops the newest entry, "two" here.
                   Press(Form, Keys.Control Or Keys.Alt Or Keys.Z)
                   Assert.Equal({"one"}, Items(Form))
                   ' The Yes reply is set up before the key, since Ctrl+Alt+D asks while the press
                   ' is being handled.
                   Ui.OnDialog(Ui.Reply(DialogResult.Yes))
                   Press(Form, Keys.Control Or Keys.Alt Or Keys.D)
                   Assert.Empty(Items(Form))
                   ' On an empty list, Ctrl+Alt+Z changes nothing and throws nothing.
                   Press(Form, Keys.Control Or Keys.Alt Or Keys.Z)
                   Assert.Empty(Items(Form))
                   ' Shift+Win switches the engine off, and the same keys again switch it back on.
                   Press(Form, Keys.Shift Or Keys.LWin)
                   Assert.Equal("Enable Copy Engine", Form.MWork.Text)
                   Press(Form, Keys.Shift Or Keys.LWin)
                   Assert.Equal("Disable Copy Engine", Form.MWork.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EngineTurnsFromMenuToolbarAndTrayTogether()
        Ui.Run(Sub()
                   Dim Form As Main = Start()
                   ' After each click on any of the three items, all three labels show the same
                   ' state.
                   Form.MWork.PerformClick()
                   Assert.Equal({"Enable Copy Engine", "Enable Copy Engine", "Enable Copy Engine"}, {Form.MWork.Text, Form.SWork.Text, Form.TWork.Text})
                   Form.SWork.PerformClick()
                   Assert.Equal("Disable Copy Engine", Form.TWork.Text)
                   Form.TWork.PerformClick()
                   Assert.Equal("Enable Copy Engine", Form.SWork.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditItemReplacesTheEntryOnOkOnly()
        Ui.Run(Sub()
                   Dim Form As Main = Fill("one", "two")
                   ' Entry 1 is the one that both dialogs below open on.
                   Form.LST.SelectedIndex = 1
                   Ui.OnDialog(Sub(F)
                                   CType(F, EditItem).TText.Text = "edited"
                                   CType(F, EditItem).BOK.PerformClick()
                               End Sub)
                   ' The toolbar item and the menu item open the same dialog. The first is
                   ' answered with OK, the second with Cancel.
                   Form.SEditItem.PerformClick()
                   Ui.OnDialog(Sub(F)
                                   CType(F, EditItem).TText.Text = "dropped"
                                   CType(F, EditItem).BCancel.PerformClick()
                               End Sub)
                   Form.MEditItem.PerformClick()
                   ' Only the OK edit landed; "dropped" was discarded by Cancel.
                   Assert.Equal({"one", "edited"}, Items(Form))
               End Sub)
    End Sub

    <Fact>
    Public Sub MoveUpAndDownSwapTheSelectedEntry()
        Ui.Run(Sub()
                   Dim Form As Main = Fill("a", "b", "c")
                   Form.LST.SelectedIndex = 1
                   Form.SMoveUp.PerformClick()
                   Assert.Equal({"b", "a", "c"}, Items(Form))
                   ' Moving up from the top entry changes nothing.
                   Form.SMoveUp.PerformClick()
                   Assert.Equal({"b", "a", "c"}, Items(Form))
                   ' The selection sits on "b" at index 0. Two moves down carry it to the end:
                   ' first a, b, c, then a, c, b. The selection follows it to index 2.
                   Form.MMoveDown.PerformClick()
                   Form.MMoveDown.PerformClick()
                   Assert.Equal({"a", "c", "b"}, Items(Form))
                   Assert.Equal(2, Form.LST.SelectedIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub RemoveSelectedAndClearListAskFirst()
        Ui.Run(Sub()
                   Dim Form As Main = Fill("a", "b", "c")
                   Form.LST.SelectedIndex = 1
                   ' Remove asks first, and Yes takes the selected "b" out.
                   Ui.OnDialog(Ui.Reply(DialogResult.Yes))
                   Form.SRemove.PerformClick()
                   Assert.Equal({"a", "c"}, Items(Form))
                   ' No leaves the list as it was.
                   Ui.OnDialog(Ui.Reply(DialogResult.No))
                   Form.MClear.PerformClick()
                   Assert.Equal(2, Form.LST.Items.Count)
                   Ui.OnDialog(Ui.Reply(DialogResult.Yes))
                   Form.SClear.PerformClick()
                   Assert.Empty(Items(Form))
               End Sub)
    End Sub

    ''' <summary>
    ''' Answers a file dialog with FileName, typed in and confirmed as a user does.
    ''' </summary>
    Private Shared Function Choose(ByVal Dialog As FileDialog, ByVal FileName As String) As Action(Of Form)
        ' Runs once the dialog shows. The dialog's filename box and Open/Save button are private
        ' fields, so they are reached by reflection, filled in and clicked.
        Return Sub(F)
                   Dim Field As Func(Of String, Object) = Function(Name) GetType(FileDialog).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dialog)
                   CType(Field("fileNameComboBox"), ComboBox).Text = FileName
                   CType(Field("openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub ImportSplitsTheLinesAndExportTrims()
        Dim ListFile As String = Path.Combine(Path.GetTempPath(), "multicopy-import.txt")
        Dim Exported As String = Path.Combine(Path.GetTempPath(), "multicopy-export.txt")
        ' Two lines joined by CRLF should import as two entries.
        File.WriteAllText(ListFile, "a" & vbCrLf & "b")
        File.Delete(Exported)
        Ui.Run(Sub()
                   Dim Form As Main = Start()
                   Ui.OnDialog(Choose(Form.Open, ListFile))
                   Form.MImport.PerformClick()
                   Assert.Equal({"a", "b"}, Items(Form))
                   ' The leading spaces show that export trims each entry.
                   Form.LST.Items(0) = "  a"
                   Ui.OnDialog(Choose(Form.Save, Exported))
                   Form.MExport.PerformClick()
               End Sub)
        ' This is checked after Ui.Run returns, once the file is written. "  a" went out as "a",
        ' and no line break follows the last entry.
        Assert.Equal("a" & vbCrLf & "b", File.ReadAllText(Exported))
    End Sub

    <Fact>
    Public Sub PredefinedTextDialogSetsMain()
        Ui.Run(Sub()
                   Dim Form As Main = Start()
                   Ui.OnDialog(Sub(F)
                                   Dim Dialog As PredefinedText = CType(F, PredefinedText)
                                   Dialog.TText.Text = ">"
                                   Dialog.RBAfter.Checked = True
                                   Dialog.CBSpace.Checked = True
                                   Dialog.BOK.PerformClick()
                               End Sub)
                   Form.MPredefinedText.PerformClick()
                   ' OK copies the text, the chosen button as "After", and the space choice into
                   ' Main's Set* fields.
                   Assert.Equal({">", "After", "True"}, {Form.SetAltText, Form.SetType, Form.SetSpace.ToString})
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsAreStoredAppliedAndReadAtTheNextStart()
        Ui.Run(Sub()
                   Dim Form As Main = Start("OnTop", "True")
                   Ui.OnDialog(Sub(F)
                                   Dim Dialog As Options = CType(F, Options)
                                   ' The dialog opens on the stored OnTop value.
                                   Assert.True(Dialog.CBOnTop.Checked)
                                   Dialog.CBOnTop.Checked = False
                                   Dialog.CBLinefeeds.SelectedIndex = 2
                                   ' OK writes the strings to the key and applies OnTop to Main at
                                   ' once.
                                   Dialog.BOK.PerformClick()
                               End Sub)
                   Form.SOptions.PerformClick()
                   Assert.False(Form.TopMost)
               End Sub)
        ' The key now holds "False" and "2", stored as strings.
        Using Settings As RegistryKey = Registry.LocalMachine.OpenSubKey(Key)
            Assert.Equal({"False", "2"}, {Settings.GetValue("OnTop"), Settings.GetValue("Linefeeds")})
        End Using
        Ui.Run(Sub()
                   ' Store is not called here, so a new Main reads exactly what Options stored.
                   Multi_Copy.My.MyProject.Forms.Main = Nothing
                   Dim Form As Main = Multi_Copy.My.MyProject.Forms.Main
                   Form.Show()
                   Assert.Equal("2", Form.RegLinefeeds)
                   Assert.False(Form.RegTopMost)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        Ui.Run(Sub()
                   Dim Form As Main = Start()
                   Ui.OnDialog(Ui.Reply(DialogResult.OK))
                   Form.TAbout.PerformClick()
                   ' Version 1.0.0 is what About shows as the three-part version.
                   Assert.Contains("Version 1.0.0", Ui.Shown)
               End Sub)
    End Sub

    ''' <summary>
    ''' Both are started in a process of their own, beside Updater.exe as after Setup.
    ''' </summary>
    <Fact>
    Public Sub UpdatesStartTheUpdaterFromTheMenuAndWhenANewerVersionIsServed()
        Directory.CreateDirectory(Path.Combine(Harness.Bin, "update"))
        ' The file beside the program says 1.0.9 and the server answers 1.0.10. An update is
        ' expected, so the versions must compare part by part: 10 > 9, though "1.0.10" sorts
        ' before "1.0.9" as text.
        File.WriteAllText(Path.Combine(Harness.Bin, "update", "update.ver"), "1.0.9")
        Harness.Serve("update.ver", Text.Encoding.ASCII.GetBytes("1.0.10"))
        ' The served version is saved in the data folder that Setup makes.
        Directory.CreateDirectory(SetupTests.Data)
        Try
            ' CheckUpdate "True" turns the check on at start.
            Store("CheckUpdate", "True", "FirstRun", "False")
            ' The first run answers with Yes, and the second clicks MUpdate. Each must leave an
            ' Updater.exe process started.
            Assert.Equal(3, Harness.Exits("Multi_Copy.Main, Multi Copy", "", "Yes"))
            Assert.NotEmpty(Harness.Started("Updater.exe"))
            Array.ForEach(Harness.Started("Updater.exe"), Sub(Id) Diagnostics.Process.GetProcessById(Id).Kill())
            Assert.Equal(3, Harness.Exits("Multi_Copy.Main, Multi Copy", "MUpdate"))
            Assert.NotEmpty(Harness.Started("Updater.exe"))
        Finally
            ' The Finally kills any Updater still running, even when an assertion has failed.
            Array.ForEach(Harness.Started("Updater.exe"), Sub(Id) Diagnostics.Process.GetProcessById(Id).Kill())
        End Try
    End Sub

    ''' <summary>
    ''' A recording xdg-open, first on PATH, stands for the viewer; the program is started in a
    ''' process of its own, which ends at once should the click throw.
    ''' </summary>
    <Fact>
    Public Sub ContentsHandsTheHelpToTheViewerAndKeepsRunning()
        Dim Viewer As String = Path.Combine(Path.GetTempPath(), "multicopy-viewer")
        Dim Opened As String = Path.Combine(Viewer, "opened")
        Directory.CreateDirectory(Viewer)
        File.Delete(Opened)
        ' The script writes its first argument to the opened file, so the test can see which file
        ' was handed over.
        File.WriteAllText(Path.Combine(Viewer, "xdg-open"), "#!/bin/sh" & vbLf & "printf %s ""$1"" > """ & Opened & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x """ & Path.Combine(Viewer, "xdg-open") & """").WaitForExit()
        Dim Before As String = Environment.GetEnvironmentVariable("PATH")
        ' The directory is put first on PATH, so this script is found before any other xdg-open.
        Environment.SetEnvironmentVariable("PATH", Viewer & ":" & Before)
        Try
            Store("FirstRun", "False")
            Assert.Equal(3, Harness.Exits("Multi_Copy.Main, Multi Copy", "MContents"))
        Finally
            ' PATH is restored whatever happens, since later tests share the same process
            ' environment.
            Environment.SetEnvironmentVariable("PATH", Before)
        End Try
        ' The help file beside the program is what reached the viewer.
        Assert.Equal(Path.Combine(Harness.Bin, "Help.chm"), File.ReadAllText(Opened))
    End Sub

    <Fact>
    Public Sub TrayShowsTheWindowAndClosingHidesIt()
        Ui.Run(Sub()
                   Dim Form As Main = Start("Minimize", "True")
                   Assert.False(Form.Visible)
                   ' The balloon-click handler is private, so it is invoked by reflection, as a
                   ' click on the balloon would invoke it.
                   Form.GetType().GetMethod("Notify_BalloonTipClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form, {Form.Notify, EventArgs.Empty})
                   Assert.True(Form.Visible)
                   ' Closing only hides the window: the form ends neither visible nor disposed.
                   Form.Close()
                   Assert.False(Form.Visible)
                   Assert.False(Form.IsDisposed)
                   Form.TShow.PerformClick()
                   Assert.True(Form.Visible)
               End Sub)
        ' Once Main has run, FirstRun is stored as "False".
        Using Settings As RegistryKey = Registry.LocalMachine.OpenSubKey(Key)
            Assert.Equal("False", Settings.GetValue("FirstRun"))
        End Using
    End Sub

    <Fact>
    Public Sub ExitEnds()
        Store("FirstRun", "False")
        ' Exit from the tray menu ends the process with exit code 0.
        Assert.Equal(0, Harness.Exits("Multi_Copy.Main, Multi Copy", "TExit"))
    End Sub
End Class
