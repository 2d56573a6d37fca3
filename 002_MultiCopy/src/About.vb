''' <summary>
''' On load, labels the form with its assembly's three-part version number.
''' </summary>
Public Class About
    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LVersion.Text = "Version " & GetType(About).Assembly.GetName().Version.ToString(3)
    End Sub
End Class
