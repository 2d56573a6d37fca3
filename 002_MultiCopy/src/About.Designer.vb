<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LName = New System.Windows.Forms.Label
        Me.LVersion = New System.Windows.Forms.Label
        Me.BOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LName
        '
        Me.LName.AutoSize = True
        Me.LName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LName.Location = New System.Drawing.Point(12, 12)
        Me.LName.Name = "LName"
        Me.LName.Text = "DalmeNex Multi Copy"
        '
        'LVersion
        '
        Me.LVersion.AutoSize = True
        Me.LVersion.Location = New System.Drawing.Point(12, 34)
        Me.LVersion.Name = "LVersion"
        Me.LVersion.Text = "Version"
        '
        'BOK
        '
        Me.BOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BOK.Location = New System.Drawing.Point(177, 60)
        Me.BOK.Name = "BOK"
        Me.BOK.Size = New System.Drawing.Size(75, 23)
        Me.BOK.Text = "OK"
        Me.BOK.UseVisualStyleBackColor = True
        '
        'About
        '
        Me.AcceptButton = Me.BOK
        Me.CancelButton = Me.BOK
        Me.ClientSize = New System.Drawing.Size(264, 95)
        Me.Controls.Add(Me.LName)
        Me.Controls.Add(Me.LVersion)
        Me.Controls.Add(Me.BOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LName As System.Windows.Forms.Label
    Friend WithEvents LVersion As System.Windows.Forms.Label
    Friend WithEvents BOK As System.Windows.Forms.Button
End Class
