' Lists a top-ten file in stored order: Data1.bin, the picture game, when ShowBest is 1, with the
' level, and Data2.bin, the race, when ShowBest is 2. Names end at the first zero byte and are read
' back with Chr as Welcome does. Closing it opens a new Main, as Win does.
Public Class BestRes

    Private Sub BestRes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FileName As String = "Data" & ShowBest & ".bin"
        If IO.File.Exists(FileName) = False Then Exit Sub
        Dim br As New IO.BinaryReader(New IO.FileStream(FileName, IO.FileMode.Open))

        Dim TotalStudents As Byte = br.ReadByte
        For i As Byte = 1 To TotalStudents
            Dim CurrentName As String = ""
            For Each b As Byte In br.ReadBytes(30)
                If b = 0 Then Exit For
                CurrentName = CurrentName & Chr(b)
            Next
            Dim Sec As Byte = br.ReadByte
            Dim Min As Byte = br.ReadByte
            br.ReadInt16()
            Dim Line As String = i & " - " & CurrentName & " - " & Min.ToString("00") & ":" & Sec.ToString("00")
            ' Only Data1.bin records carry the level byte.
            If ShowBest = 1 Then Line = Line & " - المرحلة " & br.ReadByte
            ListBox1.Items.Add(Line)
        Next
        br.Close()
    End Sub

    Private Sub PowerButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton1.Click
        Me.Close()
    End Sub

    Private Sub BestRes_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Dim f1 As New Main
        f1.Show()
        Me.Hide()
    End Sub
End Class
