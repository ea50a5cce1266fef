Partial Class Form3
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PowerButton1 As Arcadia.PowerTouch.PowerButton
    Friend WithEvents PowerButton2 As Arcadia.PowerTouch.PowerButton

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.PowerButton1 = New Arcadia.PowerTouch.PowerButton
        Me.PowerButton2 = New Arcadia.PowerTouch.PowerButton
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(40, 232)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(64, 64)
        Me.Button15.TabIndex = 60
        Me.Button15.TabStop = False
        Me.Button15.Text = "0"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(104, 232)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(64, 64)
        Me.Button14.TabIndex = 59
        Me.Button14.TabStop = False
        Me.Button14.Text = "0"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(168, 232)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(64, 64)
        Me.Button13.TabIndex = 58
        Me.Button13.TabStop = False
        Me.Button13.Text = "0"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(232, 232)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(64, 64)
        Me.Button12.TabIndex = 57
        Me.Button12.TabStop = False
        Me.Button12.Text = "0"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(296, 232)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(64, 64)
        Me.Button11.TabIndex = 56
        Me.Button11.TabStop = False
        Me.Button11.Text = "0"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(40, 168)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(64, 64)
        Me.Button10.TabIndex = 55
        Me.Button10.TabStop = False
        Me.Button10.Text = "0"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(104, 168)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(64, 64)
        Me.Button9.TabIndex = 54
        Me.Button9.TabStop = False
        Me.Button9.Text = "0"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(168, 168)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(64, 64)
        Me.Button8.TabIndex = 53
        Me.Button8.TabStop = False
        Me.Button8.Text = "0"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(232, 168)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(64, 64)
        Me.Button7.TabIndex = 52
        Me.Button7.TabStop = False
        Me.Button7.Text = "0"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(296, 168)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(64, 64)
        Me.Button6.TabIndex = 51
        Me.Button6.TabStop = False
        Me.Button6.Text = "0"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(40, 104)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(64, 64)
        Me.Button5.TabIndex = 50
        Me.Button5.TabStop = False
        Me.Button5.Text = "0"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(104, 104)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(64, 64)
        Me.Button4.TabIndex = 49
        Me.Button4.TabStop = False
        Me.Button4.Text = "0"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(168, 104)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(64, 64)
        Me.Button3.TabIndex = 48
        Me.Button3.TabStop = False
        Me.Button3.Text = "0"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(232, 104)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 64)
        Me.Button2.TabIndex = 46
        Me.Button2.TabStop = False
        Me.Button2.Text = "0"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(296, 104)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 64)
        Me.Button1.TabIndex = 47
        Me.Button1.TabStop = False
        Me.Button1.Text = "0"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(40, 104)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(320, 192)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 61
        Me.PictureBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label8.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(208, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 32)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = "مضى من الوقت :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label6.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.Location = New System.Drawing.Point(104, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 48)
        Me.Label6.TabIndex = 63
        Me.Label6.Text = ":"
        '
        'Label7
        '
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(52, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 59)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "--"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label5.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.Location = New System.Drawing.Point(118, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 56)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "--"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(176, 304)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 56)
        Me.Label2.TabIndex = 67
        Me.Label2.Text = "×"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(112, 304)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 64)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "9"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(216, 304)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 64)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "9"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.OldLace
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(40, 360)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label10.Size = New System.Drawing.Size(316, 40)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "أوجد ناتج العملية ، ثم اضغط على الرقم الصحيح من الإجابات السابقة لتنهي المسائل بأق" & _
        "ل وقت ممكن ."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PowerButton1
        '
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.PowerButton1.Location = New System.Drawing.Point(208, 410)
        Me.PowerButton1.MouseInSound = CType(0, Arcadia.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.Size = New System.Drawing.Size(120, 32)
        Me.PowerButton1.TabIndex = 70
        Me.PowerButton1.Text = "جديد"
        Me.PowerButton1.XPColorScheme = Arcadia.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdNormal_Color
        '
        'PowerButton2
        '
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.PowerButton2.Location = New System.Drawing.Point(64, 410)
        Me.PowerButton2.MouseInSound = CType(0, Arcadia.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.Size = New System.Drawing.Size(120, 32)
        Me.PowerButton2.TabIndex = 71
        Me.PowerButton2.Text = "أفضل النتائج"
        Me.PowerButton2.XPColorScheme = Arcadia.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdNormal_Color
        '
        'Form3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(13, 28)
        Me.BackColor = System.Drawing.Color.OldLace
        Me.ClientSize = New System.Drawing.Size(399, 456)
        Me.Controls.Add(Me.PowerButton2)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label8)
        Me.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form3"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "تسابق مع الزمن"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
