Imports System.IO

Public Class UpdaterTests
    <Fact>
    Public Sub StartShowsTheInstalledVersion()
        Directory.CreateDirectory(Path.Combine(Application.StartupPath, "update"))
        File.WriteAllText(Path.Combine(Application.StartupPath, "update", "update.ver"), "1.0.0")
        Ui.Run(Sub()
                   Dim Form As Updater.Main = Updater.My.MyProject.Forms.Main
                   Form.Show()
                   Assert.Contains("Current Version: 1.0.0", Form.LInfo.Text)
               End Sub)
    End Sub
End Class
