''' <summary>
''' Fourth wizard step, for shortcut options: Next copies three checkbox choices into Wizard's flags
''' and swaps Page4 for Page5, Back returns to Page3, and Cancel asks before quitting.
''' </summary>
Public Class Tasks

    Private Sub BNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNext.Click

        ' The flags are set only here, so leaving through Back keeps Wizard's earlier values.
        Wizard.Desktop = CheckBox1.Checked
        Wizard.StartMenu = CheckBox2.Checked
        Wizard.QuickLaunch = CheckBox3.Checked

        Wizard.Page4.Visible = False
        Wizard.Page5.Visible = True

    End Sub

    Private Sub BBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBack.Click

        Wizard.Page4.Visible = False
        Wizard.Page3.Visible = True

    End Sub

    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click

        ' On Yes, End stops the whole program at once; on No this page stays shown.
        If MsgBox("Are you sure you want to cancel the setup?" & Chr(13) & Chr(13) & _
               "If you exit now, the program will not be installed.", vbInformation + vbYesNo, "DalmeNex Install Now") = vbYes Then
            End
        End If

    End Sub

    Private Sub Tasks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Focus starts on Next.
        BNext.Select()

    End Sub

End Class
