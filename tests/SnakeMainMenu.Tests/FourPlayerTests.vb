Imports SnakeMainMenu

''' <summary>
''' Tests the four-player game by opening it through the FourPlayer info form's Start button and
''' driving it with the Ui helpers: Press sends key-downs, Tick fires timers, and Answering collects
''' the texts of message boxes. Heads reads the four head coordinates (x2/y2, x4/y4, x6/y6, x8/y8),
''' and Moves ticks the head timers once each and returns every player's step as a Size, which tests
''' compare against StartDirections. Play turns a script of key names and "TimerN*count" tokens into
''' presses and ticks, and the crash scripts end with a Timer8 tick to get the death messages.
''' FormTest closes every window left open after each test.
''' </summary>
Public Class FourPlayerTests
    Inherits FormTest

    ''' <summary>
    ''' Indexed by player number minus one, in the same order as Heads: players 1 and 3 start moving
    ''' right and players 2 and 4 start moving left, one cell per tick.
    ''' </summary>
    Private Shared ReadOnly StartDirections As Size() = {New Size(1, 0), New Size(-1, 0), New Size(1, 0), New Size(-1, 0)}

    ''' <summary>Opens the game as the info form's Start does.</summary>
    Private Shared Function StartGame() As Player4
        Shown(Of FourPlayer)().cmdStart.PerformClick()
        Return Open(Of Player4)()
    End Function

    Private Shared Function Heads(game As Player4) As Point()
        Return {New Point(game.x2, game.y2), New Point(game.x4, game.y4), New Point(game.x6, game.y6), New Point(game.x8, game.y8)}
    End Function

    ''' <summary>Each player's head moves one step, then the field is checked.</summary>
    Private Shared Function Moves(game As Player4) As Size()
        Dim before = Heads(game)
        ' Timer1, Timer4, Timer6 and Timer8 are ticked in player order, so Timer8's tick comes
        ' after every head has moved.
        Array.ForEach({game.Timer1, game.Timer4, game.Timer6, game.Timer8}, Sub(t) Tick(t))
        ' The index p pairs each new head with the same player's earlier head, so a head going
        ' from (100,50) to (101,50) yields Size(1,0).
        Return Heads(game).Select(Function(head, p) New Size(head - New Size(before(p)))).ToArray()
    End Function

    ''' <summary>Plays key names and head timer ticks such as "Timer8*400"; returns the messages shown.</summary>
    Private Shared Function Play(game As Player4, script As String) As List(Of String)
        Dim timers As New Dictionary(Of String, Timer) From {
            {"Timer1", game.Timer1}, {"Timer4", game.Timer4}, {"Timer6", game.Timer6}, {"Timer8", game.Timer8}}
        ' The whole script runs inside Answering, so message boxes raised partway through are
        ' closed and returned in the order they appeared.
        Return Answering(
            Sub()
                ' "Timer8*400" splits into {"Timer8","400"} and ticks 400 times, while a token
                ' without "*" has length 1 and ticks once.
                For Each token In script.Split(" "c).Select(Function(t) t.Split("*"c))
                    If timers.ContainsKey(token(0)) Then
                        Tick(timers(token(0)), If(token.Length > 1, CInt(token(1)), 1))
                    Else
                        ' Any token that is not a timer name must be a Keys member name such as
                        ' "NumPad5" or "Enter"; Enum.Parse throws on any other name, which fails
                        ' the test.
                        Press(game, CType([Enum].Parse(GetType(Keys), token(0)), Keys))
                    End If
                Next
            End Sub)
    End Function

    <Fact>
    Public Sub StartOpensTheGameOnABlackField()
        Dim info = Shown(Of FourPlayer)()
        info.cmdStart.PerformClick()
        Assert.True(info.IsDisposed)
        Assert.Equal(Color.Black.ToArgb(), Open(Of Player4)().BackColor.ToArgb())
    End Sub

    <Fact>
    Public Sub AKeyStartsAllFourInTheirStartDirectionsAndSpacePauses()
        Dim game = StartGame()
        Press(game, Keys.Enter)
        Assert.Equal(StartDirections, Moves(game))
        Dim heads = {game.Timer1, game.Timer4, game.Timer6, game.Timer8}
        Press(game, Keys.Space)
        ' Space stops all four head timers together, and the second Space must enable every one of
        ' them again.
        Assert.DoesNotContain(heads, Function(t) t.Enabled)
        Press(game, Keys.Space)
        Assert.All(heads, Sub(t) Assert.True(t.Enabled))
    End Sub

    <Theory>
    <InlineData(Keys.Up, Keys.Left, 0)>
    <InlineData(Keys.W, Keys.D, 1)>
    <InlineData(Keys.Z, Keys.G, 2)>
    <InlineData(Keys.NumPad8, Keys.NumPad6, 3)>
    Public Sub APlayersKeysSteerOnlyThatPlayerAndNeverBackwards(turn As Keys, reverse As Keys, player As Integer)
        Dim game = StartGame()
        Press(game, Keys.Enter)
        Moves(game)
        ' Pressing the reverse key one step after the start must be ignored: every player still
        ' moves in its start direction.
        Press(game, reverse)
        Assert.Equal(StartDirections, Moves(game))
        Press(game, turn)
        Dim expected = StartDirections.ToArray()
        ' Only the steering player's entry changes to one cell up, so each player's keys turn that
        ' player alone.
        expected(player) = New Size(0, -1)
        Assert.Equal(expected, Moves(game))
    End Sub

    <Theory>
    <InlineData("Enter Z Timer6*80 Timer8", "P3 stirbt")>
    <InlineData("Enter Timer8*400 NumPad5 Timer8*205 Timer1*150 Timer8", "P1 stirbt")>
    <InlineData("Enter Timer1*275 Timer4*275 Timer8", "P1 und P2 sterben")>
    Public Sub TheWallATrailOrAHeadOnCrashKills(script As String, message As String)
        Dim game = StartGame()
        Assert.Equal({message}, Play(game, script))
    End Sub

    <Fact>
    Public Sub ADeadPlayerIsNoLongerOnTheField()
        Dim game = StartGame()
        Assert.Equal({"P2 stirbt"}, Play(game, "Enter W Timer4*276 Timer8"))
        ' Only Timer1 and Timer8 run, 550 times each, and the expected messages show P1 outliving
        ' P3 and P4 to win while P2 is dead.
        Dim route = String.Join(" ", Enumerable.Repeat("Timer1 Timer8", 550))
        Assert.Equal({"P3 und P4 sterben", "Player 1 gewinnt !"}, Play(game, "Enter " & route))
    End Sub

    <Fact>
    Public Sub EatingRightAfterTheTailStartsGrowsTheSnakeFromItsStart()
        Dim game = StartGame()
        Play(game, "Enter Timer1*151")
        ' After 151 ticks of Timer1, food is placed one cell to the right of x1,y1. The Timer8
        ' tick must show no message, and one Timer2 tick must leave value at 1.
        SetField(game, "foodx", game.x1 + 1)
        SetField(game, "foody", game.y1)
        Assert.Empty(Play(game, "Timer8"))
        Tick(game.Timer2)
        Assert.Equal(1, Field(game, "value"))
    End Sub

    <Fact>
    Public Sub NewFoodComesAfterADeathClearedTheField()
        Dim game = StartGame()
        Play(game, "Enter Timer1*151 Enter")
        Assert.Equal({"P3 stirbt"}, Play(game, "Z Timer6*80 Timer8"))
        ' foodx is zeroed after the death so that the assertion can only pass if the restart
        ' places new food.
        SetField(game, "foodx", 0)
        Play(game, "Enter Timer1*151 Enter")
        Assert.NotEqual(0, Field(game, "foodx"))
    End Sub

    <Fact>
    Public Sub PauseWhilePlayer1IsDeadResumesTheOtherTails()
        Dim game = StartGame()
        Assert.Equal({"P1 stirbt"}, Play(game, "Enter Up Timer1*276 Timer8"))
        Play(game, "Enter Timer4*151 Space Space")
        ' P1 died, yet the Space pair must still resume Timer5.
        Assert.True(game.Timer5.Enabled)
    End Sub

    <Fact>
    Public Sub TheLastOneLeftScoresAndTheNextKeyBringsAllBack()
        Dim game = StartGame()
        Assert.Equal({"P3 stirbt"}, Play(game, "Enter Z Timer6*80 Timer8"))
        Press(game, Keys.Enter)
        ' Index 2 is P3, which is dead and must not move after the restart.
        Assert.Equal(Size.Empty, Moves(game)(2))
        ' The Moves call above already ticked each head once, so 274 more ticks give the same 275
        ' steps as the head-on row of the theory.
        Assert.Equal({"P1 und P2 sterben", "Player 4 gewinnt !"}, Play(game, "Timer1*274 Timer4*274 Timer8"))
        Assert.Equal("Punkte: 1", game.lblpoints4.Text)
        Press(game, Keys.Enter)
        Assert.Equal(StartDirections, Moves(game))
        ' After Reset, the score label shows zero only after the Timer8 tick that follows.
        game.ResetToolStripMenuItem.PerformClick()
        Play(game, "Timer8")
        Assert.Equal("Punkte: 0", game.lblpoints4.Text)
        game.MenüToolStripMenuItem.PerformClick()
        Assert.True(game.IsDisposed)
        Assert.True(Open(Of MainMenu)().Visible)
    End Sub
End Class
