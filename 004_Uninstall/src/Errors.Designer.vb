<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Errors
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Line = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.R = New System.Windows.Forms.RichTextBox
        Me.BFinish = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.SystemColors.Control
        Me.Line.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line.Enabled = False
        Me.Line.Location = New System.Drawing.Point(0, 468)
        Me.Line.Multiline = True
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(745, 1)
        Me.Line.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Setup Error"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(39, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "An error has occured."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(-2, -2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(747, 89)
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(15, 461)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "DalmeNex Install Now"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(59, 121)
        Me.Label3.Text = "An error has occured and Setup could not complete its work on Multi Copy."
        Me.Label3.Name = "Label3"
        '
        'R
        '
        Me.R.BackColor = System.Drawing.SystemColors.Control
        Me.R.Location = New System.Drawing.Point(62, 149)
        Me.R.ReadOnly = True
        Me.R.Size = New System.Drawing.Size(620, 292)
        Me.R.Name = "R"
        '
        'BFinish
        '
        Me.BFinish.Location = New System.Drawing.Point(643, 480)
        Me.BFinish.Name = "BFinish"
        Me.BFinish.Size = New System.Drawing.Size(75, 23)
        Me.BFinish.Text = "Finish"
        Me.BFinish.UseVisualStyleBackColor = True
        '
        'Errors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BFinish)
        Me.Controls.Add(Me.R)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "Errors"
        Me.Size = New System.Drawing.Size(744, 518)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Line As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents R As System.Windows.Forms.RichTextBox
    Friend WithEvents BFinish As System.Windows.Forms.Button

End Class
