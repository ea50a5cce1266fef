<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BestRes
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

    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents PowerButton1 As Arcadia.PowerTouch.PowerButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.PowerButton1 = New Arcadia.PowerTouch.PowerButton
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(16, 16)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(400, 260)
        Me.ListBox1.TabIndex = 0
        '
        'PowerButton1
        '
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(168, 288)
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.Size = New System.Drawing.Size(96, 32)
        Me.PowerButton1.TabIndex = 1
        Me.PowerButton1.Text = "رجوع"
        Me.PowerButton1.XPColorScheme = Arcadia.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'BestRes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 19)
        Me.BackColor = System.Drawing.Color.OldLace
        Me.ClientSize = New System.Drawing.Size(432, 336)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.ListBox1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "BestRes"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "أفضل النتائج"
        Me.ResumeLayout(False)

    End Sub

End Class
