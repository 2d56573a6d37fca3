Public Class About
    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LVersion.Text = "Version " & My.Application.Info.Version.ToString(3)
    End Sub
End Class
