<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SerialCopy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SerialCopy))
        Me.BOK = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.LNote = New System.Windows.Forms.Label
        Me.GBSerialCopy = New System.Windows.Forms.GroupBox
        Me.NMEnd = New System.Windows.Forms.NumericUpDown
        Me.NMStart = New System.Windows.Forms.NumericUpDown
        Me.LTo = New System.Windows.Forms.Label
        Me.LFrom = New System.Windows.Forms.Label
        Me.BCancel = New System.Windows.Forms.Button
        Me.GBSerialCopy.SuspendLayout()
        CType(Me.NMEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NMStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BOK
        '
        Me.BOK.Location = New System.Drawing.Point(165, 148)
        Me.BOK.Name = "BOK"
        Me.BOK.Size = New System.Drawing.Size(75, 23)
        Me.BOK.TabIndex = 0
        Me.BOK.Text = "OK"
        Me.BOK.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(9, 53)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(294, 36)
        Me.TextBox1.TabIndex = 1
        '
        'LNote
        '
        Me.LNote.Location = New System.Drawing.Point(6, 16)
        Me.LNote.Name = "LNote"
        Me.LNote.Size = New System.Drawing.Size(297, 34)
        Me.LNote.TabIndex = 2
        Me.LNote.Text = "To seriallize a text, put * (asterisk mark) everywhere you want to make it serial" & _
            "lized (e.g.: text[*])"
        '
        'GBSerialCopy
        '
        Me.GBSerialCopy.Controls.Add(Me.NMEnd)
        Me.GBSerialCopy.Controls.Add(Me.NMStart)
        Me.GBSerialCopy.Controls.Add(Me.LTo)
        Me.GBSerialCopy.Controls.Add(Me.LFrom)
        Me.GBSerialCopy.Controls.Add(Me.LNote)
        Me.GBSerialCopy.Controls.Add(Me.TextBox1)
        Me.GBSerialCopy.Location = New System.Drawing.Point(12, 12)
        Me.GBSerialCopy.Name = "GBSerialCopy"
        Me.GBSerialCopy.Size = New System.Drawing.Size(309, 130)
        Me.GBSerialCopy.TabIndex = 3
        Me.GBSerialCopy.TabStop = False
        Me.GBSerialCopy.Text = " Serial Copy "
        '
        'NMEnd
        '
        Me.NMEnd.Location = New System.Drawing.Point(137, 95)
        Me.NMEnd.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NMEnd.Name = "NMEnd"
        Me.NMEnd.Size = New System.Drawing.Size(39, 20)
        Me.NMEnd.TabIndex = 6
        Me.NMEnd.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'NMStart
        '
        Me.NMStart.Location = New System.Drawing.Point(67, 95)
        Me.NMStart.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NMStart.Name = "NMStart"
        Me.NMStart.Size = New System.Drawing.Size(39, 20)
        Me.NMStart.TabIndex = 5
        Me.NMStart.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LTo
        '
        Me.LTo.AutoSize = True
        Me.LTo.Location = New System.Drawing.Point(112, 97)
        Me.LTo.Name = "LTo"
        Me.LTo.Size = New System.Drawing.Size(19, 13)
        Me.LTo.TabIndex = 4
        Me.LTo.Text = "to:"
        '
        'LFrom
        '
        Me.LFrom.AutoSize = True
        Me.LFrom.Location = New System.Drawing.Point(6, 97)
        Me.LFrom.Name = "LFrom"
        Me.LFrom.Size = New System.Drawing.Size(55, 13)
        Me.LFrom.TabIndex = 3
        Me.LFrom.Text = "Start from:"
        '
        'BCancel
        '
        Me.BCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BCancel.Location = New System.Drawing.Point(246, 148)
        Me.BCancel.Name = "BCancel"
        Me.BCancel.Size = New System.Drawing.Size(75, 23)
        Me.BCancel.TabIndex = 4
        Me.BCancel.Text = "Cancel"
        Me.BCancel.UseVisualStyleBackColor = True
        '
        'SerialCopy
        '
        Me.AcceptButton = Me.BOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BCancel
        Me.ClientSize = New System.Drawing.Size(333, 183)
        Me.Controls.Add(Me.BCancel)
        Me.Controls.Add(Me.GBSerialCopy)
        Me.Controls.Add(Me.BOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SerialCopy"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Serial Copy"
        Me.GBSerialCopy.ResumeLayout(False)
        Me.GBSerialCopy.PerformLayout()
        CType(Me.NMEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NMStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BOK As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LNote As System.Windows.Forms.Label
    Friend WithEvents GBSerialCopy As System.Windows.Forms.GroupBox
    Friend WithEvents BCancel As System.Windows.Forms.Button
    Friend WithEvents LFrom As System.Windows.Forms.Label
    Friend WithEvents LTo As System.Windows.Forms.Label
    Friend WithEvents NMEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents NMStart As System.Windows.Forms.NumericUpDown
End Class
