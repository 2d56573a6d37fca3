''' <summary>
''' Installer window that lets the user pick a target folder and three options, then hands them,
''' with a progress bar and a timer, to Setup.Install. The install runs only after the first radio
''' button is chosen. After it, the same button turns into a finish step that can launch the
''' installed program. Err is only ever read when Timer1 ticks.
''' </summary>
Public Class Compact
    Dim Status As String
    Dim Err As String
    Dim WithEvents Timer1 As New Timer
    Private Sub RadioButtons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        If RadioButton1.Checked = True Then
            BInstall.Enabled = True
        Else
            BInstall.Enabled = False
        End If
    End Sub

    Private Sub BBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBrowse.Click
        If Folder.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = Folder.SelectedPath
        End If
    End Sub


    Private Sub BInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BInstall.Click
        ' The button's caption doubles as the form's state: "Install" on the first click, "Finish"
        ' after.
        If BInstall.Text = "Install" Then
            Dim Inst As New Setup
            ProgressBar1.Visible = True
            G1.Enabled = False
            G2.Enabled = False
            G3.Enabled = False
            BInstall.Enabled = False
            ' Runs on the UI thread, so the lines below wait until Install returns.
            Inst.Install(TextBox1.Text, Status, Err, CheckBox1.Checked, CheckBox2.Checked, CheckBox3.Checked, ProgressBar1, Timer1)
            ProgressBar1.Visible = False
            BInstall.Enabled = True
            BInstall.Text = "Finish"
            BInstall.Select()
        Else
            If MsgBox("Do you want to run the installed software now?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Installation Completed") = MsgBoxResult.Yes Then
                System.Diagnostics.Process.Start(System.IO.Path.Combine(TextBox1.Text, "Multi Copy.exe"))
            End If
            End
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole process at once.
    ''' </summary>
    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click
        End
    End Sub

    ''' <summary>
    ''' Setup.Install enables Timer1 when the install fails.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled before the modal box, since ticks keep firing while it is open and would stack
        ' dialogs.
        Timer1.Enabled = False
        MsgBox(Err, MsgBoxStyle.Critical, "Installation Failed")
    End Sub

    Private Sub Compact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Default target, which Browse or typing can replace.
        TextBox1.Text = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\DalmeNex Multi Copy"
    End Sub
End Class
