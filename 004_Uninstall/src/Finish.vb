''' <summary>
''' Page5, shown once Reinstall or Uninstall is done.
''' </summary>
Public Class Finish

    Private Sub BFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BFinish.Click
        End
    End Sub

End Class
