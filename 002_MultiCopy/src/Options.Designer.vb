<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GBOptions = New System.Windows.Forms.GroupBox
        Me.CBMinimize = New System.Windows.Forms.CheckBox
        Me.CBEnable = New System.Windows.Forms.CheckBox
        Me.CBCheckUpdate = New System.Windows.Forms.CheckBox
        Me.CBMinClose = New System.Windows.Forms.CheckBox
        Me.CBOnTop = New System.Windows.Forms.CheckBox
        Me.CBOpacity = New System.Windows.Forms.CheckBox
        Me.NOpacity = New System.Windows.Forms.NumericUpDown
        Me.LLinefeeds = New System.Windows.Forms.Label
        Me.CBLinefeeds = New System.Windows.Forms.ComboBox
        Me.BOK = New System.Windows.Forms.Button
        Me.BCancel = New System.Windows.Forms.Button
        Me.GBOptions.SuspendLayout()
        Me.SuspendLayout()
        Me.CBMinimize.AutoSize = True
        Me.CBMinimize.Location = New System.Drawing.Point(9, 20)
        Me.CBMinimize.Name = "CBMinimize"
        Me.CBMinimize.Text = "Start hidden in the tray"
        Me.CBMinimize.UseVisualStyleBackColor = True
        Me.CBEnable.AutoSize = True
        Me.CBEnable.Location = New System.Drawing.Point(9, 43)
        Me.CBEnable.Name = "CBEnable"
        Me.CBEnable.Text = "Enable the copy engine at start"
        Me.CBEnable.UseVisualStyleBackColor = True
        Me.CBCheckUpdate.AutoSize = True
        Me.CBCheckUpdate.Location = New System.Drawing.Point(9, 66)
        Me.CBCheckUpdate.Name = "CBCheckUpdate"
        Me.CBCheckUpdate.Text = "Check for updates at start"
        Me.CBCheckUpdate.UseVisualStyleBackColor = True
        Me.CBMinClose.AutoSize = True
        Me.CBMinClose.Location = New System.Drawing.Point(9, 89)
        Me.CBMinClose.Name = "CBMinClose"
        Me.CBMinClose.Text = "Hide to the tray on close"
        Me.CBMinClose.UseVisualStyleBackColor = True
        Me.CBOnTop.AutoSize = True
        Me.CBOnTop.Location = New System.Drawing.Point(9, 112)
        Me.CBOnTop.Name = "CBOnTop"
        Me.CBOnTop.Text = "Always on top"
        Me.CBOnTop.UseVisualStyleBackColor = True
        Me.CBOpacity.AutoSize = True
        Me.CBOpacity.Location = New System.Drawing.Point(9, 135)
        Me.CBOpacity.Name = "CBOpacity"
        Me.CBOpacity.Text = "Opacity (%):"
        Me.CBOpacity.UseVisualStyleBackColor = True
        Me.NOpacity.Location = New System.Drawing.Point(120, 133)
        Me.NOpacity.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NOpacity.Name = "NOpacity"
        Me.NOpacity.Size = New System.Drawing.Size(50, 20)
        Me.NOpacity.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.LLinefeeds.AutoSize = True
        Me.LLinefeeds.Location = New System.Drawing.Point(6, 164)
        Me.LLinefeeds.Name = "LLinefeeds"
        Me.LLinefeeds.Text = "Text with linefeeds:"
        Me.CBLinefeeds.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBLinefeeds.Items.AddRange(New Object() {"Keep linefeeds", "Split into items", "Ask each time"})
        Me.CBLinefeeds.Location = New System.Drawing.Point(130, 161)
        Me.CBLinefeeds.Name = "CBLinefeeds"
        Me.CBLinefeeds.Size = New System.Drawing.Size(170, 21)
        Me.GBOptions.Controls.Add(Me.CBMinimize)
        Me.GBOptions.Controls.Add(Me.CBEnable)
        Me.GBOptions.Controls.Add(Me.CBCheckUpdate)
        Me.GBOptions.Controls.Add(Me.CBMinClose)
        Me.GBOptions.Controls.Add(Me.CBOnTop)
        Me.GBOptions.Controls.Add(Me.CBOpacity)
        Me.GBOptions.Controls.Add(Me.NOpacity)
        Me.GBOptions.Controls.Add(Me.LLinefeeds)
        Me.GBOptions.Controls.Add(Me.CBLinefeeds)
        Me.GBOptions.Location = New System.Drawing.Point(12, 12)
        Me.GBOptions.Name = "GBOptions"
        Me.GBOptions.Size = New System.Drawing.Size(321, 195)
        Me.GBOptions.Text = " Options "
        Me.BOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BOK.Location = New System.Drawing.Point(177, 213)
        Me.BOK.Name = "BOK"
        Me.BOK.Size = New System.Drawing.Size(75, 23)
        Me.BOK.Text = "OK"
        Me.BOK.UseVisualStyleBackColor = True
        Me.BCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BCancel.Location = New System.Drawing.Point(258, 213)
        Me.BCancel.Name = "BCancel"
        Me.BCancel.Size = New System.Drawing.Size(75, 23)
        Me.BCancel.Text = "Cancel"
        Me.BCancel.UseVisualStyleBackColor = True
        Me.AcceptButton = Me.BOK
        Me.CancelButton = Me.BCancel
        Me.ClientSize = New System.Drawing.Size(345, 248)
        Me.Controls.Add(Me.GBOptions)
        Me.Controls.Add(Me.BOK)
        Me.Controls.Add(Me.BCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.GBOptions.ResumeLayout(False)
        Me.GBOptions.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents GBOptions As System.Windows.Forms.GroupBox
    Friend WithEvents CBMinimize As System.Windows.Forms.CheckBox
    Friend WithEvents CBEnable As System.Windows.Forms.CheckBox
    Friend WithEvents CBCheckUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents CBMinClose As System.Windows.Forms.CheckBox
    Friend WithEvents CBOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents CBOpacity As System.Windows.Forms.CheckBox
    Friend WithEvents NOpacity As System.Windows.Forms.NumericUpDown
    Friend WithEvents LLinefeeds As System.Windows.Forms.Label
    Friend WithEvents CBLinefeeds As System.Windows.Forms.ComboBox
    Friend WithEvents BOK As System.Windows.Forms.Button
    Friend WithEvents BCancel As System.Windows.Forms.Button
End Class
