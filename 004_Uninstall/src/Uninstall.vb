Imports System
Imports System.IO
Imports Microsoft.Win32

Public Class Uninstall

    Dim Key As RegistryKey
    Dim Data As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\DalmeNex Corporation\Multi Copy\"
    Dim D As String
    Dim S As String
    Dim Q As String
    Dim Adr As String

    Private Sub Uninstall_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ProgressBar1.Value = 25
            Label3.Text = "Preparing to uninstall..."

            D = My.Computer.FileSystem.SpecialDirectories.Desktop & "\Multi Copy.lnk"
            S = My.Computer.FileSystem.SpecialDirectories.Programs & "\Multi Copy.lnk"
            ' Quick Launch is in the roaming Application Data folder.
            Q = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Microsoft\Internet Explorer\Quick Launch\Multi Copy.lnk"

            ProgressBar1.Value = 25
            Label3.Text = "Deleting files..."

            ' Each step has its own Try. Without the uninstall key, or with the install folder
            ' left, the error page shows and nothing else is removed. Data is deleted only if the
            ' install folder delete succeeded; what stays of it (this program, which runs from
            ' there and which Windows keeps while it runs) doesn't stop the steps after.
            Try
                Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy", True)
                Adr = Key.GetValue("DestPath", "")
                Directory.Delete(Adr, True)
                Try
                    Directory.Delete(Data, True)
                Catch
                End Try
            Catch ex As Exception
                Main.ErrStr = ex.Message
                Timer2.Enabled = True
                Exit Sub
            End Try

            ProgressBar1.Value = 50
            Label3.Text = "Deleting registry values..."

            Try
                Key = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run\", True)
                ' False keeps an absent value from raising.
                Key.DeleteValue("DalmeNex Multi Copy", False)
                My.Computer.Registry.LocalMachine.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Uninstall\DalmeNex Multi Copy", False)
                My.Computer.Registry.LocalMachine.DeleteSubKeyTree("Software\DalmeNex Co.\Multi Copy", False)
            Catch
            End Try

            ProgressBar1.Value = 75
            Label3.Text = "Finishing uninstallation..."

            ' A shortcut that is already gone is passed over.
            Try
                File.Delete(D)
                File.Delete(S)
                File.Delete(Q)
            Catch
            End Try

            ProgressBar1.Value = 100

        Catch ex As Exception
            Main.ErrStr = ex.Message
            Timer2.Enabled = True
        End Try

    End Sub

    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click
        If MsgBox("Are you sure you want to cancel the setup?" & vbCr & vbCr & "If you exit now, the program will not be uninstalled.", vbYesNo + vbInformation, "DalmeNex Install Now") = vbYes Then End
    End Sub

    ''' <summary>
    ''' Timer1 starts enabled and polls until Load reaches 100.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ProgressBar1.Value = 100 Then
            Timer1.Enabled = False
            Main.Page4.Visible = False
            Main.Page5.Visible = True
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Disabled first so the page switch happens once.
        Timer2.Enabled = False
        Main.Page4.Visible = False
        Main.Page6.Visible = True
    End Sub

End Class
