' The game's jobs as a player meets them: start-up checks, the name, the menu, both games and the
' best-results lists, each driven through the forms' own buttons.
Public Class GameFormTests
    Inherits GameTest

    ''' <summary>
    ''' New Byte(n) makes n + 1 bytes, so 37 and 36 bytes are expected to be refused and deleted.
    ''' Data1.bin is kept at 36 bytes, one count byte plus one 35-byte record, and Data2.bin at 341
    ''' bytes, one count byte plus ten 34-byte records.
    ''' </summary>
    <Fact>
    Public Sub StartUpChecksDeleteOnlyMalformedScoreFiles()
        File.WriteAllBytes("Data1.bin", New Byte(36) {})
        File.WriteAllBytes("Data2.bin", New Byte(35) {})
        Assert.False(CheckDataFile1())
        Assert.False(CheckDataFile2())
        Assert.False(File.Exists("Data1.bin") Or File.Exists("Data2.bin"))

        File.WriteAllBytes("Data1.bin", New Byte(35) {})
        File.WriteAllBytes("Data2.bin", New Byte(34 * 10) {})
        Assert.True(CheckDataFile1())
        Assert.True(CheckDataFile2())
        Assert.True(File.Exists("Data1.bin") And File.Exists("Data2.bin"))
    End Sub

    <Fact>
    Public Sub NameOpensMainAndResumesAStoredPlayer()
        Dim NewPlayer As New Welcome
        NewPlayer.Show()
        NewPlayer.TextBox1.Text = "Omar"
        NewPlayer.PowerButton1.PerformClick()
        Assert.NotNull(Shown(Of Main)())
        Assert.False(NewPlayer.Visible)
        Assert.Equal("Omar", StudName)
        Assert.Equal(0, IsOldStud)

        ' Huda's stored record is 5 seconds, 1 minute, level 2, so entering her name marks her as
        ' returning and resumes her at level 3 with 1:05 on the clock.
        SaveSetting1("Huda", 5, 1, 2)
        Dim OldPlayer As New Welcome
        OldPlayer.Show()
        OldPlayer.TextBox1.Text = "Huda"
        OldPlayer.PowerButton1.PerformClick()
        Assert.Equal(1, IsOldStud)
        Assert.Equal(3, Level)
        Assert.Equal(5, TotalSec)
        Assert.Equal(1, TotalMin)

        ' A name with no record gets IsOldStud 0 again, even right after a stored player was
        ' resumed.
        Dim NextPlayer As New Welcome
        NextPlayer.Show()
        NextPlayer.TextBox1.Text = "Sara"
        NextPlayer.PowerButton1.PerformClick()
        Assert.Equal(0, IsOldStud)
    End Sub

    <Fact>
    Public Sub MainButtonsOpenBothGames()
        Dim Menu As New Main
        Menu.Show()
        Menu.PowerButton1.PerformClick()
        Assert.NotNull(Shown(Of Form1)())
        Assert.False(Menu.Visible)

        ' Menu was hidden, not closed, so it can be shown again; closing it would end the test
        ' process.
        Menu.Show()
        Menu.PowerButton2.PerformClick()
        Assert.NotNull(Shown(Of Form3)())
        Assert.False(Menu.Visible)
    End Sub

    <Fact>
    Public Sub PictureGameLevelOneIsSavedAndOffersTheNextLevel()
        StudName = "Ali"
        Dim Game As New Form1
        Game.Show()
        ' Sixteen answers save the level: the next-level button shows, and the single record's
        ' level byte, at offset 35 (the count byte plus 34 bytes into the record), is 1.
        Answer(Game, Game.Label1, Game.Label3, 16)
        Assert.True(Game.PowerButton1.Visible)
        Assert.Equal({"Ali"}, Names("Data1.bin", 35))
        Assert.Equal(1, File.ReadAllBytes("Data1.bin")(35))
    End Sub

    <Fact>
    Public Sub RaceTimeIsSaved()
        StudName = "Sara"
        Dim Race As New Form3
        Race.Show()
        Answer(Race, Race.Label1, Race.Label3, 15)
        Assert.Equal({"Sara"}, Names("Data2.bin", 34))
    End Sub

    <Fact>
    Public Sub WinOpensTheLevelList()
        Dim Winner As New Win
        Winner.Show()
        Winner.PowerButton2.PerformClick()
        Assert.Equal(1, ShowBest)
        Assert.NotNull(Shown(Of BestRes)())
        Assert.False(Winner.Visible)
    End Sub

    <Fact>
    Public Sub BestResListsBothFilesInOrder()
        ' Ali at level 2 is listed before Sara, who is faster at level 1, so the level list puts
        ' the higher level first; the race list puts the shorter time first.
        SaveSetting1("Ali", 10, 1, 2)
        SaveSetting1("Sara", 20, 2, 1)
        SaveSetting2("Omar", 5, 0)
        SaveSetting2("Huda", 30, 1)

        ShowBest = 1
        Dim Levels As New BestRes
        Levels.Show()
        Assert.Equal({"1 - Ali - 01:10 - المرحلة 2", "2 - Sara - 02:20 - المرحلة 1"}, Levels.ListBox1.Items.Cast(Of String)())

        ShowBest = 2
        Dim Race As New BestRes
        Race.Show()
        Assert.Equal({"1 - Omar - 00:05", "2 - Huda - 01:30"}, Race.ListBox1.Items.Cast(Of String)())
    End Sub

End Class
