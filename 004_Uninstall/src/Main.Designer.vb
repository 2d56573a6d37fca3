<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Page1 = New Welcome
        Me.Page2 = New Choose
        Me.Page3 = New Reinstall
        Me.Page4 = New Uninstall
        Me.Page5 = New Finish
        Me.Page6 = New Errors
        Me.SuspendLayout()
        ' Only Page1 shows at first: Reinstall and Uninstall do their work in Load, when they first show.
        Me.Page2.Visible = False
        Me.Page3.Visible = False
        Me.Page4.Visible = False
        Me.Page5.Visible = False
        Me.Page6.Visible = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 518)
        ' Added last to first, so a later page is in front: a failed reinstall shows both Page5 and Page6.
        Me.Controls.Add(Me.Page6)
        Me.Controls.Add(Me.Page5)
        Me.Controls.Add(Me.Page4)
        Me.Controls.Add(Me.Page3)
        Me.Controls.Add(Me.Page2)
        Me.Controls.Add(Me.Page1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Multi Copy Setup"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents Page1 As Welcome
    Friend WithEvents Page2 As Choose
    Friend WithEvents Page3 As Reinstall
    Friend WithEvents Page4 As Uninstall
    Friend WithEvents Page5 As Finish
    Friend WithEvents Page6 As Errors
End Class
