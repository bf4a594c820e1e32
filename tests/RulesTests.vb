''' <summary>
''' The rules that the board's jobs rest on: scoring, holds, entry, the farkle penalty, the end of
''' the game and the computer's turn. Seed 3 first rolls 5,5,1,1,1,4 (1100), which lights PASS.
''' </summary>
Public Class RulesTests
    Inherits GameTest

    ''' <summary>
    ''' SetDice alone sets all six dice, with no ROLL. For 1,5,2,2,3,4 only the 1 (100) and the 5
    ''' (50) score, giving 150. Four to six of a kind double per extra die: four 3s are 2×300=600,
    ''' five 3s 4×300=1200, six 4s 8×400=3200, and four 1s 2×1000=2000.
    ''' </summary>
    <Theory>
    <InlineData("1,5,2,2,3,4", 150)>
    <InlineData("4,4,4,2,3,6", 400)>
    <InlineData("1,1,1,2,3,4", 1000)>
    <InlineData("2,2,3,3,4,4", 1000)>
    <InlineData("2,2,2,3,3,3", 2000)>
    <InlineData("3,1,4,6,5,2", 1500)>
    <InlineData("3,3,3,3,2,4", 600)>
    <InlineData("3,3,3,3,3,2", 1200)>
    <InlineData("4,4,4,4,4,4", 3200)>
    <InlineData("1,1,1,1,2,3", 2000)>
    Public Sub RollValueFollowsTheScoringRules(ByVal dice As String, ByVal value As Integer)
        Start()
        SetDice(dice)
        Assert.Equal(CStr(value), Game.lblRollValue.Text)
    End Sub

    <Fact>
    Public Sub SixOfAKindSetToNoneLeavesTheSinglesToScore()
        Start()
        ' With six of a kind set to None, six 1s are expected to score 100 and raise no farkle
        ' message.
        SetOptions(Sub(o) o.cbx6Kind.Text = "None")
        SetDice("1,1,1,1,1,1")
        Assert.Empty(Messages)
        Assert.Equal("100", Game.lblRollValue.Text)
    End Sub

    <Fact>
    Public Sub HoldsThatDoNotScoreAreRefused()
        Start()
        ' ROLL with nothing held gives the first message. Holding the 1 and the non-scoring 2
        ' gives the second. The dice, the 100 roll value and a turn total of 0 all stay as they
        ' were.
        RollAs("1,2,3,3,4,6")
        Game.btnRoll.PerformClick()
        Tap(1, 2)
        Game.btnRoll.PerformClick()
        Assert.Equal({"You must select scoreable dice!", "You can only hold scorable dice"}, Messages)
        Assert.Equal(Color.MediumSlateBlue, MessageColors(0))
        Assert.Equal("0", Game.lblTurnTotal.Text)
        Assert.Equal("100", Game.lblRollValue.Text)
        Assert.Equal("1,2,3,3,4,6,", ExitAndReadSave()(4))
    End Sub

    <Fact>
    Public Sub AllSixHeldRollAllSixAgain()
        Start()
        ' Three 4s (400) plus 1, 5 and 1 (250) make 650. With all six held, every die rolls again,
        ' so no die value of 0 is saved.
        RollAs("4,4,4,1,5,1")
        Tap(1, 2, 3, 4, 5, 6)
        Game.btnRoll.PerformClick()
        Assert.Equal("650", Game.lblTurnTotal.Text)
        Dim save() As String = ExitAndReadSave()
        Assert.Equal("True,True,True,True,True,True,", save(3))
        Assert.DoesNotContain("0", save(4).Split(","c))
    End Sub

    <Fact>
    Public Sub PassBelowTheEntryMinimumIsRefused()
        Start(3)
        Game.btnRoll.PerformClick()
        ' This replaces seed 3's 1100 with dice worth only 50, so the pass falls short of 500 and
        ' seat one keeps the turn.
        SetDice("5,2,2,3,4,6")
        Game.btnPass.PerformClick()
        Assert.Equal({"You must have " & vbCrLf & "500 points to Enter Game." & vbCrLf & "Keep Rolling!"}, Messages)
        Assert.True(Game.pbxP1.Visible)
        Assert.Equal("0,0,0,0,", ExitAndReadSave()(0))
    End Sub

    <Theory>
    <InlineData(True, "-1000,0,0,0,")>
    <InlineData(False, "0,0,0,0,")>
    Public Sub ThirdFarkleInARowCostsThePenalty(ByVal penalty As Boolean, ByVal scores As String)
        Start()
        SetOptions(Sub(o) o.chk3Farkle.Checked = penalty)
        RollAs(Farkle)
        ' Five farkles alternate P1, P2, P1, P2, P1. Seat one's third costs 1000 when the option
        ' is on and its count goes back to 0, while seat two keeps 2.
        For turn As Integer = 2 To 5
            SetDice(Farkle)
        Next
        Dim save() As String = ExitAndReadSave()
        Assert.Equal(scores, save(0))
        Assert.Equal("0,2,0,0,", save(1))
    End Sub

    <Theory>
    <InlineData(False, "0,1,0,0,")>
    <InlineData(True, "1,1,0,0,")>
    Public Sub PassRestartsTheFarkleCountUnlessTheOptionKeepsIt(ByVal keep As Boolean, ByVal farkles As String)
        Start()
        SetOptions(Sub(o)
                       o.chkNoResetCount.Checked = keep
                       ' An entry of 0 lets seat one pass on seed 1's 100 after both seats have
                       ' farkled once.
                       o.cbxStartGame.Text = "0"
                   End Sub)
        RollAs(Farkle)
        SetDice(Farkle)
        Game.btnRoll.PerformClick()
        Game.btnPass.PerformClick()
        Assert.Equal(farkles, ExitAndReadSave()(1))
    End Sub

    <Fact>
    Public Sub ReachingPlayToGivesALastRoundAndThenTheWinner()
        Start(3)
        SetOptions(Sub(o) o.cbxEndGame.Text = "5000")
        ' Six 1s score 8×1000, past the 5000 end. Seat two then gets a last turn, and its farkle
        ' ends the game with ROLL staying off even after a save and a restart.
        RollAs("1,1,1,1,1,1")
        Game.btnPass.PerformClick()
        Assert.Equal({"Last turn Player 2!" & vbCrLf & "Make this one count!"}, Messages)
        SetDice(Farkle)
        Assert.Equal("Player 1 is the WINNER!", Messages.Last)
        Assert.Equal(Color.RoyalBlue, MessageColors.Last)
        Assert.False(Game.btnRoll.Enabled)
        ExitAndReadSave()
        Start()
        Assert.False(Game.btnRoll.Enabled)
    End Sub

    ' With seed 2 the computer banks its turn rather than farkling.
    <Fact>
    Public Sub ComputerSeatPlaysItsTurnAndHandsBackToSeatOne()
        Start(2)
        SetOptions(Sub(o)
                       o.chkComp2.Checked = True
                       o.cbxAIDelay.Text = "0"
                   End Sub)
        RollAs(Farkle)
        Assert.True(Game.pbxP1.Visible)
        Assert.Equal("Player 2 will pass.", Game.lblAIText.Text)
        Assert.NotEqual("0", ExitAndReadSave()(0).Split(","c)(1))
    End Sub
End Class
