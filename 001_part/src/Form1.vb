' Runs one multiplication level at a time. Reload builds sixteen different products, writes them
' on a 4×4 grid of tiles covering the picture, and shuffles the factor pairs into question order.
' Every tile click goes to vis, which hides a correct tile and moves Quiz on, or restarts the
' level through Reload. Timer1_Tick counts the level's time down, adds to the running totals and
' calls Reload at zero. After the sixteenth answer, vis saves the result when IsGood1 allows,
' grades it, and then either shows PowerButton1 or opens Win after level 5.
Imports System.ComponentModel

Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " قائمة بمتغيرات البرنامج "
    ''' <summary>
    ''' Sec and Min hold the time left in the level. Quiz indexes the current question in m1 and m2
    ''' and reaches 16 when the level is done.
    ''' </summary>
    Dim Sec, Min, Quiz As Byte
    ''' <summary>
    ''' Indexes 0 to 15 match the sixteen tiles. num keeps the products in tile order, while m1 and
    ''' m2 hold the factor pairs in question order once shuffled.
    ''' </summary>
    Dim num(15) As Byte
    Dim m1(15) As Byte
    Dim m2(15) As Byte
    Dim bot(15) As Button
#End Region

#Region " الكود التلقائي الخاص بالنماذج "

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

#End Region

#Region " ترتيب بشكل عشواني ضمن المصفوفات "
    ''' <summary>
    ''' Performs NumRe swaps of two distinct random indexes in 0 to Max-1. Each swap is applied to
    ''' both arrays, so a factor pair stays together.
    ''' </summary>
    Private Sub RandSort(ByRef Sorts1() As Byte, ByRef Sorts2() As Byte, ByVal NumRe As Integer)
        Randomize()
        Dim Max As Integer = UBound(Sorts1) + 1
        Dim i, Rec1, Rec2 As Integer
        For i = 1 To NumRe
            Rec1 = 0
            Rec2 = 0
            Do Until Not (Rec1 = Rec2)
                Rec1 = Int((Rnd() * Max))
                Rec2 = Int((Rnd() * Max))
            Loop
            Swap(Sorts1(Rec1), Sorts1(Rec2))
            Swap(Sorts2(Rec1), Sorts2(Rec2))
        Next
    End Sub
#End Region

#Region " تبديل قيمة أحد المعاملات مع المعامل الآخر "
    Private Sub Swap(ByRef n1 As Byte, ByRef n2 As Byte)
        Dim tmp As Byte
        tmp = n1
        n1 = n2
        n2 = tmp
    End Sub
#End Region

