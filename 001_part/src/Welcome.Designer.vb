<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Welcome
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents PowerButton1 As Arcadia.PowerTouch.PowerButton
    Friend WithEvents PowerButton2 As Arcadia.PowerTouch.PowerButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PowerButton1 = New Arcadia.PowerTouch.PowerButton
        Me.PowerButton2 = New Arcadia.PowerTouch.PowerButton
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'PowerButton1
        '
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(184, 64)
        Me.PowerButton1.MouseInSound = Arcadia.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.Size = New System.Drawing.Size(96, 32)
        Me.PowerButton1.TabIndex = 0
        Me.PowerButton1.Text = "التالي"
        Me.PowerButton1.XPColorScheme = Arcadia.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'PowerButton2
        '
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.PowerButton2.Location = New System.Drawing.Point(40, 64)
        Me.PowerButton2.MouseInSound = Arcadia.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.Size = New System.Drawing.Size(96, 32)
        Me.PowerButton2.TabIndex = 1
        Me.PowerButton2.Text = "خــروج"
        Me.PowerButton2.XPColorScheme = Arcadia.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(32, 24)
        Me.TextBox1.MaxLength = 27
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(160, 26)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(192, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 40)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "اكتب اسمك :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Welcome
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 19)
        Me.BackColor = System.Drawing.Color.OldLace
        Me.ClientSize = New System.Drawing.Size(322, 112)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PowerButton2)
        Me.Controls.Add(Me.PowerButton1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Welcome"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "لعبة جدول الضرب"
        Me.ResumeLayout(False)

    End Sub

End Class
