<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.BUpdate = New System.Windows.Forms.Button
        Me.BG1 = New System.ComponentModel.BackgroundWorker
        Me.LInfo = New System.Windows.Forms.Label
        Me.BGetInfo = New System.Windows.Forms.Button
        Me.BCancel = New System.Windows.Forms.Button
        Me.BG2 = New System.ComponentModel.BackgroundWorker
        Me.SuspendLayout()
        '
        'BUpdate
        '
        Me.BUpdate.Enabled = False
        Me.BUpdate.Location = New System.Drawing.Point(174, 62)
        Me.BUpdate.Name = "BUpdate"
        Me.BUpdate.Size = New System.Drawing.Size(75, 23)
        Me.BUpdate.TabIndex = 0
        Me.BUpdate.Text = "Update"
        Me.BUpdate.UseVisualStyleBackColor = True
        '
        'BG1
        '
        '
        'LInfo
        '
        Me.LInfo.AutoSize = True
        Me.LInfo.Location = New System.Drawing.Point(12, 9)
        Me.LInfo.Name = "LInfo"
        Me.LInfo.Size = New System.Drawing.Size(131, 39)
        Me.LInfo.TabIndex = 1
        Me.LInfo.Text = "Current Version: Unknown" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Latest Version: Unknown"
        '
        'BGetInfo
        '
        Me.BGetInfo.Location = New System.Drawing.Point(93, 62)
        Me.BGetInfo.Name = "BGetInfo"
        Me.BGetInfo.Size = New System.Drawing.Size(75, 23)
        Me.BGetInfo.TabIndex = 2
        Me.BGetInfo.Text = "Get Info"
        Me.BGetInfo.UseVisualStyleBackColor = True
        '
        'BCancel
        '
        Me.BCancel.Location = New System.Drawing.Point(12, 62)
        Me.BCancel.Name = "BCancel"
        Me.BCancel.Size = New System.Drawing.Size(75, 23)
        Me.BCancel.TabIndex = 3
        Me.BCancel.Text = "Cancel"
        Me.BCancel.UseVisualStyleBackColor = True
        '
        'BG2
        '
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(261, 98)
        Me.Controls.Add(Me.BCancel)
        Me.Controls.Add(Me.BGetInfo)
        Me.Controls.Add(Me.LInfo)
        Me.Controls.Add(Me.BUpdate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BUpdate As System.Windows.Forms.Button
    Friend WithEvents BG1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents LInfo As System.Windows.Forms.Label
    Friend WithEvents BGetInfo As System.Windows.Forms.Button
    Friend WithEvents BCancel As System.Windows.Forms.Button
    Friend WithEvents BG2 As System.ComponentModel.BackgroundWorker

End Class
