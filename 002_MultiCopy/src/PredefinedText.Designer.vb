<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PredefinedText
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PredefinedText))
        Me.BOK = New System.Windows.Forms.Button
        Me.GBSetText = New System.Windows.Forms.GroupBox
        Me.CBSpace = New System.Windows.Forms.CheckBox
        Me.RBAfter = New System.Windows.Forms.RadioButton
        Me.LType = New System.Windows.Forms.Label
        Me.RBBefore = New System.Windows.Forms.RadioButton
        Me.TText = New System.Windows.Forms.TextBox
        Me.LText = New System.Windows.Forms.Label
        Me.LNote = New System.Windows.Forms.Label
        Me.BCancel = New System.Windows.Forms.Button
        Me.GBSetText.SuspendLayout()
        Me.SuspendLayout()
        '
        'BOK
        '
        Me.BOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BOK.Location = New System.Drawing.Point(177, 148)
        Me.BOK.Name = "BOK"
        Me.BOK.Size = New System.Drawing.Size(75, 23)
        Me.BOK.TabIndex = 3
        Me.BOK.Text = "OK"
        Me.BOK.UseVisualStyleBackColor = True
        '
        'GBSetText
        '
        Me.GBSetText.Controls.Add(Me.CBSpace)
        Me.GBSetText.Controls.Add(Me.RBAfter)
        Me.GBSetText.Controls.Add(Me.LType)
        Me.GBSetText.Controls.Add(Me.RBBefore)
        Me.GBSetText.Controls.Add(Me.TText)
        Me.GBSetText.Controls.Add(Me.LText)
        Me.GBSetText.Controls.Add(Me.LNote)
        Me.GBSetText.Location = New System.Drawing.Point(12, 12)
        Me.GBSetText.Name = "GBSetText"
        Me.GBSetText.Size = New System.Drawing.Size(321, 130)
        Me.GBSetText.TabIndex = 7
        Me.GBSetText.TabStop = False
        Me.GBSetText.Text = " Predefined Text "
        '
        'CBSpace
        '
        Me.CBSpace.AutoSize = True
        Me.CBSpace.Checked = True
        Me.CBSpace.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBSpace.Location = New System.Drawing.Point(9, 102)
        Me.CBSpace.Name = "CBSpace"
        Me.CBSpace.Size = New System.Drawing.Size(251, 17)
        Me.CBSpace.TabIndex = 14
        Me.CBSpace.Text = "Insert a space between the text and copied text"
        Me.CBSpace.UseVisualStyleBackColor = True
        '
        'RBAfter
        '
        Me.RBAfter.AutoSize = True
        Me.RBAfter.Location = New System.Drawing.Point(168, 79)
        Me.RBAfter.Name = "RBAfter"
        Me.RBAfter.Size = New System.Drawing.Size(107, 17)
        Me.RBAfter.TabIndex = 12
        Me.RBAfter.Text = "After Copied Text"
        Me.RBAfter.UseVisualStyleBackColor = True
        '
        'LType
        '
        Me.LType.AutoSize = True
        Me.LType.Location = New System.Drawing.Point(6, 81)
        Me.LType.Name = "LType"
        Me.LType.Size = New System.Drawing.Size(34, 13)
        Me.LType.TabIndex = 11
        Me.LType.Text = "Type:"
        '
        'RBBefore
        '
        Me.RBBefore.AutoSize = True
        Me.RBBefore.Checked = True
        Me.RBBefore.Location = New System.Drawing.Point(46, 79)
        Me.RBBefore.Name = "RBBefore"
        Me.RBBefore.Size = New System.Drawing.Size(116, 17)
        Me.RBBefore.TabIndex = 10
        Me.RBBefore.TabStop = True
        Me.RBBefore.Text = "Before Copied Text"
        Me.RBBefore.UseVisualStyleBackColor = True
        '
        'TText
        '
        Me.TText.Location = New System.Drawing.Point(43, 53)
        Me.TText.Name = "TText"
        Me.TText.Size = New System.Drawing.Size(272, 20)
        Me.TText.TabIndex = 9
        '
        'LText
        '
        Me.LText.AutoSize = True
        Me.LText.Location = New System.Drawing.Point(6, 56)
        Me.LText.Name = "LText"
        Me.LText.Size = New System.Drawing.Size(31, 13)
        Me.LText.TabIndex = 8
        Me.LText.Text = "Text:"
        '
        'LNote
        '
        Me.LNote.Location = New System.Drawing.Point(6, 16)
        Me.LNote.Name = "LNote"
        Me.LNote.Size = New System.Drawing.Size(309, 34)
        Me.LNote.TabIndex = 7
        Me.LNote.Text = "You can set a predefined text before or after each copied text. (e.g. Set ""Hello"" " & _
            "before each copy: Hello World, Hello Man)"
        '
        'BCancel
        '
        Me.BCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BCancel.Location = New System.Drawing.Point(258, 148)
        Me.BCancel.Name = "BCancel"
        Me.BCancel.Size = New System.Drawing.Size(75, 23)
        Me.BCancel.TabIndex = 8
        Me.BCancel.Text = "Cancel"
        Me.BCancel.UseVisualStyleBackColor = True
        '
        'PredefinedText
        '
        Me.AcceptButton = Me.BOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BCancel
        Me.ClientSize = New System.Drawing.Size(345, 183)
        Me.Controls.Add(Me.BCancel)
        Me.Controls.Add(Me.GBSetText)
        Me.Controls.Add(Me.BOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PredefinedText"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Predefined Text"
        Me.GBSetText.ResumeLayout(False)
        Me.GBSetText.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BOK As System.Windows.Forms.Button
    Friend WithEvents GBSetText As System.Windows.Forms.GroupBox
    Friend WithEvents RBAfter As System.Windows.Forms.RadioButton
    Friend WithEvents LType As System.Windows.Forms.Label
    Friend WithEvents RBBefore As System.Windows.Forms.RadioButton
    Friend WithEvents TText As System.Windows.Forms.TextBox
    Friend WithEvents LText As System.Windows.Forms.Label
    Friend WithEvents LNote As System.Windows.Forms.Label
    Friend WithEvents BCancel As System.Windows.Forms.Button
    Friend WithEvents CBSpace As System.Windows.Forms.CheckBox
End Class
