' A form with one TextNumber that takes a leading minus and one decimal point, such as -12.5,
' and refuses every other key but digits and backspace.
Module Example

    Sub Main()
        Dim Box As New TextNumber.TextNumber With {.Faslah = True, .Saleb = True, .Location = New Point(20, 20)}
        Dim Window As New Form With {.Text = "TextNumber", .ClientSize = New Size(240, 70)}
        Window.Controls.Add(Box)
        Application.Run(Window)
    End Sub

End Module
