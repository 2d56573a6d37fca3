<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Compact
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Compact))
        Me.BBrowse = New System.Windows.Forms.Button
        Me.G1 = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Folder = New System.Windows.Forms.FolderBrowserDialog
        Me.G2 = New System.Windows.Forms.GroupBox
        Me.G3 = New System.Windows.Forms.GroupBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.BInstall = New System.Windows.Forms.Button
        Me.BCancel = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.G1.SuspendLayout()
        Me.G2.SuspendLayout()
        Me.G3.SuspendLayout()
        Me.SuspendLayout()
        '
        'BBrowse
        '
        Me.BBrowse.Location = New System.Drawing.Point(252, 17)
        Me.BBrowse.Name = "BBrowse"
        Me.BBrowse.Size = New System.Drawing.Size(75, 23)
        Me.BBrowse.TabIndex = 0
        Me.BBrowse.Text = "Browse..."
        Me.BBrowse.UseVisualStyleBackColor = True
        '
        'G1
        '
        Me.G1.Controls.Add(Me.RadioButton2)
        Me.G1.Controls.Add(Me.RadioButton1)
        Me.G1.Controls.Add(Me.RichTextBox1)
        Me.G1.Location = New System.Drawing.Point(8, 8)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(337, 191)
        Me.G1.TabIndex = 1
        Me.G1.TabStop = False
        Me.G1.Text = " License Agreement "
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(137, 168)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(91, 17)
        Me.RadioButton2.TabIndex = 4
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "I do not agree"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(13, 168)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.Text = "I agree"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(13, 19)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(318, 143)
        Me.RichTextBox1.TabIndex = 3
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(9, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(237, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "C:\Program Files\DalmeNex Multi Copy"
        '
        'Folder
        '
        Me.Folder.Description = "Please select a folder from below:"
        '
        'G2
        '
        Me.G2.Controls.Add(Me.TextBox1)
        Me.G2.Controls.Add(Me.BBrowse)
        Me.G2.Location = New System.Drawing.Point(12, 205)
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(333, 51)
        Me.G2.TabIndex = 2
        Me.G2.TabStop = False
        Me.G2.Text = " Destination "
        '
        'G3
        '
        Me.G3.Controls.Add(Me.CheckBox3)
        Me.G3.Controls.Add(Me.CheckBox2)
        Me.G3.Controls.Add(Me.CheckBox1)
        Me.G3.Location = New System.Drawing.Point(12, 262)
        Me.G3.Name = "G3"
        Me.G3.Size = New System.Drawing.Size(333, 93)
        Me.G3.TabIndex = 3
        Me.G3.TabStop = False
        Me.G3.Text = " Additional Tasks "
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(9, 70)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(168, 17)
        Me.CheckBox3.TabIndex = 42
        Me.CheckBox3.Text = "Create Quick Launch shortcut"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(9, 47)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(153, 17)
        Me.CheckBox2.TabIndex = 41
        Me.CheckBox2.Text = "Create Start Menu shortcut"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(9, 24)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(141, 17)
        Me.CheckBox1.TabIndex = 40
        Me.CheckBox1.Text = "Create Desktop shortcut"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'BInstall
        '
        Me.BInstall.Location = New System.Drawing.Point(189, 361)
        Me.BInstall.Name = "BInstall"
        Me.BInstall.Size = New System.Drawing.Size(75, 23)
        Me.BInstall.TabIndex = 4
        Me.BInstall.Text = "Install"
        Me.BInstall.UseVisualStyleBackColor = True
        '
        'BCancel
        '
        Me.BCancel.Location = New System.Drawing.Point(270, 361)
        Me.BCancel.Name = "BCancel"
        Me.BCancel.Size = New System.Drawing.Size(75, 23)
        Me.BCancel.TabIndex = 5
        Me.BCancel.Text = "Cancel"
        Me.BCancel.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 361)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(171, 23)
        Me.ProgressBar1.TabIndex = 6
        Me.ProgressBar1.Visible = False
        '
        'Compact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(357, 392)
        Me.Controls.Add(Me.BCancel)
        Me.Controls.Add(Me.BInstall)
        Me.Controls.Add(Me.G3)
        Me.Controls.Add(Me.G2)
        Me.Controls.Add(Me.G1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Compact"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Multi Copy Setup"
        Me.G1.ResumeLayout(False)
        Me.G1.PerformLayout()
        Me.G2.ResumeLayout(False)
        Me.G2.PerformLayout()
        Me.G3.ResumeLayout(False)
        Me.G3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BBrowse As System.Windows.Forms.Button
    Friend WithEvents G1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Folder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents G2 As System.Windows.Forms.GroupBox
    Friend WithEvents G3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents BInstall As System.Windows.Forms.Button
    Friend WithEvents BCancel As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox

End Class
