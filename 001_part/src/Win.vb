' Shows the congratulations screen; closing it opens a new Main form, while the best-scores button
' sets ShowBest to 1 and opens BestRes, only hiding this form so that Main is not also opened.
Public Class Win

    Private Sub PowerButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton1.Click
        Me.Close()
    End Sub

    Private Sub PowerButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton2.Click
        ShowBest = 1
        Dim f1 As New BestRes
        f1.Show()
        Me.Hide()
    End Sub

    Private Sub Win_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Dim f1 As New Main
        f1.Show()
        Me.Hide()
    End Sub

    Private Sub Win_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing or unreadable image leaves the picture boxes empty instead of failing the
        ' load.
        Try
            PictureBox1.Image = Image.FromFile("image\Win.gif")
            PictureBox2.Image = Image.FromFile("image\Win.gif")
        Catch
        End Try
    End Sub
End Class
