''' <summary>
''' Reinstalls the program when the form loads. It reads the install and data folders from the
''' uninstall registry entry, then empties the install folder and extracts the bundled archive into
''' it with Unrar. It then rewrites the Run, uninstall and settings registry values and recreates
''' each shortcut whose flag in the uninstall entry is "1". Progress moves through 0, 25, 50, 75 and
''' 100; Timer1 waits for 100 and swaps the host's Page3 for Page5. Any failure outside the shortcut
''' step stores its message in Main.ErrStr and enables Timer2, which swaps Page3 for Page6 instead.
''' </summary>
Public Class Reinstall
    Dim Key As Microsoft.Win32.RegistryKey
    Dim D, Dr, S, Sr, Q, Qr, Adr, App As String
    ''' <summary>
    ''' Stored back as DataPath and used as the base of UninstallString, so it keeps its trailing
    ''' backslash.
    ''' </summary>
    Dim Data As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\DalmeNex Corporation\Multi Copy\"
    Private WshShell As IWshRuntimeLibrary.WshShellClass

    Private Sub Reinstall_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Display the 1st progress
            Me.ProgressBar1.Value = 0
            Me.Label3.Text = "Preparing to reinstall..."
            ' These three shortcut paths are only written to when the matching flag read later is
            ' "1".
            D = My.Computer.FileSystem.SpecialDirectories.Desktop & "\Multi Copy.lnk"
            S = My.Computer.FileSystem.SpecialDirectories.Programs & "\Multi Copy.lnk"
            ' Quick Launch is in the roaming Application Data folder.
            Q = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Internet Explorer\Quick Launch\Multi Copy.lnk"

            'Display the 2nd progress
            Me.ProgressBar1.Value = 25
            Me.Label3.Text = "Copying files..."
            Try
                ' If this key is missing, OpenSubKey returns Nothing and the next line throws,
                ' which sends the reinstall to the error page.
                Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy", True)
                ' Both values default to "" when absent, and Directory.Delete("") then throws.
                ' File names are appended directly, so the stored path must end in a backslash:
                ' "C:\Program Files\Multi Copy\" gives "C:\Program Files\Multi
                ' Copy\Uninstall.exe".
                Adr = Key.GetValue("DestPath", "")
                App = Key.GetValue("DataPath", "")
                ' This recursive delete throws if the folder no longer exists, which also stops
                ' the reinstall at the error page.
                System.IO.Directory.Delete(Adr, True)
                System.IO.Directory.CreateDirectory(Adr)
                ' x extracts with folder paths and -o+ overwrites existing files; both paths are
                ' quoted because they can contain spaces, the folder without its last backslash,
                ' which would escape the quote.
                'Unrar To Program Files; an exit code other than 0 means the files were not all extracted
                With Process.Start(App & "Unrar.exe", " x -o+ " & Chr(34) & App & "data.rar" & Chr(34) & " " & Chr(34) & Adr.TrimEnd("\"c) & Chr(34))
                    ' Waiting here means Uninstall.exe exists before it is deleted below and the
                    ' registry is only written after extraction finished.
                    .WaitForExit()
                    If .ExitCode <> 0 Then Throw New Exception("Data file couldn't be extracted.")
                End With
                'Delete redundant files
                System.IO.File.Delete(Adr & "Uninstall.exe")
            Catch ex As Exception
                ' Setting this shows the error page on a later tick; the registry and shortcut
                ' steps below are not run with the paths that could not be read or used.
                Main.ErrStr = ex.Message
                Timer2.Enabled = True
                Exit Sub
            End Try

            'Display the 3rd progress
            Me.ProgressBar1.Value = 50
            Me.Label3.Text = "Writting registry values..."
            ' Writable HKLM keys need administrator rights; a failure from here to the shortcut
            ' step is handled by the outer Catch.
            Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run\", True)
            ' This Run value starts Quick Search at every logon.
            Key.SetValue("DalmeNex Quick Search", Adr & "Quick Search.exe")
            ' CreateSubKey opens the key if it already exists, so the writable OpenSubKey after it
            ' cannot return Nothing.
            My.Computer.Registry.LocalMachine.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy\", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy\", True)
            ' DataPath is reset to the fixed Data folder, not to the App value read earlier.
            Key.SetValue("DataPath", Data)
            Key.SetValue("DestPath", Adr)
            Key.SetValue("DisplayIcon", Adr & "Multi Copy.exe")
            Key.SetValue("DisplayName", "DalmeNex Multi Copy")
            Key.SetValue("UninstallString", Data & "Uninstall.exe")
            My.Computer.Registry.LocalMachine.CreateSubKey("Software\DalmeNex Co.\Multi Copy\", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\DalmeNex Co.\Multi Copy\", True)
            ' Settings are stored as strings and reset to these defaults on every reinstall.
            Key.SetValue("StartupProtection", "True")
            Key.SetValue("Minimize", "True")
            Key.SetValue("SecurityLevel", "2")
            Key.SetValue("TrayIcon", "True")

            'Display the final progress
            Me.ProgressBar1.Value = 75
            Me.Label3.Text = "Finishing reinstallation..."
            ' Errors here are swallowed, so a failed shortcut still lets progress reach 100 and
            ' the success page appear.
            Try
                Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy", True)
                ' A missing flag defaults to "1", so absent values still create the shortcut; any
                ' value other than exactly "1" skips it.
                Dr = Key.GetValue("DesktopShortcut", "1")
                Sr = Key.GetValue("StartMenuShortcut", "1")
                Qr = Key.GetValue("QuickLaunchShortcut", "1")

                If Dr = "1" Then
                    WshShell = New IWshRuntimeLibrary.WshShellClass
                    Dim MyShortcut1 As IWshRuntimeLibrary.IWshShortcut
                    MyShortcut1 = WshShell.CreateShortcut(D)
                    MyShortcut1.TargetPath = Adr & "Multi Copy.exe"
                    MyShortcut1.IconLocation = Adr & "Icon.ico"
                    MyShortcut1.Description = "Launch DalmeNex Multi Copy"
                    MyShortcut1.Save()
                End If

                If Sr = "1" Then
                    WshShell = New IWshRuntimeLibrary.WshShellClass
                    Dim MyShortcut2 As IWshRuntimeLibrary.IWshShortcut
                    MyShortcut2 = WshShell.CreateShortcut(S)
                    MyShortcut2.TargetPath = Adr & "Multi Copy.exe"
                    MyShortcut2.IconLocation = Adr & "Icon.ico"
                    MyShortcut2.Description = "Launch DalmeNex Multi Copy"
                    MyShortcut2.Save()
                End If

                If Qr = "1" Then
                    WshShell = New IWshRuntimeLibrary.WshShellClass
                    Dim MyShortcut3 As IWshRuntimeLibrary.IWshShortcut
                    MyShortcut3 = WshShell.CreateShortcut(Q)
                    MyShortcut3.TargetPath = Adr & "Multi Copy.exe"
                    MyShortcut3.IconLocation = Adr & "Icon.ico"
                    MyShortcut3.Description = "Launch DalmeNex Multi Copy"
                    MyShortcut3.Save()
                End If
            Catch
            End Try

            ' Timer1 only advances to Page5 once this value is exactly 100.
            Me.ProgressBar1.Value = 100
        Catch ex As Exception
            Main.ErrStr = ex.Message
            Timer2.Enabled = True
        End Try
    End Sub

    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click
        ' End ends the whole process immediately, and only when the user answers Yes.
        If MsgBox("Are you sure you want to cancel the setup?" & vbCr & vbCr & "If you exit now, the program will not be uninstalled.", vbInformation + vbYesNo, "DalmeNex Install Now") = vbYes Then End
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.ProgressBar1.Value = 100 Then
            Timer1.Enabled = False
            Main.Page3.Visible = False
            Main.Page5.Visible = True
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Disabled first so the page switch runs only once.
        Timer2.Enabled = False
        Main.Page3.Visible = False
        Main.Page6.Visible = True
    End Sub
End Class
