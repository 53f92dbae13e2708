Partial Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Friend WithEvents ButtonUp As System.Windows.Forms.Button
    Friend WithEvents ButtonDown As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Private Sub InitializeComponent()
        Me.ButtonUp = New System.Windows.Forms.Button()
        Me.ButtonDown = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        '
        'ButtonUp
        '
        Me.ButtonUp.Location = New System.Drawing.Point(224, 256)
        Me.ButtonUp.Name = "ButtonUp"
        Me.ButtonUp.Size = New System.Drawing.Size(80, 32)
        Me.ButtonUp.TabIndex = 2
        Me.ButtonUp.Text = "Vorwärts >>"
        '
        'ButtonDown
        '
        Me.ButtonDown.Location = New System.Drawing.Point(24, 256)
        Me.ButtonDown.Name = "ButtonDown"
        Me.ButtonDown.Size = New System.Drawing.Size(72, 32)
        Me.ButtonDown.TabIndex = 1
        Me.ButtonDown.Text = "<< Zurück"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(16, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 224)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(340, 320)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.ButtonDown, Me.ButtonUp})
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = ".NET-Bildbetrachter V 1.0 by T. Beispiel"
    End Sub

#End Region

End Class
