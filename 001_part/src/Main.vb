' The main menu. Each game button opens its game and hides this form; the game opens a new Main
' when it closes. Welcome, the form that Application.Run holds, is only hidden, so closing this
' form, or its exit button, ends the program.
Public Class Main

    Private Sub PowerButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton1.Click
        Dim F1 As New Form1
        F1.Show()
        Me.Hide()
    End Sub

    Private Sub PowerButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton2.Click
        Dim F3 As New Form3
        F3.Show()
        Me.Hide()
    End Sub

    Private Sub PowerButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton3.Click
        End
    End Sub

    Private Sub Main_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        End
    End Sub
End Class
