''' <summary>
''' Edits Main.Str: OK puts the text back for Main to replace the entry with; Cancel leaves it.
''' </summary>
Public Class EditItem
    Private Sub EditItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TText.Text = My.Forms.Main.Str
    End Sub

    Private Sub BOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BOK.Click
        My.Forms.Main.Str = TText.Text
    End Sub
End Class
