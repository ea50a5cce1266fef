' Shared setup for the game's tests. The game keeps its score files in the current folder, so each
' test runs in a new empty folder, with the values that Module1 shares between forms cleared.
' Tests never close a Main form: closing it ends the process.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class GameTest

    Protected Sub New()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        Directory.SetCurrentDirectory(Folder)
        StudName = "" : IsOldStud = 0 : Level = 0 : TotalSec = 0 : TotalMin = 0 : ShowBest = 0
    End Sub

    ''' <summary>The last visible open form of type T, or Nothing.</summary>
    Protected Shared Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().LastOrDefault(Function(F) F.Visible)
    End Function

    ''' <summary>
    ''' Answers Count questions of a game form: each time it clicks the tile (Button1, Button2 …)
    ''' that shows the product of the two factors in Label1 and Label3.
    ''' </summary>
    Protected Shared Sub Answer(Game As Form, First As Label, Second As Label, Count As Integer)
        Dim Tiles = Game.Controls.OfType(Of Button)().Where(Function(B) B.Name Like "Button*")
        For I As Integer = 1 To Count
            Dim Product As String = CStr(CInt(First.Text) * CInt(Second.Text))
            Tiles.Single(Function(B) B.Visible AndAlso B.Text = Product).PerformClick()
        Next
    End Sub

    ''' <summary>The names in a score file, in stored order.</summary>
    Protected Shared Function Names(FileName As String, RecordSize As Integer) As String()
        Dim Bytes As Byte() = File.ReadAllBytes(FileName)
        Return Enumerable.Range(0, Bytes(0)).Select(Function(I) New String(Bytes.Skip(1 + I * RecordSize).Take(30) _
            .TakeWhile(Function(B) B <> 0).Select(Function(B) ChrW(B)).ToArray())).ToArray()
    End Function

End Class
