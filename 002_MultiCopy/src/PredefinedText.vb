''' <summary>
''' Edits the text, placement and spacing settings held on the Main form. On load, it copies them
''' into the text box, radio buttons and check box, treating any type other than "After" as Before.
''' OK writes the controls back, storing only "After" or "Before". Cancel closes without writing
''' anything back.
''' </summary>
Public Class PredefinedText

    Private Sub PredefinedText_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TText.Text = My.Forms.Main.SetAltText
        If My.Forms.Main.SetType = "After" Then
            RBAfter.Checked = True
        Else
            RBBefore.Checked = True
        End If
        CBSpace.Checked = My.Forms.Main.SetSpace
    End Sub

    Private Sub BOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BOK.Click
        My.Forms.Main.SetAltText = TText.Text
        If RBAfter.Checked = True Then
            My.Forms.Main.SetType = "After"
        Else
            My.Forms.Main.SetType = "Before"
        End If
        My.Forms.Main.SetSpace = CBSpace.Checked
    End Sub

    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click
        Me.Close()
    End Sub


End Class
