<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents PowerButton3 As Arcadia.PowerTouch.PowerButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PowerButton1 = New Arcadia.PowerTouch.PowerButton
        Me.PowerButton2 = New Arcadia.PowerTouch.PowerButton
        Me.PowerButton3 = New Arcadia.PowerTouch.PowerButton
        Me.SuspendLayout()
        '
        'PowerButton1
        '
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(40, 24)
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.Size = New System.Drawing.Size(240, 48)
        Me.PowerButton1.TabIndex = 0
        Me.PowerButton1.Text = "تعرف على الصورة"
        Me.PowerButton1.XPColorScheme = Arcadia.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'PowerButton2
        '
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.PowerButton2.Location = New System.Drawing.Point(40, 88)
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.Size = New System.Drawing.Size(240, 48)
        Me.PowerButton2.TabIndex = 1
        Me.PowerButton2.Text = "تسابق مع الزمن"
        Me.PowerButton2.XPColorScheme = Arcadia.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'PowerButton3
        '
        Me.PowerButton3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.PowerButton3.Location = New System.Drawing.Point(112, 152)
        Me.PowerButton3.Name = "PowerButton3"
        Me.PowerButton3.Size = New System.Drawing.Size(96, 32)
        Me.PowerButton3.TabIndex = 2
        Me.PowerButton3.Text = "خــروج"
        Me.PowerButton3.XPColorScheme = Arcadia.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'Main
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 19)
        Me.BackColor = System.Drawing.Color.OldLace
        Me.ClientSize = New System.Drawing.Size(322, 208)
        Me.Controls.Add(Me.PowerButton3)
        Me.Controls.Add(Me.PowerButton2)
        Me.Controls.Add(Me.PowerButton1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "لعبة جدول الضرب"
        Me.ResumeLayout(False)

    End Sub

End Class
