Imports SnakeMainMenu

''' <summary>
''' Tests the two-player setup form and game. StartGame fills the setup with the names Anna and Ben,
''' the colours Blau and Pink and speed 90, then clicks Start. Points joins both score labels with
''' "|" so that one assertion checks both scores. Crash routes press keys and then run all four game
''' timers through TickUntilMessage until a message box appears.
''' </summary>
Public Class TwoPlayerTests
    Inherits FormTest

    ''' <summary>Opens the game as the setup's Start does.</summary>
    Private Shared Function StartGame() As Form1
        Dim setup = Shown(Of DualPlayer)()
        setup.txtSpieler1.Text = "Anna"
        setup.txtSpieler2.Text = "Ben"
        setup.lstfarbe1.SelectedItem = "Blau"
        setup.lstfarbe2.SelectedItem = "Pink"
        setup.numspeed.Value = 90
        setup.cmdStart.PerformClick()
        Return Open(Of Form1)()
    End Function

    Private Shared Function Points(game As Form1) As String
        Return game.lblPoints.Text & "|" & game.lblPoints2.Text
    End Function

    <Fact>
    Public Sub StartStoresBothPlayersAndTheSpeedAndOpensTheGameOnABlackField()
        Dim game = StartGame()
        Assert.Equal({"Anna", "Ben", "Blau", "Pink"}, {Variablen.Player1, Variablen.Player2, Variablen.color1, Variablen.color2})
        ' Speed 90 is stored as 10.
        Assert.Equal(10L, Variablen.speed)
        Assert.True(game.Visible)
        Assert.Equal(Color.Black.ToArgb(), game.BackColor.ToArgb())
        ' Open returns Nothing here, which shows that the setup form closed when the game opened.
        Assert.Null(Open(Of DualPlayer)())
    End Sub

    <Fact>
    Public Sub AKeyStartsBothSnakesInOppositeDirectionsAndTick4TakesTheSetup()
        Dim game = StartGame()
        Press(game, Keys.Enter)
        Assert.True(game.Timer1.Enabled And game.Timer4.Enabled)
        Dim start = game.x2
        Tick(game.Timer1, 3)
        Tick(game.Timer4, 3)
        ' After three ticks each, player 2's x offset from the start equals player 1's offset with
        ' the sign flipped, so the two snakes move apart at the same speed.
        Assert.Equal(3, Math.Abs(game.x2 - start))
        Assert.Equal(start - game.x2, game.x4 - start)
        ' The labels keep their default text for three ticks. The fourth Timer1 tick shows the
        ' setup's names and colours, with Blau mapped to Blue and Pink to DeepPink.
        Assert.Equal("Player 1", game.lblName1.Text)
        Tick(game.Timer1)
        Assert.Equal({"Anna", "Ben"}, {game.lblName1.Text, game.lblName2.Text})
        Assert.Equal({Color.Blue, Color.Blue, Color.DeepPink, Color.DeepPink},
                     {game.snake.Color, game.lblPoints.BackColor, game.snake2.Color, game.lblName2.BackColor})
        Press(game, Keys.Space)
        Assert.False(game.Timer1.Enabled Or game.Timer4.Enabled)
        Press(game, Keys.Space)
        Assert.True(game.Timer1.Enabled And game.Timer4.Enabled)
    End Sub

    <Theory>
    <InlineData("Up", 0, "Ben gewinnt", "Punkte: 0|Punkte: 1")>
    <InlineData("S", 0, "Anna gewinnt", "Punkte: 1|Punkte: 0")>
    <InlineData("Down A", 0, "Ben gewinnt", "Punkte: 0|Punkte: 1")>
    <InlineData("Left W", 0, "Anna gewinnt", "Punkte: 1|Punkte: 0")>
    <InlineData("Down W", 1, "unentschieden", "Punkte: 0|Punkte: 0")>
    Public Sub ARoundEndsAtTheWallOnATrailOrHeadOn(keys As String, lead As Integer, message As String, score As String)
        Dim game = StartGame()
        Press(game, keys.Split(" "c).Select(Function(k) CType([Enum].Parse(GetType(Keys), k), Keys)).ToArray())
        Tick(game.Timer1, lead)
        ' Each round ticks every enabled timer among the four, for up to 400 rounds.
        Assert.Equal(message, TickUntilMessage(400, game.Timer1, game.Timer2, game.Timer4, game.Timer5))
        Assert.Equal(score, Points(game))
    End Sub

    <Fact>
    Public Sub ACrashScoresOnceEvenWhereTheTrailCrossesTheStart()
        Dim game = StartGame()
        ' Player 2 turns with A, then S, then D, pressing Enter each time and moving 5 steps after
        ' each turn. W then sends it back across its own trail near where it started.
        For Each key In {Keys.A, Keys.S, Keys.D}
            Press(game, Keys.Enter, key)
            Tick(game.Timer4, 5)
        Next
        Press(game, Keys.W)
        Assert.Equal("Anna gewinnt", TickUntilMessage(10, game.Timer4))
        ' Even though the trail crosses the start, the crash counts a single point for Anna.
        Assert.Equal("Punkte: 1|Punkte: 0", Points(game))
    End Sub

    <Fact>
    Public Sub EatingRightAfterTheFoodAppearsGrowsBothSnakesFromTheirStart()
        Dim game = StartGame()
        Press(game, Keys.Enter, Keys.Right, Keys.D)
        Tick(game.Timer4, 149)
        Tick(game.Timer1, 149)
        ' Both snakes have moved 149 steps to the right. Food goes one cell ahead of player 1,
        ' then onto player 2's head, and both value fields must stay 0.
        SetField(game, "foodx", game.x2 + 1)
        SetField(game, "foody", game.y2)
        Tick(game.Timer1)
        SetField(game, "foodx", game.x4)
        SetField(game, "foody", game.y4)
        Tick(game.Timer4)
        Assert.Equal({0, 0}, {CInt(Field(game, "value")), CInt(Field(game, "value2"))})
        ' One more round of all four timers must bring no message box.
        Assert.Equal(Nothing, TickUntilMessage(1, game.Timer1, game.Timer2, game.Timer4, game.Timer5))
    End Sub

    <Fact>
    Public Sub ResetZeroesThePointsCheatAnswersAndMenuGoesBack()
        Dim game = StartGame()
        ' Up sends player 1 into the wall, so Ben scores the only point.
        Press(game, Keys.Up)
        TickUntilMessage(100, game.Timer1, game.Timer4)
        Assert.Equal("Punkte: 0|Punkte: 1", Points(game))
        game.ResetToolStripMenuItem.PerformClick()
        Assert.Equal("Punkte: 0|Punkte: 0", Points(game))
        game.CheatToolStripMenuItem.PerformClick()
        ' The Cheat answer comes from a Timer3 tick, not from the click itself.
        Assert.Equal("We hate cheaters ! Do not try it again", TickUntilMessage(1, game.Timer3))
        game.Timer3.Stop()
        game.MenüToolStripMenuItem.PerformClick()
        Assert.True(game.IsDisposed)
        Assert.True(Open(Of MainMenu)().Visible)
    End Sub
End Class
