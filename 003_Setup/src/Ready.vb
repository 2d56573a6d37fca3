''' <summary>
''' Drives the wizard's ready-to-install page. Install swaps Page5 for Page6, Back returns to Page4,
''' and Cancel asks first and then ends the whole program. Focus starts on Install when the page
''' loads.
''' </summary>
Public Class Ready

    Private Sub BInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BInstall.Click
        Wizard.Page5.Visible = False
        Wizard.Page6.Visible = True
    End Sub

    Private Sub BBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBack.Click
        Wizard.Page5.Visible = False
        Wizard.Page4.Visible = True
    End Sub

    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click
        ' End stops the process at once, so only a Yes answer leaves setup, and nothing is
        ' installed.
        If MsgBox("Are you sure you want to cancel the setup?" & vbCr & vbCr & "If you exit now, the program will not be installed.", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "DalmeNex Install Now") = MsgBoxResult.Yes Then
            End
        End If
    End Sub

    Private Sub Ready_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BInstall.Select()
    End Sub
End Class