#Region " تحميل النموذج "
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label9.Text = StudName
        Dim MR As DialogResult
        If IsOldStud = 1 And Level <> 1 Then
            MR = MessageBox.Show("اسمك موجود سابقا ضمن أفضل النتائج ، هل تريد إكمال اللعبة السابقة؟", "تنبيه", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
        End If
        ' MR is still DialogResult.None when no box was shown, so progress is reset only for a new
        ' student or a No answer.
        If IsOldStud <> 1 Or MR = DialogResult.No Then
            Level = 1
            TotalMin = 0
            TotalSec = 0
        End If
        bot(0) = Button1
        bot(1) = Button2
        bot(2) = Button3
        bot(3) = Button4
        bot(4) = Button5
        bot(5) = Button6
        bot(6) = Button7
        bot(7) = Button8
        bot(8) = Button9
        bot(9) = Button10
        bot(10) = Button11
        bot(11) = Button12
        bot(12) = Button13
        bot(13) = Button14
        bot(14) = Button15
        bot(15) = Button16
        Dim mn As Byte
        ' Handlers are attached once here rather than in Reload, so replaying a level never makes
        ' one click run vis twice.
        For mn = 0 To 15
            AddHandler bot(mn).Click, AddressOf vis
        Next
        Call Reload()
    End Sub
#End Region

#Region " تحميل المرحلة من جديد "

    Private Sub Reload()
        Label11.Visible = False
        PowerButton1.Visible = False
        Label1.Visible = True
        Label2.Visible = True
        Label3.Visible = True
        Label10.Visible = True
        Dim mn, rev1, rev2, ep, mp As Byte
        Dim Repeated As Boolean
        ' Time per level shrinks: 3:59, 2:59, 1:59, 0:59, then 0:30. If an image fails to load,
        ' PictureBox1 keeps the image it already had; a replaced image is disposed.
        Dim OldImage As Image = PictureBox1.Image
        Select Case Level
            Case 1 : Me.Text = "تعرف على الصورة - المرحلة الأولى"
                Min = 3 : Sec = 59
                Try : PictureBox1.Image = Image.FromFile("image\img1.jpg") : Catch : End Try
            Case 2 : Me.Text = "تعرف على الصورة - المرحلة الثانية"
                Min = 2 : Sec = 59
                Try : PictureBox1.Image = Image.FromFile("image\img2.jpg") : Catch : End Try
            Case 3 : Me.Text = "تعرف على الصورة - المرحلة الثالثة"
                Min = 1 : Sec = 59
                Try : PictureBox1.Image = Image.FromFile("image\img3.jpg") : Catch : End Try
            Case 4 : Me.Text = "تعرف على الصورة - المرحلة الرابعة"
                Min = 0 : Sec = 59
                Try : PictureBox1.Image = Image.FromFile("image\img4.jpg") : Catch : End Try
            Case 5 : Me.Text = "تعرف على الصورة - المرحلة الأخيرة"
                Min = 0 : Sec = 30
                Try : PictureBox1.Image = Image.FromFile("image\img5.jpg") : Catch : End Try
        End Select
        If OldImage IsNot Nothing AndAlso OldImage IsNot PictureBox1.Image Then OldImage.Dispose()
        Quiz = 0
        Randomize()
        For mn = 0 To 15
            bot(mn).Visible = True
        Next
        ' The first pair is stored before the loop because each later pair is checked against
        ' every product stored before it.
        rev1 = Int((Rnd() * 10) + 1)
        rev2 = Int((Rnd() * 10) + 1)
        m1(0) = rev1
        m2(0) = rev2
        num(0) = rev1 * rev2
        For ep = 1 To 15
            ' A pair is redrawn while its product matches an earlier one, so all sixteen products
            ' differ. The 1-to-10 table has far more than sixteen distinct products, so the loop
            ' ends.
            Repeated = True
            Do Until Not (Repeated = True)
                Repeated = False
                rev1 = Int((Rnd() * 10) + 1)
                rev2 = Int((Rnd() * 10) + 1)
                For mp = 0 To ep - 1
                    If (num(mp) = (rev1 * rev2)) Then
                        Repeated = True : Exit For
                    End If
                Next
            Loop
            m1(ep) = rev1
            m2(ep) = rev2
            num(ep) = (rev1 * rev2)
        Next
        ' Only m1 and m2 are shuffled, not num, so the question order differs from the order of
        ' the tiles.
        RandSort(m1, m2, 70)


        For ep = 0 To 15
            bot(ep).Text = num(ep)
        Next
        Label1.Text = m1(0)
        Label3.Text = m2(0)
        Label5.Text = Sec.ToString("00")
        Label7.Text = Min.ToString("00")
        Timer1.Enabled = True
    End Sub
#End Region

    Private Sub NextQuiz()
        Label1.Text = m1(Quiz)
        Label3.Text = m2(Quiz)
    End Sub

    ''' <summary>
    ''' Because products are unique, matching the tile text against the current product finds the
    ''' single right tile. Hiding that tile uncovers part of PictureBox1 beneath the grid.
    ''' </summary>
    Private Sub vis(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As Win
        If DirectCast(sender, Button).Text = CStr(m1(Quiz) * m2(Quiz)) Then
            DirectCast(sender, Button).Visible = False
            Quiz += 1
            If Quiz < 16 Then
                Call NextQuiz()
            Else
                Timer1.Enabled = False
                ' TotalSec and TotalMin are not reset by Reload, so they include earlier levels
                ' and restarted attempts.
                If IsGood1(TotalSec, TotalMin, Level) Then
                    SaveSetting1(StudName, TotalSec, TotalMin, Level)
                End If
                If Level < 5 Then
                    Label11.Text = "ممتاز ، اضغط على هذا الزر للإنتقال للمرحلة التالية :"
                    ' The grade word in Label11 is replaced according to the time left. At level
                    ' 1, Min = 3 keeps the top grade and Min = 2 gives the next one. Level 4 has
                    ' no case, so it always keeps the top grade.
                    Select Case Level
                        Case 1
                            If Min = 2 Then : Label11.Text = Label11.Text.Replace("ممتاز", "جيدجداً")
                            ElseIf Min = 1 Then : Label11.Text = Label11.Text.Replace("ممتاز", "جيد")
                            ElseIf Min < 1 Then : Label11.Text = Label11.Text.Replace("ممتاز", "مقبول")
                            End If
                        Case 2
                            If Min = 2 And Sec < 25 Or Min = 1 And Sec > 30 Then
                                Label11.Text = Label11.Text.Replace("ممتاز", "جيدجداً")
                            ElseIf Min = 1 And Sec <= 30 Or Min = 0 And Sec > 45 Then
                                Label11.Text = Label11.Text.Replace("ممتاز", "جيد")
                            ElseIf Min = 0 And Sec <= 45 Then
                                Label11.Text = Label11.Text.Replace("ممتاز", "مقبول")
                            End If
                        Case 3
                            If Min = 1 And Sec < 30 Then
                                Label11.Text = Label11.Text.Replace("ممتاز", "جيدجداً")
                            ElseIf Min = 0 And Sec > 30 Then
                                Label11.Text = Label11.Text.Replace("ممتاز", "جيد")
                            ElseIf Min = 0 And Sec <= 30 Then
                                Label11.Text = Label11.Text.Replace("ممتاز", "مقبول")
                            End If
                    End Select
                    PowerButton1.Visible = True
                    Label11.Visible = True
                    Label1.Visible = False
                    Label2.Visible = False
                    Label3.Visible = False
                    Label10.Visible = False
                Else
                    f = New Win
                    f.Show()
                    Me.Hide()
                End If
            End If
        Else
            ' The timer stops before the modal box so no tick runs while it is open. Reload then
            ' restores the level's full time.
            Timer1.Enabled = False
            MessageBox.Show("خطأ ، عليك أن تكمل من بداية هذه المرحلة", "خطأ", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            Call Reload()
        End If
    End Sub
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Timer1.Enabled = False
        Dim f As New Main
        f.Show()
        Me.Hide()
    End Sub

#Region " رسم مستطيلات حول الصورة والوقت "
    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim Gr As Graphics = e.Graphics
        ' The first frame encloses the tile grid, which spans x 40 to 296 and y 16 to 272. The
        ' second frames the time display.
        Using P As New Pen(Color.Black, 3)
            Gr.DrawRectangle(P, 39, 15, 257, 257)
        End Using
        Using P As New Pen(Color.Brown, 3)
            Gr.DrawRectangle(P, 350, 204, 178, 70)
        End Using
    End Sub
#End Region

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Sec drops before display. From 03:01 the display shows 03:00, then Sec becomes 60 and
        ' Min 2, so the next tick shows 02:59.
        Sec -= 1
        TotalSec += 1
        If TotalSec = 60 Then
            TotalMin += 1
            TotalSec = 0
        End If
        Label5.Text = Sec.ToString("00")
        Label7.Text = Min.ToString("00")
        ' Exit Sub skips the wrap below, since Reload has already set a fresh Min and Sec.
        If Min = 0 And Sec = 0 Then
            Timer1.Enabled = False
            MessageBox.Show("انتهى الوقت ، حاول مرة أخرى", "انتهى الوقت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            Call Reload() : Exit Sub
        ElseIf Sec = 0 Then : Sec = 60 : Min -= 1
        End If
    End Sub

    Private Sub PowerButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton1.Click
        ' The level only advances through this button, which vis shows after levels 1 to 4.
        Level += 1
        Call Reload()
    End Sub

End Class
