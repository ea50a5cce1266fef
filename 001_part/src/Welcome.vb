' Asks for the player's name and, before opening Main, searches Data1.bin for it to restore the
' shared IsOldStud, TotalSec, TotalMin and Level values. The file starts with a record-count byte,
' followed by 35-byte records: a zero-terminated name padded to 30 bytes, then seconds, minutes,
' two skipped bytes and a zero-based level.
Public Class Welcome
    Public Sub New()
        InitializeComponent()

    End Sub

    Private Sub CheckIfOldName()
        ' Without the file the player counts as new, and the other shared values are left as they
        ' are.
        If IO.File.Exists("Data1.bin") = False Then
            IsOldStud = 0
            Exit Sub
        End If
        Dim fs As New IO.FileStream("Data1.bin", IO.FileMode.OpenOrCreate)
        Dim br As New IO.BinaryReader(fs)

        Dim CurrentChar As Char
        Dim TotalStudents As Byte
        TotalStudents = br.ReadByte
        ' A name that is not found leaves the player new, whoever was looked up before.
        IsOldStud = 0

        For i As Byte = 1 To TotalStudents
            Dim CurrentName As String = ""
            CurrentChar = Chr(br.ReadByte)
            CurrentName = CurrentName & CurrentChar
            While CurrentChar <> Chr(0)
                CurrentChar = Chr(br.ReadByte)
                If CurrentChar <> Chr(0) Then CurrentName = CurrentName & CurrentChar
            End While
            ' Skips the name padding to the record's data bytes; for i = 2 this is 66, and the
            ' five bytes read or skipped after it end at 71, the start of the third record.
            br.BaseStream.Position = 31 + 35 * (i - 1)

            If StudName = CurrentName Then
                IsOldStud = 1
                TotalSec = br.ReadByte
                TotalMin = br.ReadByte
                br.BaseStream.Position += 2
                Level = br.ReadByte + 1
            Else
                br.BaseStream.Position += 5
            End If
        Next
        ' A level above 5 clears IsOldStud but keeps the values just read.
        If Level > 5 Then IsOldStud = 0

        br.Close()
    End Sub

    Private Sub PowerButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton1.Click
        If TextBox1.Text = "" Then
            MessageBox.Show("يجب أن تكتب اسمك قبل أن تبدأ اللعبة", "خطأ", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            TextBox1.Focus()
        Else
            StudName = TextBox1.Text
            CheckIfOldName()

            Dim F1 As New Main()
            F1.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub Welcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = StudName
        TextBox1.SelectAll()
        ChangeLanguageToArabic()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Enter submits the name the same way the Next button does.
        If e.KeyChar = Chr(Keys.Enter) Then
            PowerButton1_Click(PowerButton1, Nothing)
            e.Handled = True
        End If

    End Sub

    Private Sub PowerButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton2.Click
        End
    End Sub
End Class
