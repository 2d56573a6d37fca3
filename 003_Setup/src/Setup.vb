' Installs the program in one pass. It extracts the bundled data.rar into the chosen folder with
' the bundled Unrar.exe, keeps copies of the archive, extractor and uninstaller in a shared
' program-data folder, writes the uninstall entry and default settings under HKEY_LOCAL_MACHINE,
' and creates the chosen shortcuts. Progress goes through 0, 25, 50, 75 and 100 while Status names
' each step. A missing archive or any exception puts a message in Err, enables Tmr and stops at
' that point, leaving the steps already done in place.
Imports IWshRuntimeLibrary
Imports Microsoft.Win32

Public Class Setup
    ''' <summary>
    ''' Reused for every registry key opened below, so it always points at the key opened last.
    ''' </summary>
    Private Key As RegistryKey
    ''' <summary>
    ''' Adr and App always end with a backslash once set, and D, S and Q are the full paths of the
    ''' desktop, Start Menu and Quick Launch shortcuts.
    ''' </summary>
    Private D, S, Q, Adr, App As String
    ''' <summary>
    ''' Ends with a backslash so file names can be appended directly.
    ''' </summary>
    Private Data As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\DalmeNex Corporation\Multi Copy\"
    Dim WshShell As WshShellClass

    Public Sub Install(ByVal Dest As String, ByRef Status As String, ByRef Err As String, ByVal DesktopIcon As Boolean, ByVal StartMenuIcon As Boolean, ByVal QuickLaunchIcon As Boolean, ByVal Progress As ProgressBar, ByVal Tmr As Timer)
        Try
            Progress.Value = 0
            Status = "Preparing to install..."
            ' For example, "C:\Apps\Multi Copy" becomes "C:\Apps\Multi Copy\". Every later path is
            ' built by appending to Adr.
            If Dest.EndsWith("\") Then
                Adr = Dest
            Else
                Adr = Dest & "\"
            End If
            ' App is the folder holding data.rar and Unrar.exe.
            If Application.StartupPath.EndsWith("\") Then
                App = Application.StartupPath
            Else
                App = Application.StartupPath & "\"
            End If
            If Not IO.File.Exists(Adr) Then
                ' CreateDirectory also creates any missing parent folders and does nothing if the
                ' folder already exists.
                IO.Directory.CreateDirectory(Adr)
            End If
            If Not IO.File.Exists(Data) Then
                IO.Directory.CreateDirectory(Data)
            End If
            ' All three paths are computed, but each is only used if its shortcut option is
            ' chosen.
            D = My.Computer.FileSystem.SpecialDirectories.Desktop & "\Multi Copy.lnk"
            S = My.Computer.FileSystem.SpecialDirectories.Programs & "\Multi Copy.lnk"
            ' Quick Launch is in the roaming Application Data folder.
            Q = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Internet Explorer\Quick Launch\Multi Copy.lnk"
            Progress.Value = 25
            Status = "Copying files..."
            ' Returns before anything is extracted or written to the registry. The folders created
            ' above stay.
            If Not IO.File.Exists(App & "data.rar") Then
                Err = "Data file doesn't exists."
                Tmr.Enabled = True
                Exit Sub
            Else
                ' x extracts with folder paths and -o+ overwrites existing files. Paths are quoted
                ' for spaces, the folder without its last backslash, which would escape the quote.
                ' WaitForExit is needed because the lines below read the extracted Uninstall.exe;
                ' an exit code other than 0 means the files were not all extracted.
                With Process.Start(App & "Unrar.exe", " x -o+ """ & App & "data.rar"" """ & Adr.TrimEnd("\"c) & """")
                    .WaitForExit()
                    If .ExitCode <> 0 Then Throw New Exception("Data file couldn't be extracted.")
                End With
                ' The True argument overwrites earlier copies, so running setup again does not
                ' fail here.
                IO.File.Copy(App & "data.rar", Data & "data.rar", True)
                IO.File.Copy(App & "Unrar.exe", Data & "Unrar.exe", True)
                ' Uninstall.exe is moved out of the install folder into Data, which is where
                ' UninstallString points.
                IO.File.Copy(Adr & "Uninstall.exe", Data & "Uninstall.exe", True)
                IO.File.Delete(Adr & "Uninstall.exe")
            End If
            Progress.Value = 50
            Status = "Writting registry values..."
            ' CreateSubKey makes the key if it is missing, and OpenSubKey with True then reopens
            ' it for writing.
            My.Computer.Registry.LocalMachine.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy\", RegistryKeyPermissionCheck.ReadWriteSubTree)
            Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy\", True)
            ' Both folders are recorded next to the standard uninstall values.
            Key.SetValue("DataPath", Data)
            Key.SetValue("DestPath", Adr)
            Key.SetValue("Publisher", "DalmeNex Corporation")
            Key.SetValue("DisplayIcon", Adr & "Multi Copy.exe")
            Key.SetValue("DisplayName", "DalmeNex Multi Copy")
            Key.SetValue("DisplayVersion", "1.0.0")
            Key.SetValue("UninstallString", Data & "Uninstall.exe")
            ' Default settings are stored as strings such as "True", "False" and "100", not as
            ' registry numbers.
            My.Computer.Registry.LocalMachine.CreateSubKey("Software\DalmeNex Co.\Multi Copy\", RegistryKeyPermissionCheck.ReadWriteSubTree)
            Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\DalmeNex Co.\Multi Copy\", True)
            Key.SetValue("FirstRun", "True")
            Key.SetValue("Minimize", "True")
            Key.SetValue("Enable", "False")
            Key.SetValue("CheckUpdate", "False")
            Key.SetValue("MinClose", "True")
            Key.SetValue("OnTop", "True")
            Key.SetValue("Opacity", "False")
            Key.SetValue("OpacityValue", "100")
            Key.SetValue("Linefeeds", "0")
            Progress.Value = 75
            Status = "Finishing installation..."
            ' Key still points at the settings key from above, so the uninstall key is reopened
            ' before the shortcut choice is stored as "1" or "0".
            If DesktopIcon = True Then
                Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy\", True)
                Key.SetValue("DesktopShortcut", "1")
                WshShell = New WshShellClass
                ' CreateShortcut returns a plain object, which has to be cast before its
                ' properties can be set. Save writes the .lnk file at D.
                Dim objShortcut As IWshShortcut = DirectCast(WshShell.CreateShortcut(D), IWshRuntimeLibrary.IWshShortcut)
                objShortcut.TargetPath = Adr & "Multi Copy.exe"
                objShortcut.IconLocation = Adr & "Icon.ico"
                objShortcut.Description = "Launch DalmeNex Multi Copy"
                objShortcut.Save()
            Else
                Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy\", True)
                Key.SetValue("DesktopShortcut", "0")
            End If
            ' Same pattern as the desktop shortcut, using path S and the value StartMenuShortcut.
            If StartMenuIcon = True Then
                Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy\", True)
                Key.SetValue("StartMenuShortcut", "1")
                WshShell = New WshShellClass
                Dim objShortcut As IWshShortcut = DirectCast(WshShell.CreateShortcut(S), IWshRuntimeLibrary.IWshShortcut)
                objShortcut.TargetPath = Adr & "Multi Copy.exe"
                objShortcut.IconLocation = Adr & "Icon.ico"
                objShortcut.Description = "Launch DalmeNex Multi Copy"
                objShortcut.Save()
            Else
                Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy\", True)
                Key.SetValue("StartMenuShortcut", "0")
            End If
            ' Same pattern again, with path Q and the value QuickLaunchShortcut.
            If QuickLaunchIcon = True Then
                Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy\", True)
                Key.SetValue("QuickLaunchShortcut", "1")
                WshShell = New WshShellClass
                Dim objShortcut As IWshShortcut = DirectCast(WshShell.CreateShortcut(Q), IWshRuntimeLibrary.IWshShortcut)
                objShortcut.TargetPath = Adr & "Multi Copy.exe"
                objShortcut.IconLocation = Adr & "Icon.ico"
                objShortcut.Description = "Launch DalmeNex Multi Copy"
                objShortcut.Save()
            Else
                Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy\", True)
                Key.SetValue("QuickLaunchShortcut", "0")
            End If
            ' On success Tmr is left unchanged and Err is not written.
            Progress.Value = 100
        Catch ex As Exception
            ' Err receives only the message, and Tmr is enabled just as for a missing archive.
            Err = ex.Message
            Tmr.Enabled = True
        End Try
    End Sub
End Class
