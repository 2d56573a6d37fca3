' Keeps a list of captured clipboard text and pastes its entries one after another. A clipboard
' hook passes each new text copy to DoCopy, which adds it to the list box LST with SetAltText
' before or after it. A global keyboard hook then puts the selected entry on the clipboard at each
' Ctrl+V and moves the selection on, wrapping to the top. The flag CopyEngine gates capture and
' the list hotkeys; Work flips it and updates the three menu items and the tray icon. Main_Load
' reads the registry settings, the timers TStart and THook finish start-up, and BG checks for a
' newer version.
Imports Microsoft.Win32

Public Class Main
#Region "Declarations and Variables"
    ''' <summary>
    ''' Folder the program runs from; BG reads the installed version file from its update subfolder.
    ''' </summary>
    Private App As String = Application.StartupPath
    ''' <summary>
    ''' Target folder for the version file that BG downloads.
    ''' </summary>
    Private AppData As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\DalmeNex Corporation\Multi Copy"
    ''' <summary>
    ''' Opened writable because FirstRun is saved back; made empty when absent, so every setting
    ''' reads its default.
    ''' </summary>
    Private Reg As RegistryKey = My.Computer.Registry.LocalMachine.CreateSubKey("Software\DalmeNex Co.\Multi Copy")
    ''' <summary>
    ''' IsEmpty is set True only by TClear and blocks Ctrl+V pasting from the list until a clipboard
    ''' capture or SRemove clears it again.
    ''' </summary>
    Private CopyEngine, IsEmpty As Boolean 'for copy engine and empty status.
    Private CopyStr, Cur, Ver As String 'strings for copy engine and updates.
    ''' <summary>
    ''' Str carries item text to the EditItem dialog and back: the caller sets it, shows the dialog,
    ''' then writes Str into LST. SetAltText and SetType are the affix and its side for DoCopy, and
    ''' RegLinefeeds picks how copies holding line breaks are handled.
    ''' </summary>
    Public Str, RegOpacityValue, RegLinefeeds, SetAltText, SetType As String 'strings for copy engine.
    Public RegMinimize, RegOpacity, RegTopMost, RegUpdate, RegFirstRun, RegMinClose, SetSpace As Boolean 'boolean values for others (registry values included).
#End Region

#Region "JMC.Dll"
    Public Declare Auto Function FindWindow Lib "user32" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    Public Declare Auto Function SetActiveWindow Lib "user32" (ByVal hwnd As IntPtr) As Integer
    Public Declare Auto Function GetWindowText Lib "user32" (ByVal hWnd As IntPtr, ByVal lpString As System.Text.StringBuilder, ByVal cch As Integer) As IntPtr
    Public Declare Auto Function FindWindowEx Lib "user32" (ByVal hWnd1 As IntPtr, ByVal hWnd2 As IntPtr, ByVal lpsz1 As String, ByVal lpsz2 As String) As IntPtr
#End Region

#Region "Functions and Procedures"
    Public Sub Work()
        Try
            ' Work toggles CopyEngine, where True means capturing; every text, image and tray icon
            ' follows the new state.
            If Not CopyEngine Then
                CopyEngine = True
                MWork.Text = "Disable Copy Engine"
                SWork.Text = "Disable Copy Engine"
                TWork.Text = "Disable Copy Engine"
                Notify.Icon = My.Resources.Icon
                MWork.Image = My.Resources.Enable
                SWork.Image = My.Resources.Enable
                TWork.Image = My.Resources.Enable
            Else
                CopyEngine = False
                MWork.Text = "Enable Copy Engine"
                SWork.Text = "Enable Copy Engine"
                TWork.Text = "Enable Copy Engine"
                Notify.Icon = My.Resources.Icon_Lock
                MWork.Image = My.Resources.Disable
                SWork.Image = My.Resources.Disable
                TWork.Image = My.Resources.Disable
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The tray icon is disposed before End so it does not stay in the notification area after the
    ''' process stops.
    ''' </summary>
    Public Sub DoExit()
        Me.Visible = False
        Notify.Dispose()
        End
    End Sub

    ''' <summary>
    ''' Activates the window FindWindow returns for an empty class name and sends Ctrl+C to
    ''' whichever window then has focus; any exception is swallowed.
    ''' </summary>
    Public Sub C()
        Try
            Dim hWnd As IntPtr = FindWindow("", Nothing)
            Dim MyStrBuilder1 As New System.Text.StringBuilder(256)
            Dim WindowText As New System.Text.StringBuilder(256)

            Dim currentWindow As String = Me.Text

            'set current window
            SetActiveWindow(hWnd)
            SendKeys.Send("^c")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same as C, but targets the window of class "New Deal Window" and sends Ctrl+V.
    ''' </summary>
    Public Sub V()
        Try
            Dim hWnd As IntPtr = FindWindow("New Deal Window", Nothing)
            Dim MyStrBuilder1 As New System.Text.StringBuilder(256)
            Dim WindowText As New System.Text.StringBuilder(256)

            Dim currentWindow As String = Me.Text

            'set current window
            SetActiveWindow(hWnd)
            SendKeys.Send("^v")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the selected item with its neighbour and keeps it selected; Where must be exactly "Up"
    ''' or "Down", otherwise nothing changes. With a, b, c and b selected, "Up" gives b, a, c with b
    ''' at index 0. With nothing selected the index is -1, the item lookup throws, and the Catch
    ''' ignores it.
    ''' </summary>
    Private Sub MoveListItem(ByVal Where As String)
        Try
            With LST
                Dim str As String 'to store the working item
                Dim i As Integer = .SelectedIndex

                If Where = "Up" Then
                    If i = 0 Then Exit Sub 'already at beginning
                    ' The neighbour's text is saved before its slot is overwritten, and it goes
                    ' back as a string.
                    str = .Items(i - 1).ToString        'save the display
                    .Items(i - 1) = .Items(i)           'swap them out
                    .Items(i) = str
                    .SelectedIndex = i - 1
                    .Refresh()                 'and refresh to show
                    .Focus()
                ElseIf Where = "Down" Then
                    If i = .Items.Count - 1 Then Exit Sub 'already at the end
                    str = .Items(i + 1).ToString        'save the display
                    .Items(i + 1) = .Items(i)           'swap them out
                    .Items(i) = str
                    .SelectedIndex = i + 1
                    .Refresh()                 'and refresh to show
                    .Focus()
                End If
            End With
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Adds one entry with SetAltText attached. With SetAltText "x", SetSpace True and SetType
    ''' "After", "abc" becomes "abc x"; any SetType other than "After" puts the affix in front,
    ''' giving "x abc". With SetSpace set, an empty affix still adds the space.
    ''' </summary>
    Public Sub DoCopy(ByVal CopyString As String)
        If SetSpace Then
            If SetType = "After" Then
                LST.Items.Add(CopyString & " " & SetAltText)
            Else
                LST.Items.Add(SetAltText & " " & CopyString)
            End If
        Else
            If SetType = "After" Then
                LST.Items.Add(CopyString & SetAltText)
            Else
                LST.Items.Add(SetAltText & CopyString)
            End If
        End If
    End Sub

    ''' <summary>
    ''' TheIcon must be "Info", "Warning" or "Error"; any other value shows the balloon with no
    ''' icon. The balloon is asked to stay 5000 ms.
    ''' </summary>
    Public Sub ShowBalloon(ByVal TheText As String, ByVal TheIcon As String)
        Select Case TheIcon
            Case "Info"
                Notify.BalloonTipIcon = ToolTipIcon.Info
            Case "Warning"
                Notify.BalloonTipIcon = ToolTipIcon.Warning
            Case "Error"
                Notify.BalloonTipIcon = ToolTipIcon.Error
            Case Else
                Notify.BalloonTipIcon = ToolTipIcon.None
        End Select
        Notify.BalloonTipText = TheText
        Notify.ShowBalloonTip(5000)
    End Sub
#End Region

#Region "Form Events"
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when TStart sets ShowInTaskbar; the start runs once, as on Windows.
        Static Loaded As Boolean
        If Loaded Then Exit Sub
        Loaded = True
        ' Only the keyboard hook is installed here; the clipboard hook is installed later by
        ' THook.
        KeyboardHook.InstallHook(True)
        ' Each read falls back to its default when the value is absent from the key.
        RegFirstRun = CBool(Reg.GetValue("FirstRun", True))
        ' CopyEngine is stored inverted because Work flips it next: a stored Enable of True gives
        ' False here, and then True after Work.
        CopyEngine = Not CBool(Reg.GetValue("Enable", False))
        RegUpdate = CBool(Reg.GetValue("CheckUpdate", False))
        RegMinClose = CBool(Reg.GetValue("MinClose", True))
        RegTopMost = CBool(Reg.GetValue("OnTop", False))
        RegOpacity = CBool(Reg.GetValue("Opacity", False))
        ' OpacityValue is a percentage string; TStart divides it by 100.
        RegOpacityValue = Reg.GetValue("OpacityValue", "100").ToString
        RegLinefeeds = Reg.GetValue("Linefeeds", "0").ToString
        Work()
        TopMost = RegTopMost
        About.TopMost = RegTopMost
        EditItem.TopMost = RegTopMost
        Options.TopMost = RegTopMost
        PredefinedText.TopMost = RegTopMost
        SerialCopy.TopMost = RegTopMost
        ' The version check runs on the BackgroundWorker thread, and only when CheckUpdate is set.
        If RegUpdate = True Then BG.RunWorkerAsync()
        ' FirstRun is cleared only when this balloon is clicked, so the greeting is shown at every
        ' start until then.
        If RegFirstRun = True Then ShowBalloon("Hello! I'm here. Click me to open.", "Info")
    End Sub

    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' With MinClose set, closing only hides the form and the program keeps running in the
        ' tray; otherwise it ends through DoExit.
        If RegMinClose = True Then
            e.Cancel = True
            Me.Visible = False
        Else
            DoExit()
        End If
    End Sub
#End Region

#Region "ClipboardHook"
    Private Sub ClipboardHook_ClipboardChanged(ByVal sender As Object, ByVal e As WindowsHookLib.ClipboardEventArgs) Handles ClipboardHook.ClipboardChanged
        Try
            If CopyEngine Then
                ' Any captured change clears IsEmpty, so the Ctrl+V handler pastes from the list
                ' again.
                IsEmpty = False
                CopyStr = Clipboard.GetText
                ' Clipboard.GetText gives an empty string when the clipboard holds no text, such
                ' as an image, so that case only shows the warning.
                If CopyStr <> "" Then
                    If CopyStr.Contains(Chr(10)) Then
                        ' "0" keeps the copy whole, "1" splits it and "2" asks the user; any other
                        ' value adds nothing. The split is on LF alone, so "a" CR LF "b" gives "a"
                        ' CR and "b".
                        Select Case RegLinefeeds
                            Case "0"
                                DoCopy(CopyStr)
                            Case "1"
                                For Each MStr As String In CopyStr.Split(Chr(10))
                                    DoCopy(MStr)
                                Next
                            Case "2"
                                If MsgBox("The data that you copied has linefeeds. Click Yes if you want to keep linefeeds, otherwise, click No to split linefeeds.", MsgBoxStyle.YesNo + MsgBoxStyle.Information, Text) = MsgBoxResult.Yes Then
                                    DoCopy(CopyStr)
                                Else
                                    For Each TStr As String In CopyStr.Split(Chr(10))
                                        DoCopy(TStr)
                                    Next
                                End If
                        End Select
                    Else
                        DoCopy(CopyStr)
                    End If
                Else
                    ShowBalloon("DalmeNex Multi Copy is active. The data that you copied might not paste correctly. To deactive, hold Shift and press WinKey.", "Warning")
                End If
                ' After each capture the selection returns to the first entry, so the next paste
                ' starts at the top. On an empty list this throws and the Catch ignores it.
                LST.SelectedIndex = 0
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "KeyboardHook"
    Private Sub KeyboardHook_KeyDown(ByVal sender As Object, ByVal e As WindowsHookLib.KeyEventArgs) Handles KeyboardHook.KeyDown
        Try
            If CopyEngine Then
                If e.Control = True And e.KeyValue = Keys.V AndAlso Not IsEmpty Then
                    ' With nothing selected the paste starts at the first entry; on an empty list
                    ' this throws, and the outer Catch skips the paste.
                    If LST.SelectedIndex = -1 Then LST.SelectedIndex = 0
                    ' The clipboard hook is taken off while the next entry is written, so this
                    ' write does not raise ClipboardChanged and get captured back into the list;
                    ' it is put back right after, even when the write fails.
                    ClipboardHook.RemoveHook(False)
                    Try
                        Clipboard.SetText(LST.SelectedItem.ToString)
                    Finally
                        ClipboardHook.InstallHook(Me.Handle, False)
                    End Try
                    ' The selection advances with wrap-around: with three items, index 2 goes back
                    ' to 0.
                    If LST.SelectedIndex + 1 < LST.Items.Count Then
                        LST.SelectedIndex = LST.SelectedIndex + 1
                    Else
                        LST.SelectedIndex = 0
                    End If
                End If
                ' Ctrl+Alt+Z drops the last entry, whatever is selected.
                If e.Control = True And e.Alt = True And e.KeyValue = Keys.Z Then
                    If LST.Items.Count > 0 Then
                        LST.Items.RemoveAt(LST.Items.Count - 1)
                    End If
                End If
                ' Ctrl+Alt+D goes through TClear, so the confirmation prompt is shown and IsEmpty
                ' is set.
                If e.Control = True And e.Alt = True And e.KeyValue = Keys.D Then
                    TClear.PerformClick()
                End If
            End If
            ' Shift+LWin is checked outside the CopyEngine test, so it is the only hotkey here
            ' that works while the engine is off.
            If e.Shift = True And e.KeyValue = Keys.LWin Then Work()
        Catch
        End Try
    End Sub
#End Region

#Region "TStart"
    ''' <summary>
    ''' Finishes start-up once: the Finally stops the timer even when a step throws.
    ''' </summary>
    Private Sub TStart_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TStart.Tick
        Try
            Me.ShowInTaskbar = True
            RegMinimize = CBool(Reg.GetValue("Minimize", True))
            If RegMinimize Then Me.Visible = False Else Me.Visible = True
            ' An OpacityValue of "80" gives an opacity of 0.8.
            If RegOpacity = True Then Opacity = CInt(RegOpacityValue) / 100 Else Opacity = 100
        Finally
            TStart.Stop()
        End Try
    End Sub
