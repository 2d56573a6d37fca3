''' <summary>
''' Page2: Next goes on to the chosen page, Reinstall (Page3) or Uninstall (Page4).
''' </summary>
Public Class Choose

    ''' <summary>
    ''' Page2 is hidden before either page is shown. RadioButton1 picks Page3, and any other choice
    ''' falls through to Page4.
    ''' </summary>
    Private Sub BNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNext.Click
        Main.Page2.Visible = False
        If RadioButton1.Checked Then
            Main.Page3.Visible = True
        Else
            Main.Page4.Visible = True
        End If
    End Sub

    Private Sub BBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBack.Click
        Main.Page2.Visible = False
        Main.Page1.Visible = True
    End Sub

    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click
        ' Yes ends the program at once with End, before anything is uninstalled; No returns to the
        ' page.
        If MsgBox("Are you sure you want to cancel the setup?" & vbCr & vbCr & "If you exit now, the program will not be uninstalled.", vbYesNo + vbInformation, "DalmeNex Install Now") = vbYes Then End
    End Sub

End Class
