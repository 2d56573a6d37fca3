''' <summary>
''' Shows the wizard's collected error text in R on load and ends the application when Finish is
''' clicked.
''' </summary>
Public Class Errors
    Private Sub Errors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        R.Text = Wizard.ErrStr
        BFinish.Select()
    End Sub
    Private Sub BFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BFinish.Click
        End
    End Sub
End Class