#End Region

#Region "THook"
    ''' <summary>
    ''' Installs the clipboard hook on this form's handle once, then stops the timer.
    ''' </summary>
    Private Sub THook_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles THook.Tick
        Try
            ClipboardHook.InstallHook(Me.Handle, False)
        Finally
            THook.Stop()
        End Try
    End Sub
#End Region

#Region "BG"
    Private Sub BG_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BG.DoWork
        Try
            ' Downloads the remote version file into AppData with no UI, a 1000000000 ms timeout
            ' and overwrite set. A failed download, read or version parse is swallowed, so no
            ' prompt appears.
            My.Computer.Network.DownloadFile("http://update.example/multicopy/update.ver", AppData & "\multicopy.ver", "", "", False, 1000000000, True)
            Cur = My.Computer.FileSystem.ReadAllText(App & "\update\update.ver")
            Ver = My.Computer.FileSystem.ReadAllText(AppData & "\multicopy.ver")
            ' The two version files are compared as versions, so 1.10 is newer than 1.9.
            If New Version(Ver) > New Version(Cur) Then
                If MsgBox("New updates available! Do you want to update now?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, Text) = MsgBoxResult.Yes Then Process.Start(System.IO.Path.Combine(Application.StartupPath, "Updater.exe"))
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "LST"
    Private Sub LST_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LST.DoubleClick
        ' Editing needs a selected item; the modal EditItem dialog returns its text through Str,
        ' which then replaces the selected entry.
        If LST.SelectedIndex > -1 And LST.SelectedIndex < LST.Items.Count Then
            Str = LST.SelectedItem.ToString
            EditItem.ShowDialog()
            LST.Items(LST.SelectedIndex) = Str
        End If
    End Sub
#End Region

#Region "Notify"
    Private Sub Notify_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles Notify.BalloonTipClicked
        TShow.PerformClick()
        ' This is the only place FirstRun is written, which stops the greeting balloon at later
        ' starts.
        Reg.SetValue("FirstRun", False)
    End Sub

    Private Sub Notify_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Notify.MouseDoubleClick
        TShow.PerformClick()
    End Sub
#End Region

#Region "Context, Menu and ToolStrip"
    Private Sub TShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TShow.Click
        Me.Visible = True
    End Sub

    Private Sub TWork_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TWork.Click, MWork.Click, SWork.Click
        Work()
    End Sub

    Private Sub TClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TClear.Click, MClear.Click, SClear.Click
        If MsgBox("Are you sure you want to delete all items?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Text) = MsgBoxResult.Yes Then
            LST.Items.Clear()
            ' Marking the list empty makes the Ctrl+V handler let normal pasting through until a
            ' new capture.
            IsEmpty = True
        End If
    End Sub

    Private Sub TOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOptions.Click, MOptions.Click, SOptions.Click
        Options.ShowDialog()
    End Sub

    Private Sub TAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAbout.Click, SAbout.Click, MAbout.Click
        About.ShowDialog()
    End Sub

    Private Sub TExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TExit.Click, MExit.Click, SExit.Click
        DoExit()
    End Sub

    Private Sub SEditItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SEditItem.Click, MEditItem.Click
        If LST.SelectedIndex > -1 And LST.SelectedIndex < LST.Items.Count Then
            Str = LST.SelectedItem.ToString
            EditItem.ShowDialog()
            LST.Items(LST.SelectedIndex) = Str
        End If
    End Sub

    Private Sub SMoveUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SMoveUp.Click, MMoveUp.Click
        MoveListItem("Up")
    End Sub

    Private Sub SMoveDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SMoveDown.Click, MMoveDown.Click
        MoveListItem("Down")
    End Sub

    Private Sub SRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SRemove.Click, MRemove.Click
        Try
            ' After a removal the selection goes to the first entry; if the last item was removed,
            ' setting index 0 throws and the Catch ignores it.
            If LST.SelectedItems.Count > 0 Then
                If MsgBox("Are you sure you want to delete the selected item?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Text) = MsgBoxResult.Yes Then
                    LST.Items.RemoveAt(LST.SelectedIndex)
                    LST.SelectedIndex = 0
                End If
            End If
            ' IsEmpty is cleared whenever items remain, even when nothing was removed.
            If LST.Items.Count > 0 Then
                IsEmpty = False
            End If
        Catch
        End Try
    End Sub

    Private Sub SContents_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SContents.Click, MContents.Click
        Process.Start(System.IO.Path.Combine(Application.StartupPath, "Help.chm"))
    End Sub

    Private Sub MImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MImport.Click
        If Open.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A line ends in CR LF or in CR alone: "a" CR LF "b" gives "a" and "b".
            LST.Items.AddRange(My.Computer.FileSystem.ReadAllText(Open.FileName).Split(New String() {vbCrLf, vbCr}, StringSplitOptions.None))
        End If
    End Sub

    ''' <summary>
    ''' Writes every entry on its own CR LF line, replacing the file. Trim drops the final line
    ''' break, and also any spaces at the start of the first entry and at the end of the last. The
    ''' items "a" and "b" are saved as "a" CR LF "b".
    ''' </summary>
    Private Sub MExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MExport.Click
        Dim txt As String = ""
        If Save.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each Item As String In LST.Items
                txt += Item + vbCrLf
            Next
            My.Computer.FileSystem.WriteAllText(Save.FileName, txt.Trim, False)
        End If
    End Sub

    Private Sub MPredefinedText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPredefinedText.Click
        PredefinedText.ShowDialog()
    End Sub

    Private Sub MUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MUpdate.Click
        Process.Start(System.IO.Path.Combine(Application.StartupPath, "Updater.exe"))
    End Sub
#End Region
End Class
