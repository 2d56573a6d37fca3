<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditItem
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TText = New System.Windows.Forms.TextBox
        Me.BOK = New System.Windows.Forms.Button
        Me.BCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TText
        '
        Me.TText.Location = New System.Drawing.Point(12, 12)
        Me.TText.Multiline = True
        Me.TText.Name = "TText"
        Me.TText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TText.Size = New System.Drawing.Size(321, 100)
        Me.TText.TabIndex = 0
        '
        'BOK
        '
        Me.BOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BOK.Location = New System.Drawing.Point(177, 118)
        Me.BOK.Name = "BOK"
        Me.BOK.Size = New System.Drawing.Size(75, 23)
        Me.BOK.TabIndex = 1
        Me.BOK.Text = "OK"
        Me.BOK.UseVisualStyleBackColor = True
        '
        'BCancel
        '
        Me.BCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BCancel.Location = New System.Drawing.Point(258, 118)
        Me.BCancel.Name = "BCancel"
        Me.BCancel.Size = New System.Drawing.Size(75, 23)
        Me.BCancel.TabIndex = 2
        Me.BCancel.Text = "Cancel"
        Me.BCancel.UseVisualStyleBackColor = True
        '
        'EditItem
        '
        Me.AcceptButton = Me.BOK
        Me.CancelButton = Me.BCancel
        Me.ClientSize = New System.Drawing.Size(345, 153)
        Me.Controls.Add(Me.TText)
        Me.Controls.Add(Me.BOK)
        Me.Controls.Add(Me.BCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents TText As System.Windows.Forms.TextBox
    Friend WithEvents BOK As System.Windows.Forms.Button
    Friend WithEvents BCancel As System.Windows.Forms.Button
End Class
