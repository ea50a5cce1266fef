' The TextNumber control's key rules, with keys sent through its own KeyPress handling.
Public Class TextNumberTests

    ''' <summary>A TextNumber that is typed into key by key, as a keyboard would.</summary>
    Private Class TypedBox
        Inherits TextNumber.TextNumber

        Public Function Type(Keys As String) As String
            For Each Key As Char In Keys
                Dim Press As New KeyPressEventArgs(Key)
                OnKeyPress(Press)
                If Not Press.Handled Then Text &= Key
            Next
            Return Text
        End Function
    End Class

    Private Shared Function Typed(Faslah As Boolean, Saleb As Boolean, Keys As String) As String
        Return New TypedBox With {.Faslah = Faslah, .Saleb = Saleb}.Type(Keys)
    End Function

    <Fact>
    Public Sub TakesASignedDecimalAndRefusesLetters()
        Assert.Equal("-12.5", Typed(True, True, "-12.5"))
        Assert.Equal("12", Typed(True, True, "a1b2"))
    End Sub

    <Fact>
    Public Sub RefusesAPointWhenOffFirstOrRepeated()
        Assert.Equal("15", Typed(False, True, "1.5"))
        Assert.Equal("5", Typed(True, True, ".5"))
        Assert.Equal("1.23", Typed(True, True, "1.2.3"))
    End Sub

    <Fact>
    Public Sub RefusesAMinusWhenOffOrNotFirst()
        Assert.Equal("1", Typed(True, False, "-1"))
        Assert.Equal("12", Typed(True, True, "1-2"))
    End Sub

End Class
