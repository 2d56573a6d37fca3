Public Class Welcome

    Private Sub BNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNext.Click

        Wizard.Page1.Visible = False
        Wizard.Page2.Visible = True

    End Sub

    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click

        If MsgBox("Are you sure you want to cancel the setup?" & Chr(13) & Chr(13) & _
                "If you exit now, the program will not be installed.", vbInformation + vbYesNo, "DalmeNex Install Now") = vbYes Then
            End
        End If

    End Sub

    Private Sub Welcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A missing key reads as "No"; only exactly "Yes" checks the box.
        ' Setting Checked raises CheckedChanged only on a change, so "Yes" is written back and
        ' "No" writes nothing.
        If GetSetting("DalmeNex Install Now", "Mode", "Wizard", "No") = "Yes" Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        BNext.Select()

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        ' The choice is saved immediately, so it persists even if setup is cancelled.
        If CheckBox1.Checked = True Then
            SaveSetting("DalmeNex Install Now", "Mode", "Wizard", "Yes")
        Else
            SaveSetting("DalmeNex Install Now", "Mode", "Wizard", "No")
        End If

    End Sub

End Class
