' Lets only digits and backspace through typed input, plus a decimal point when Faslah is set and
' a leading minus when Saleb is set. The KeyPress handler reads both flags and drops a key by
' setting e.Handled to True.
Public Class TextNumber
    Inherits System.Windows.Forms.TextBox


    Dim Fasl As Boolean = False
    Dim Salb As Boolean = False

    Public Property Faslah() As Boolean
        Get
            Return Fasl
        End Get
        Set(ByVal Value As Boolean)
            Fasl = Value
        End Set
    End Property
    Public Property Saleb() As Boolean
        Get
            Return Salb
        End Get
        Set(ByVal Value As Boolean)
            Salb = Value
        End Set
    End Property
    Private Sub TextNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim K As Integer, TextLength As Integer
        Dim PointFound As Boolean
        TextLength = Me.Text.Length
        If e.KeyChar = "-" And Salb = False Then
            e.Handled = True
        ElseIf e.KeyChar = "-" And TextLength > 0 Then
            e.Handled = True
        ElseIf e.KeyChar = "." And Fasl = False Then
            e.Handled = True
        ElseIf TextLength = 0 And e.KeyChar = "." Then
            e.Handled = True
        ElseIf TextLength = 1 And e.KeyChar = "0" And Me.Text = "0" Then
            e.Handled = True
        Else
            ' Scans the existing text with 1-based Mid, and PointFound becomes True if a point is
            ' already there.
            For K = 1 To TextLength
                If Mid(Me.Text, K, 1) = "." Then PointFound = True
            Next
            If PointFound = True And e.KeyChar = "." Then
                e.Handled = True
            ElseIf (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or _
                Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            Else
                e.Handled = True
            End If
        End If
    End Sub
End Class
