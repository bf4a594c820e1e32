''' <summary>
''' One test for each thing a player does on the board. The seeds given to Start fix the dice of
''' ROLL: seed 1 first rolls 1,6,2,4,2,3 (100) and seed 3 rolls 5,5,1,1,1,4 (1100).
''' </summary>
Public Class BoardTests
    Inherits GameTest

    ''' <summary>
    ''' GameTest's constructor deletes sav0.txt, opt.txt and dice0.gif first, so this is the board
    ''' with no saved game or options: seat one to play, PASS off, the default 500 entry, and no
    ''' dialog raised, which leaves Messages empty.
    ''' </summary>
    <Fact>
    Public Sub StartOpensTheBoard()
        Start()
        Assert.True(Game.btnRoll.Enabled)
        Assert.False(Game.btnPass.Enabled)
        Assert.Equal("0", Game.lblTurnTotal.Text)
        Assert.Equal("500 points needed to enter game.", Game.lblEntryNote.Text)
        Assert.True(Game.lblEntryNote.Visible)
        Assert.True(Game.pbxP1.Visible)
        Assert.NotNull(Game.pbxTitle.Image)
        Assert.NotNull(Die(6).Image)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub RollShowsRollAndPassValues()
        Start()
        ' Seed 1's first roll, 1,6,2,4,2,3, scores only the single 1, so both values read 100,
        ' which is under the 500 needed to enter, and PASS is expected to stay off.
        Game.btnRoll.PerformClick()
        Assert.Equal("100", Game.lblRollValue.Text)
        Assert.Equal("100", Game.lblPassValue.Text)
        Assert.False(Game.btnPass.Enabled)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub RollThatScoresNothingIsAFarkle()
        Start()
        ' RollAs rolls with the seed first and then overwrites the dice through the debug panel,
        ' so the farkle comes from the Farkle constant rather than from the seed.
        RollAs(Farkle)
        Assert.Equal({"Player 1 FARKLED!"}, Messages)
        Assert.Equal(Color.Khaki, MessageColors(0))
        Assert.Equal("0", Game.lblRollValue.Text)
        Assert.True(Game.pbxP2.Visible)
        Assert.Equal("1,0,0,0,", ExitAndReadSave()(1))
    End Sub

    <Fact>
    Public Sub HeldDiceAreBankedAndTheRestRolled()
        Start()
        RollAs("1,5,2,2,3,4")
        ' Sampled before any tap, so it is the colour of a die still free to roll.
        Dim free As Color = Pixel(1)
        Tap(1, 2)
        Assert.NotEqual(free, Pixel(1))
        ' Tapping die 2 a second time releases the 5, so only the 1 stays held and the bank below
        ' is 100, not 150.
        Tap(2)
        Assert.Equal(free, Pixel(2))
        Game.btnRoll.PerformClick()
        Assert.Equal("100", Game.lblTurnTotal.Text)
        Assert.Empty(Messages)
        Dim save() As String = ExitAndReadSave()
        Assert.Equal("False,True,True,True,True,True,", save(3))
        Assert.Equal(1, save(4).Split(","c).Count(Function(v) v = "0"))
    End Sub

    <Fact>
    Public Sub PassBanksTheTurnAndHandsItOn()
        Start(3)
        Game.btnRoll.PerformClick()
        Game.btnPass.PerformClick()
        Assert.True(Game.pbxP2.Visible)
        Assert.Equal("0", Game.lblPassValue.Text)
        Dim save() As String = ExitAndReadSave()
        Assert.Equal("1100,0,0,0,", save(0))
        Assert.Equal("True,False,False,False,", save(2))
    End Sub

    <Fact>
    Public Sub NewStartsAFreshGame()
        Start(3)
        Game.btnRoll.PerformClick()
        Game.btnPass.PerformClick()
        ' NEW after a banked score is expected to zero all four scores and give the turn back to
        ' seat one.
        Game.mnuNew.PerformClick()
        Assert.True(Game.pbxP1.Visible)
        Assert.Equal("0,0,0,0,", ExitAndReadSave()(0))
    End Sub

    <Fact>
    Public Sub ExitSavesAndTheNextStartResumesExactly()
        Start(3)
        Game.btnRoll.PerformClick()
        Game.btnPass.PerformClick()
        RollAs("1,5,2,2,3,4")
        Tap(1)
        Game.btnRoll.PerformClick()
        ' Captured before Exit so they can be compared with the reloaded board's labels; the
        ' second save must then match the first line for line.
        Dim shown() As String = {Game.lblTurnTotal.Text, Game.lblRollValue.Text, Game.lblPassValue.Text}
        Dim saved() As String = ExitAndReadSave()
        Assert.True(Game.IsDisposed)
        Start()
        Assert.Equal(shown, {Game.lblTurnTotal.Text, Game.lblRollValue.Text, Game.lblPassValue.Text})
        Assert.True(Game.pbxP2.Visible)
        Assert.Equal(saved, ExitAndReadSave())
    End Sub

    <Fact>
    Public Sub OptionsAreKeptForTheNextStart()
        Start()
        SetOptions(Sub(o)
                       o.txtP1.Text = "Ann"
                       o.cbxStartGame.Text = "1000"
                   End Sub)
        ' Dispose rather than MENU > Exit, so only what the Options dialog wrote can carry over to
        ' the next board.
        Game.Dispose()
        Start()
        Assert.Equal("1000 points needed to enter game.", Game.lblEntryNote.Text)
        SetDice(Farkle)
        Assert.Equal({"Ann FARKLED!"}, Messages)
    End Sub

    <Fact>
    Public Sub BrokenFilesGiveTheDefaultsAndANewGame()
        ' Both files hold fields that do not fit their places.
        File.WriteAllLines(Path.Combine(Folder, "opt.txt"), {"Ann,Bob,Cy,Di,", "yes,no,", "2,True"})
        File.WriteAllLines(Path.Combine(Folder, "sav0.txt"), {"100,200,0,0,", "x"})
        ' A board that cannot read the save must let go of it; collecting first keeps the
        ' garbage collector from closing a forgotten reader during the check.
        GC.Collect()
        Using first As New Form1
            first.Show()
            ' FileShare.None fails while any reader still has the file open, so this only passes
            ' once the first board has let go of sav0.txt.
            File.Open(Path.Combine(Folder, "sav0.txt"), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
        End Using
        Start()
        SetDice(Farkle)
        Assert.Equal({"Player 1 FARKLED!"}, Messages)
        Assert.Equal("0,0,0,0,", ExitAndReadSave()(0))
    End Sub

    <Fact>
    Public Sub Dice0GifBesideTheProgramIsTheEmptyDie()
        ' A 5 by 5 GIF beside the program is expected to replace the board's empty-die picture,
        ' and the width of 5 shows it came from this file.
        Using picture As New Bitmap(5, 5)
            picture.Save(Path.Combine(Folder, "dice0.gif"), Imaging.ImageFormat.Gif)
        End Using
        Start()
        Assert.Equal(5, Die(1).Image.Width)
    End Sub
End Class
