Imports System.IO
Imports System.ComponentModel

Public Class Main
    ''' <summary>
    ''' Shared data folder under the machine-wide application data path; it receives the downloaded
    ''' version file and the archive copy, and contains the extraction folder.
    ''' </summary>
    Dim AppData As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\DalmeNex Corporation\Multi Copy"
    Dim Cur As String
    Dim Ver As String
    Dim App As String = Application.StartupPath
    Dim Tmp As String = AppData & "\upd"
    Dim Lst As String()
    Dim i As Integer

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The installed version is read once here and kept in Cur for both workers; if it
            ' cannot be read, End closes the whole updater before the form is usable.
            Cur = My.Computer.FileSystem.ReadAllText(App & "\update\update.ver")
            LInfo.Text = "Current Version: " & Cur & vbNewLine & vbNewLine & "Latest Version: Unknown"
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, Text)
            End
        End Try
    End Sub

    Private Sub BUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUpdate.Click
        ' The IsBusy check ignores clicks while the worker runs, because RunWorkerAsync throws on
        ' a busy worker.
        If Not BG2.IsBusy Then BG2.RunWorkerAsync()
    End Sub

    Private Sub BGetInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGetInfo.Click
        If Not BG1.IsBusy Then BG1.RunWorkerAsync()
    End Sub

    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click
        End
    End Sub

    Private Sub BG1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BG1.DoWork
        Try
            ' The worker's thread hands each change of the form's controls to the form's own thread.
            Invoke(New MethodInvoker(Sub() LInfo.Text = "Current Version: " & Cur & vbNewLine & vbNewLine & "Latest Version: Downloading..."))
            ' No credentials, no progress UI, a 1,000,000,000 ms timeout, and overwrite of an
            ' earlier download.
            My.Computer.Network.DownloadFile("http://update.pellevio.example/multicopy/update.ver", AppData & "\multicopy.ver", "", "", False, 1000000000, True)
            Ver = My.Computer.FileSystem.ReadAllText(AppData & "\multicopy.ver")
            Invoke(New MethodInvoker(Sub()
                                         LInfo.Text = "Current Version: " & Cur & vbNewLine & vbNewLine & "Latest Version: " & Ver
                                         ' The update button is enabled only after Ver holds the
                                         ' downloaded text, which BG2 compares against Cur.
                                         BUpdate.Enabled = True
                                     End Sub))
        Catch exc As Exception
            Invoke(New MethodInvoker(Sub() LInfo.Text = "Current Version: " & Cur & vbNewLine & vbNewLine & "Latest Version: Error"))
            MsgBox(exc.Message, MsgBoxStyle.Critical, Text)
        End Try
    End Sub

    Private Sub BG2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BG2.DoWork
        Try
            ' Version compares components numerically: Ver "1.2.10" beats Cur "1.2.9", where a
            ' text comparison would not. Text that does not parse throws and reaches the Catch
            ' below.
            If New Version(Ver) > New Version(Cur) Then
                If MsgBox("The DalmeNex Multi Copy will be automatically closed while updating. Do you want to proceed?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Text) = MsgBoxResult.Yes Then
                    ' No progress dialog: Mono's VB runtime fails to build the one that showUI asks for.
                    My.Computer.Network.DownloadFile("http://update.pellevio.example/multicopy/update.upd", App & "\update\update.upd", "", "", False, 1000000000, True)
                    ' The copy gets a .zip extension so the Shell, in Unzip, opens it as a zip
                    ' folder.
                    File.Copy(App & "\update\update.upd", AppData & "\multicopy.zip", True)
                    Dim P As Process
                    ' Every running process with this name is killed so that its files can be
                    ' overwritten below.
                    For Each P In Process.GetProcessesByName("Multi Copy")
                        P.Kill()
                    Next
                    ' Recreating the folder empty means the listing below holds only this
                    ' archive's files, and Unzip's item count starts from zero.
                    If Directory.Exists(Tmp) Then Directory.Delete(Tmp, True)
                    Directory.CreateDirectory(Tmp)
                    Unzip(AppData & "\multicopy.zip", Tmp)
                    ' GetFiles lists top-level files only, so folders inside the archive are not
                    ' copied into the program folder.
                    Lst = Directory.GetFiles(Tmp)
                    For i = 0 To Lst.Length - 1
                        File.Copy(Lst(i), App & "\" & My.Computer.FileSystem.GetName(Lst(i)), True)
                    Next
                    Directory.Delete(Tmp, True)
                    ' The new version is recorded only after every file has been copied, so an
                    ' exception earlier leaves the old version in place.
                    My.Computer.FileSystem.WriteAllText(App & "\update\update.ver", Ver, False)
                    MsgBox("Update successfully completed!", MsgBoxStyle.Information, Text)
                End If
            Else
                MsgBox("Your software is up to date!", MsgBoxStyle.Information, Text)
            End If
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, Text)
        End Try
    End Sub

    Public Sub Unzip(ByVal Source As String, ByVal Dest As String)
        Dim Shell As New Shell32.ShellClass
        Dim FilesToCopy As Shell32.Folder = Shell.NameSpace(Source)
        Dim CopyToHere As Shell32.Folder = Shell.NameSpace(Dest)

        Dim CopyItems As Shell32.FolderItems = FilesToCopy.Items
        ' Option 20 is 4 plus 16: no progress dialog, and "Yes to All" for any confirmation.
        CopyToHere.CopyHere(CopyItems, 20)
        ' CopyHere returns before the Shell has copied everything: wait until every item is there.
        Do While CopyToHere.Items.Count < CopyItems.Count
            ' With three items in the archive, the loop polls every 100 ms until the destination
            ' also lists three.
            Threading.Thread.Sleep(100)
        Loop
    End Sub
End Class
