' Runs one timed multiplication round at a time. Reload picks fifteen factor pairs with distinct
' products, writes the products onto the tiles, shuffles the pairs so the questions come in a
' different order, and starts the clock. Every tile click goes through vis, which checks the tile
' against the current pair. A hit hides the tile and moves to the next question, and a miss
' restarts. Sec, Min, Quiz and the arrays are shared by all handlers, so bot must be filled and
' Reload run before any click.
Imports System.ComponentModel
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Elapsed seconds, kept from 0 to 59 by Timer1_Tick.
    ''' </summary>
    Private Sec As Byte
    Private Min As Byte
    ''' <summary>
    ''' Index of the current question into m1 and m2. It reaches 15 when all tiles are found.
    ''' </summary>
    Private Quiz As Byte
    Private num(14) As Byte
    ''' <summary>
    ''' m1 and m2 hold the factor pairs. Only these two arrays are shuffled, and always together.
    ''' </summary>
    Private m1(14) As Byte
    Private m2(14) As Byte
    Private bot(14) As Button

    ''' <summary>
    ''' Does NumRe swaps of two distinct random positions and applies the same swap to both arrays,
    ''' so each pair stays intact. With 15 elements UB is 15, and Int(Rnd()*15) gives 0 to 14.
    ''' </summary>
    Private Sub RandSort(ByRef Sorts1() As Byte, ByRef Sorts2() As Byte, ByVal NumRe As Integer)
        Dim i As Integer
        Dim UB As Integer
        Dim Rnd1, Rnd2 As Integer

        Randomize()

        UB = UBound(Sorts1) + 1
        For i = 1 To NumRe
            Rnd1 = 0
            Rnd2 = 0
            ' Both indices start at 0 so the loop draws at least once, and it redraws until they
            ' differ.
            Do While Rnd1 = Rnd2
                Rnd1 = Int(Rnd() * UB)
                Rnd2 = Int(Rnd() * UB)
            Loop
            Swap(Sorts1(Rnd1), Sorts1(Rnd2))
            Swap(Sorts2(Rnd1), Sorts2(Rnd2))
        Next i
    End Sub

    Private Sub Swap(ByRef n1 As Byte, ByRef n2 As Byte)
        Dim Ts As Byte
        Ts = n1
        n1 = n2
        n2 = Ts
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

        Try
            ' Any failure to load the image leaves the picture box empty and does not stop the
            ' form.
            PictureBox1.Image = Image.FromFile("image\Back.JPG")
        Catch
        End Try

        Dim I As Byte
        ' Every tile shares the one handler vis, which uses sender to tell them apart.
        For I = 0 To 14
            AddHandler bot(I).Click, AddressOf vis
        Next
        TotalMin = 0
        TotalSec = 0
        Reload()
    End Sub

    Private Sub Reload()
        Sec = 0
        Min = 0
        Quiz = 0
        Randomize()

        Dim I As Byte
        Dim T1, T2 As Byte
        For I = 0 To 14
            bot(I).Visible = True
        Next
        ' Gives 1 to 10. For example, Rnd 0.37 gives Int(3.7)+1 = 4. Products stay within 100,
        ' which fits a Byte.
        T1 = Int(Rnd() * 10) + 1
        T2 = Int(Rnd() * 10) + 1
        m1(0) = T1
        m2(0) = T2
        num(0) = T1 * T2

        For I = 1 To 14
            Dim Repeated As Boolean = True
            ' Redraws until the product differs from every earlier one, so each question matches
            ' exactly one tile. For example, if num(0) is 12 from 3×4, then 2×6 is rejected.
            Do While Repeated = True
                Repeated = False
                T1 = Int(Rnd() * 10) + 1
                T2 = Int(Rnd() * 10) + 1
                For j As Byte = 0 To I - 1
                    If num(j) = T1 * T2 Then
                        Repeated = True
                        Exit For
                    End If
                Next
            Loop
            m1(I) = T1
            m2(I) = T2
            num(I) = T1 * T2
        Next

        ' num is not shuffled, so the tiles keep their generation order while the questions come
        ' in shuffled order.
        RandSort(m1, m2, 70)

        'تعيين الخيارات
        For I = 0 To 14
            bot(I).Text = num(I)
        Next
        'بدء اللعبة
        Label1.Text = m1(0)
        Label3.Text = m2(0)
        Label5.Text = Sec.ToString("00")
        Label7.Text = Min.ToString("00")
        Timer1.Enabled = True
    End Sub

    Private Sub NextQuiz()
        Label1.Text = m1(Quiz)
        Label3.Text = m2(Quiz)
    End Sub

    Private Sub vis(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Compares as text. Both sides are whole numbers converted to strings, so equal products
        ' give equal text.
        If CType(sender, Button).Text = CStr(m1(Quiz) * m2(Quiz)) Then
            CType(sender, Button).Visible = False
            Quiz = Quiz + 1
            If Quiz < 15 Then
                Call NextQuiz()
            Else
                'انتهى دور اللعبة   
                Timer1.Enabled = False
                ' Once the last tile is found, the time is saved under StudName when IsGood2
                ' returns True. Otherwise a fresh round starts.
                If IsGood2(Sec, Min) = True Then
                    Call SaveSetting2(StudName, Sec, Min)
                Else
                    Call Reload()
                End If
            End If
        Else
            Timer1.Enabled = False
            MessageBox.Show("خطأ ، حاول مرة أخرى", "خطأ", _
            MessageBoxButtons.OK, MessageBoxIcon.Information, _
                                MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            Call Reload()
        End If
    End Sub

    Private Sub Form3_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Timer1.Enabled = False
        Dim MF As New Main
        MF.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Draws frames just outside the tile area (PictureBox1 at 40,104) and around the clock labels.
    ''' </summary>
    Private Sub Form3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim gr As Graphics = e.Graphics
        Using P As New Pen(Color.Black, 3)
            gr.DrawRectangle(P, 39, 103, 321, 193)
        End Using
        Using P As New Pen(Color.Brown, 3)
            gr.DrawRectangle(P, 36, 14, 170, 67)
        End Using
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'تنسيق الوقت
        Sec = Sec + 1
        ' Rolls the seconds over. For example, Sec 59 goes to 60, which becomes Min+1 and Sec 0.
        If Sec = 60 Then
            Min = Min + 1
            Sec = 0
        End If
        Label5.Text = Sec.ToString("00")
        Label7.Text = Min.ToString("00")
        'التأكد من نهاية الوقت
        If Min = 0 And Sec = 0 Then
            'تنتهي اللعبة
            Timer1.Enabled = False
            MessageBox.Show("انتهى الوقت ، حاول مرة أخرى", "انتهى الوقت", _
              MessageBoxButtons.OK, MessageBoxIcon.Information, _
               MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            Call Reload()
        End If
    End Sub

    Private Sub PowerButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton1.Click
        Reload()
    End Sub

    Private Sub PowerButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton2.Click
        ' ShowBest is set to 2 before CheckDataFile2 runs and before BestRes is created.
        ShowBest = 2
        If Not CheckDataFile2() Then
            MessageBox.Show("لايوجد أوائل في هذه اللعبة", "لعبة جدول الضرب", _
            MessageBoxButtons.OK, MessageBoxIcon.Information, _
            MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
        Else
            Dim Frm As New BestRes
            Frm.Show()
            Me.Hide()
        End If
    End Sub

End Class
