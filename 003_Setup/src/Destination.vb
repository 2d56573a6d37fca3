''' <summary>
''' Lets the user choose the install folder, defaulting to a folder under Program Files, and shows
''' that drive's free space beside a fixed required size. The label is recomputed on load, after
''' browsing and on every text change. Next saves the path to Wizard.Dest and swaps Page3 for Page4,
''' Back shows Page2, and Cancel ends the process after a Yes.
''' </summary>
Public Class Destination
    Private Sub BBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBrowse.Click
        If Folder.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = Folder.SelectedPath
            ' Free bytes are integer-divided by 1024000, so 5,120,000,000 bytes shows as 5000 MB.
            Label5.Text = "Space Required: 712 KB" & Chr(13) & "Space Available: " & My.Computer.FileSystem.GetDriveInfo(TextBox1.Text).AvailableFreeSpace \ 1024000 & " MB"
        End If
    End Sub
    Private Sub BNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNext.Click
        ' The text is stored as typed, with no check that the folder exists.
        Wizard.Dest = TextBox1.Text
        Wizard.Page3.Visible = False
        Wizard.Page4.Visible = True
    End Sub
    Private Sub BBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBack.Click
        Wizard.Page3.Visible = False
        Wizard.Page2.Visible = True
    End Sub
    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click
        ' End stops the whole application at once; answering No leaves the page open.
        If MsgBox("Are you sure you want to cancel the setup?" & Chr(13) & Chr(13) & "If you exit now, the program will not be installed.", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "DalmeNex Install Now") = vbYes Then End
    End Sub
    Private Sub Destination_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TextBox1.Text = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\DalmeNex Multi Copy"
            Label5.Text = "Space Required: 712 KB" & Chr(13) & "Space Available: " & My.Computer.FileSystem.GetDriveInfo(TextBox1.Text).AvailableFreeSpace \ 1024000 & " MB"
            BNext.Select()
        Catch
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            ' GetDriveInfo throws on partial or invalid paths while typing; the empty Catch keeps
            ' the previous label.
            Label5.Text = "Space Required: 712 KB" & Chr(13) & "Space Available: " & My.Computer.FileSystem.GetDriveInfo(TextBox1.Text).AvailableFreeSpace \ 1024000 & " MB"
        Catch
        End Try
    End Sub
End Class
