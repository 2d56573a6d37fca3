''' <summary>
''' Page6, shown after a failure; read on Load, so Main.ErrStr is set first.
''' </summary>
Public Class Errors

    Private Sub Errors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        R.Text = Main.ErrStr
        BFinish.Select()
    End Sub

    Private Sub BFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BFinish.Click
        End
    End Sub

End Class
