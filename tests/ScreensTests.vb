''' <summary>The screens that MENU opens: Options (with Show Keyboard), Roll Chart, Help and About.</summary>
Public Class ScreensTests
    Inherits GameTest

    <Fact>
    Public Sub OptionsDialogRulesAndTheirEffectOnTheGame()
        ' Click runs each checkbox's own handler. seen records Panel3 and Panel4 hidden at first,
        ' both shown at index 2, and only Panel3 at index 1; AI delay enabled only while a
        ' computer seat is ticked; chkNoResetCount disabled once chk3Farkle is unticked; Defaults
        ' ticking it again and putting three pair back to 1000.
        Start()
        Dim seen As New List(Of Boolean)
        Dim threePair As String = ""
        SetOptions(Sub(o)
                       seen.AddRange({o.Panel3.Visible, o.Panel4.Visible})
                       o.cbxPlayers.SelectedIndex = 2
                       seen.AddRange({o.Panel3.Visible, o.Panel4.Visible})
                       o.cbxPlayers.SelectedIndex = 1
                       seen.AddRange({o.Panel3.Visible, o.Panel4.Visible, o.cbxAIDelay.Enabled})
                       Click(o.chkComp4)
                       seen.Add(o.cbxAIDelay.Enabled)
                       Click(o.chkComp4)
                       o.TabControl1.SelectedIndex = 1
                       seen.Add(o.chkNoResetCount.Enabled)
                       Click(o.chk3Farkle)
                       seen.Add(o.chkNoResetCount.Enabled)
                       o.TabControl1.SelectedIndex = 2
                       o.cbx3Pr.Text = "500"
                       o.btnDefaults.PerformClick()
                       threePair = o.cbx3Pr.Text
                       seen.Add(o.chk3Farkle.Checked)
                       o.cbx6Kind.Text = "1000"
                       o.cbx4Kind.Text = "None"
                       o.cbx5Kind.Text = "2000"
                       o.cbxStartGame.Text = "0"
                       o.txtP3.Text = "Cy"
                   End Sub)
        Assert.Equal({False, False, True, True, True, False, False, True, True, False, True}, seen)
        Assert.Equal("1000", threePair)
        Assert.Equal("0 points needed to enter game.", Game.lblEntryNote.Text)
        Assert.Equal({"None", "2000", "1000"}, {Game.lbl4x.Text, Game.lbl5x.Text, Game.lbl6x.Text})
        ' With six of a kind set to 1000 and five of a kind to 2000, these score flat values
        ' rather than the 8×200 and 4×300 multiples.
        SetDice("2,2,2,2,2,2")
        Assert.Equal("1000", Game.lblRollValue.Text)
        SetDice("3,3,3,3,3,2")
        Assert.Equal("2000", Game.lblRollValue.Text)
        ' The options are on disk as soon as the dialog closes, before any Exit.
        Dim opt() As String = File.ReadAllLines(Path.Combine(Folder, "opt.txt"))
        Assert.Equal("3,True", opt(2))
        ' Three farkles move the turn from seat one to seat two to seat three, and the last
        ' message uses Cy, the name typed for seat three.
        RollAs(Farkle)
        SetDice(Farkle)
        SetDice(Farkle)
        Assert.Equal("Cy FARKLED!", Messages.Last)
    End Sub

    <Fact>
    Public Sub ShowKeyboardAsksTheDeviceAndThenOffersToHideIt()
        Start()
        Dim seen As New List(Of String)
        SetOptions(Sub(o)
                       ' The button stays visible, and each press swaps its text between Hide
                       ' Keyboard and Show Keyboard.
                       o.btnSIP.PerformClick()
                       seen.AddRange({CStr(o.btnSIP.Visible), o.btnSIP.Text})
                       o.btnSIP.PerformClick()
                       seen.Add(o.btnSIP.Text)
                   End Sub)
        Assert.Equal({"True", "Hide Keyboard", "Show Keyboard"}, seen)
    End Sub

    <Fact>
    Public Sub RollChartTogglesAndShowsTheScoringValues()
        Start()
        Game.mnuShowRC.PerformClick()
        Assert.True(Game.pnlScoreValues.Visible)
        Assert.Equal("Hide Roll Chart", Game.mnuShowRC.Text)
        ' With default options the chart shows four, five and six of a kind as 2, 4 and 8 times
        ' the three-of-a-kind value, the same multiples as 600, 1200 and 3200 in RulesTests.
        Assert.Equal({"1000", "2*3X's", "4*3X's", "8*3X's", "1500", "1000", "2000"},
                     {Game.lblV1.Text, Game.lbl4x.Text, Game.lbl5x.Text, Game.lbl6x.Text, Game.lblStr.Text, Game.lbl3pr.Text, Game.lbl2trip.Text})
        Game.mnuShowRC.PerformClick()
        Assert.False(Game.pnlScoreValues.Visible)
        Assert.Equal("Show Roll Chart", Game.mnuShowRC.Text)
    End Sub

    <Fact>
    Public Sub HelpShowsHowToPlayUntilClosed()
        Start()
        Dim help As frmHowTP = Nothing
        ' Choose hands the help form to this handler through the timer; btnClose is expected to
        ' leave it hidden while its controls stay readable.
        Choose(Game.mnuHelp, Sub(f)
                                 help = f
                                 help.btnClose.PerformClick()
                             End Sub)
        Assert.Equal("How To Play Farkle", help.Label1.Text)
        Assert.False(help.Visible)
    End Sub

    <Fact>
    Public Sub AboutShowsItsPictureUntilClosed()
        Start()
        Dim about As frmAbout = Nothing
        Choose(Game.mnuAbout, Sub(f)
                                  about = f
                                  about.btnClose.PerformClick()
                              End Sub)
        Assert.NotNull(about.PictureBox1.Image)
        Assert.False(about.Visible)
    End Sub
End Class
