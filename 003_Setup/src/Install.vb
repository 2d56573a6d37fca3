' Install page: on load it passes the install folder, error text, shortcut choices, progress bar
' and Timer2 to Setup.Install. Timer1 swaps Page6 for Page7 once the bar is full, and Timer2's
' tick swaps Page6 for Page8.
Imports System.Windows.Forms

Public Class Install

    Private Sub Install_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Setup As New Setup
        Setup.Install(Wizard.Dest, Label3.Text, Wizard.ErrStr, Wizard.Desktop, Wizard.StartMenu, Wizard.QuickLaunch, ProgressBar1, _
                      Timer2)
    End Sub
    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click
        If MsgBox("Are you sure you want to cancel the setup?" & Chr(13) & Chr(13) & "If you exit now, the program will not be installed.", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "DalmeNex Install Now") = MsgBoxResult.Yes Then
            End
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Only an exact value of 100 moves on, so a bar stopping lower leaves this page showing.
        If ProgressBar1.Value = 100 Then
            Timer1.Enabled = False
            Wizard.Page6.Visible = False
            Wizard.Page7.Visible = True
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Stopping the timer first makes the page switch happen once.
        Timer2.Enabled = False
        Wizard.Page6.Visible = False
        Wizard.Page8.Visible = True
    End Sub
End Class
