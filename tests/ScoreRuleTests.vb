' The top-ten rules of Module1: which results enter a list, and where SaveSetting1 and SaveSetting2
' put them. Players P1, P2 … are saved with 1, 2 … minutes, at level 1 in the level list.
Public Class ScoreRuleTests
    Inherits GameTest

    Private Shared Function Players(Count As Integer) As String()
        Return Enumerable.Range(1, Count).Select(Function(I) "P" & I).ToArray()
    End Function

    ''' <summary>
    ''' P1 … Pn get 0 seconds and n minutes at level 1, so each later player is slower.
    ''' </summary>
    Private Shared Sub Fill1(Count As Integer)
        For I As Byte = 1 To Count
            SaveSetting1("P" & I, 0, I, 1)
        Next
    End Sub

    Private Shared Sub Fill2(Count As Integer)
        For I As Byte = 1 To Count
            SaveSetting2("P" & I, 0, I)
        Next
    End Sub

    ''' <summary>
    ''' The arguments run seconds, minutes, level. With ten records, P10's 10 minutes is the
    ''' slowest, so 0:30 or level 2 enters, but 50 minutes does not.
    ''' </summary>
    <Fact>
    Public Sub IsGood1AdmitsUntilTheListIsFullThenOnlyAResultThatBeatsOne()
        Assert.True(IsGood1(0, 50, 1))
        Fill1(9)
        Assert.True(IsGood1(0, 50, 1))
        SaveSetting1("P10", 0, 10, 1)
        Assert.True(IsGood1(30, 0, 1))
        Assert.True(IsGood1(0, 50, 2))
        Assert.False(IsGood1(0, 50, 1))
    End Sub

    <Fact>
    Public Sub IsGood2AdmitsUntilTheListIsFullThenOnlyAFasterTime()
        Assert.True(IsGood2(0, 50))
        Fill2(9)
        Assert.True(IsGood2(0, 50))
        SaveSetting2("P10", 0, 10)
        Assert.True(IsGood2(30, 0))
        Assert.False(IsGood2(0, 50))
    End Sub

    ''' <summary>
    ''' Level 2 goes ahead of level 1, and within a level 1:30 falls between P1's 1:00 and P2's
    ''' 2:00. On a full list the 0:30 entry goes first and P10 drops out, keeping ten.
    ''' </summary>
    <Fact>
    Public Sub SaveSetting1KeepsTheLevelListSorted()
        Fill1(2)
        SaveSetting1("Fast", 30, 1, 1)
        SaveSetting1("Slow", 0, 5, 1)
        SaveSetting1("Higher", 0, 9, 2)
        Assert.Equal({"Higher", "P1", "Fast", "P2", "Slow"}, Names("Data1.bin", 35))

        File.Delete("Data1.bin")
        Fill1(10)
        SaveSetting1("Fast", 30, 0, 1)
        Assert.Equal({"Fast"}.Concat(Players(9)), Names("Data1.bin", 35))
    End Sub

    ''' <summary>
    ''' A slower time for P3 leaves the list as it was, with no second P3; 0:30 moves the one P3
    ''' record to the front.
    ''' </summary>
    <Fact>
    Public Sub SaveSetting1MovesAReturningNameOnlyWhenItImproves()
        Fill1(3)
        SaveSetting1("P3", 0, 9, 1)
        Assert.Equal(Players(3), Names("Data1.bin", 35))
        SaveSetting1("P3", 30, 0, 1)
        Assert.Equal({"P3", "P1", "P2"}, Names("Data1.bin", 35))
    End Sub

    ''' <summary>
    ''' The race list orders by time alone, as the level list does within one level.
    ''' </summary>
    <Fact>
    Public Sub SaveSetting2KeepsTheRaceListSorted()
        Fill2(2)
        SaveSetting2("Fast", 30, 1)
        SaveSetting2("Slow", 0, 5)
        Assert.Equal({"P1", "Fast", "P2", "Slow"}, Names("Data2.bin", 34))

        File.Delete("Data2.bin")
        Fill2(10)
        SaveSetting2("Fast", 30, 0)
        Assert.Equal({"Fast"}.Concat(Players(9)), Names("Data2.bin", 34))
    End Sub

    <Fact>
    Public Sub SaveSetting2MovesAReturningNameOnlyWhenItImproves()
        Fill2(3)
        SaveSetting2("P3", 0, 9)
        Assert.Equal(Players(3), Names("Data2.bin", 34))
        SaveSetting2("P3", 30, 0)
        Assert.Equal({"P3", "P1", "P2"}, Names("Data2.bin", 34))
    End Sub

End Class
