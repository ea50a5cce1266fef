' Stand-in for the vendor's Arcadia.PowerTouch.PowerButton control, which no package registry
' serves. It is a plain Button with only the members the game's designers set: the border colour
' is drawn as a flat border, the sound and colour scheme are kept but have no effect.
Namespace Global.Arcadia.PowerTouch

    Public Class PowerButtonEnum
        Public Enum asdClickSound
            [Default]
            cliDefault
        End Enum

        Public Enum asdXPColorScheme
            Normal
            ctLooner
            asdNormal_Color
        End Enum
    End Class

    Public Class PowerButton
        Inherits System.Windows.Forms.Button

        Public Property MouseInSound As PowerButtonEnum.asdClickSound
        Public Property XPColorScheme As PowerButtonEnum.asdXPColorScheme

        Public Property BorderColor As System.Drawing.Color
            Get
                Return FlatAppearance.BorderColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                FlatStyle = System.Windows.Forms.FlatStyle.Flat
                FlatAppearance.BorderColor = value
            End Set
        End Property
    End Class

End Namespace
