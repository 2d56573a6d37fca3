Imports System.Windows.Forms

Public Class Finish

    Private Sub BFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BFinish.Click
        ' A failed launch is ignored so that Setup still exits below.
        Try
            If CheckBox1.Checked Then
                ' Avoids a doubled backslash when the install folder already ends with one. A
                ' slash, which Windows takes too, lets Mono find the program's folder.
                If Wizard.Dest.EndsWith("\") Then
                    Process.Start(Wizard.Dest & "Multi Copy.exe")
                Else
                    Process.Start(Wizard.Dest & "/Multi Copy.exe")
                End If
            End If
        Catch
        End Try
        End
    End Sub

    Private Sub Finish_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        BFinish.Select()
    End Sub
End Class
