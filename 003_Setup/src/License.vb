''' <summary>
''' Page2 of the wizard: Next only once "I agree" is chosen. The text is the one Compact shows, kept
''' in Compact's resources.
''' </summary>
Public Class License

    ''' <summary>
    ''' Reads the agreement text from Compact's resource strings, so both forms show the same text
    ''' from one stored copy.
    ''' </summary>
    Private Sub License_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        R.Text = New System.ComponentModel.ComponentResourceManager(GetType(Compact)).GetString("RichTextBox1.Text")
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler; Next follows RadioButton1 alone, so choosing the
    ''' other button keeps Next disabled.
    ''' </summary>
    Private Sub RadioButtons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        BNext.Enabled = RadioButton1.Checked
    End Sub

    Private Sub BNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNext.Click
        Wizard.Page2.Visible = False
        Wizard.Page3.Visible = True
    End Sub

    Private Sub BBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBack.Click
        Wizard.Page2.Visible = False
        Wizard.Page1.Visible = True
    End Sub

    ''' <summary>
    ''' Yes ends the whole setup process at once with End, before anything is installed; No leaves
    ''' the page as it was.
    ''' </summary>
    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click
        If MsgBox("Are you sure you want to cancel the setup?" & Chr(13) & Chr(13) & _
                "If you exit now, the program will not be installed.", vbInformation + vbYesNo, "DalmeNex Install Now") = vbYes Then
            End
        End If
    End Sub

End Class
