<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Wizard
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Page1 = New Welcome
        Me.Page2 = New License
        Me.Page3 = New Destination
        Me.Page4 = New Tasks
        Me.Page5 = New Ready
        Me.Page6 = New Install
        Me.Page7 = New Finish
        Me.Page8 = New Errors
        Me.SuspendLayout()
        ' Only Page1 shows at first: Install does its work in Load, when it first shows.
        Me.Page2.Visible = False
        Me.Page3.Visible = False
        Me.Page4.Visible = False
        Me.Page5.Visible = False
        Me.Page6.Visible = False
        Me.Page7.Visible = False
        Me.Page8.Visible = False
        '
        'Wizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 518)
        ' Added last to first, so a later page is in front: a failed install shows both Page7 and Page8.
        Me.Controls.Add(Me.Page8)
        Me.Controls.Add(Me.Page7)
        Me.Controls.Add(Me.Page6)
        Me.Controls.Add(Me.Page5)
        Me.Controls.Add(Me.Page4)
        Me.Controls.Add(Me.Page3)
        Me.Controls.Add(Me.Page2)
        Me.Controls.Add(Me.Page1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Wizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Multi Copy Setup"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents Page1 As Welcome
    Friend WithEvents Page2 As License
    Friend WithEvents Page3 As Destination
    Friend WithEvents Page4 As Tasks
    Friend WithEvents Page5 As Ready
    Friend WithEvents Page6 As Install
    Friend WithEvents Page7 As Finish
    Friend WithEvents Page8 As Errors
End Class
