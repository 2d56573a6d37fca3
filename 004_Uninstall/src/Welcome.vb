''' <summary>
''' First wizard page: Next swaps Main's Page1 for Page2, and Cancel ends the whole program after a
''' Yes in the confirmation box.
''' </summary>
Public Class Welcome

    Private Sub BNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNext.Click
        Main.Page1.Visible = False
        Main.Page2.Visible = True
    End Sub

    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click
        ' End stops the process at once, so no later page runs.
        If MsgBox("Are you sure you want to cancel the setup?" & vbCr & vbCr & "If you exit now, the program will not be uninstalled.", vbYesNo + vbInformation, "DalmeNex Install Now") = vbYes Then End
    End Sub

    Private Sub Welcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BNext.Select()
    End Sub

End Class
