Imports SnakeMainMenu

''' <summary>
''' Tests the single-player setup form and game. Settings is the shared default My.MySettings, where
''' high scores are kept, so it is reset both before and after each test to keep stored ranks from
''' carrying over. Head reads the private x1/y1 fields, and tests set the private points and food
''' fields by reflection so that scoring, crashes and ranking can be forced.
''' </summary>
Public Class SinglePlayerTests
    Inherits FormTest

    Private Shared ReadOnly Settings As Global.SnakeMainMenu.My.MySettings = Global.SnakeMainMenu.My.MySettings.Default

    Public Sub New()
        Settings.Reset()
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        ' The reset runs after the windows close, because ANewRank1IsSavedForTheNextRun shows that
        ' HighScore saves ranks that a fresh MySettings reads back.
        Settings.Reset()
    End Sub

    ''' <summary>Opens the game as the setup's Start does, with the setup's own defaults.</summary>
    Private Shared Function StartGame() As frmSinglePlayer
        Shown(Of Singleplayer)().ButtonGreen1.PerformClick()
        Return Open(Of frmSinglePlayer)()
    End Function

    Private Shared Function Head(game As frmSinglePlayer) As Point
        Return New Point(CInt(Field(game, "x1")), CInt(Field(game, "y1")))
    End Function

    <Theory>
    <InlineData(85, 15)>
    <InlineData(100, 1)>
    Public Sub StartStoresNameColourAndSpeedAndOpensTheGame(setting As Integer, stored As Long)
        Dim setup = Shown(Of Singleplayer)()
        setup.txtName.Text = "Anna"
        setup.cmbcolor.SelectedItem = "Rot"
        setup.NumericUpDown1.Value = setting
        setup.ButtonGreen1.PerformClick()
        Assert.Equal("Anna", Variablen.Player1)
        Assert.Equal("Rot", Variablen.color1)
        Assert.Equal(stored, Variablen.speed)
        Assert.True(setup.IsDisposed)
        Assert.True(Open(Of frmSinglePlayer)().Visible)
    End Sub

    <Fact>
    Public Sub AKeyStartsTheGameAndTheArrowsSteerButNeverBackwards()
        Dim game = StartGame()
        Assert.False(game.Timer1.Enabled)
        Press(game, Keys.Right)
        Assert.True(game.Timer1.Enabled)
        Tick(game.Timer1)
        ' The head starts at (100,100), so one step to the right puts it at (101,100).
        Assert.Equal(New Point(101, 100), Head(game))
        Assert.Equal(Color.Yellow, game.lblPoints.BackColor)
        Press(game, Keys.Left)
        ' Left is ignored while the snake moves right, so the head keeps going to (102,100).
        Tick(game.Timer1)
        Assert.Equal(New Point(102, 100), Head(game))
        Press(game, Keys.Down)
        Tick(game.Timer1)
        Assert.Equal(New Point(102, 101), Head(game))
        Press(game, Keys.Space)
        Assert.False(game.Timer1.Enabled)
        Press(game, Keys.Space)
        Assert.True(game.Timer1.Enabled)
    End Sub

    <Theory>
    <InlineData(148, 32)>
    <InlineData(98, 1)>
    Public Sub EatingScoresAPointAndMovesTheTailBack20ButNotBeforeItsStart(moves As Integer, tail As Integer)
        Dim game = StartGame()
        Press(game, Keys.Right)
        Tick(game.Timer1, moves)
        Assert.True(game.Timer2.Enabled)
        ' The food is placed on the head's row just ahead of it, so the next Timer1 tick eats it.
        SetField(game, "foodx", 102L + moves)
        SetField(game, "foody", 100L)
        Tick(game.Timer1)
        Assert.Equal("Punkte: 1", game.lblPoints.Text)
        Assert.Equal(tail, CInt(Field(game, "count2")))
        ' The extra Timer2 and Timer1 ticks must still run after the tail index moved back.
        Tick(game.Timer2)
        Tick(game.Timer1)
    End Sub

    <Theory>
    <InlineData(Keys.Up, 0)>
    <InlineData(Keys.Right, 30, Keys.Down, 5, Keys.Left, 5, Keys.Up, 0)>
    Public Sub RunningIntoTheWallOrTheOwnBodyIsGameOver(ParamArray route() As Integer)
        Dim game = StartGame()
        ' With points preset to 3, the message must show 3, and the label must show 0 after the
        ' game is over.
        SetField(game, "points", 3L)
        For n = 0 To route.Length - 1 Step 2
            Press(game, CType(route(n), Keys))
            Tick(game.Timer1, route(n + 1))
        Next
        Assert.Equal("Game Over" & vbCr & "Punkte: 3", TickUntilMessage(100, game.Timer1))
        Assert.False(game.Timer1.Enabled)
        Assert.Equal(New Point(100, 100), Head(game))
        Assert.Equal("Punkte: 0", game.lblPoints.Text)
    End Sub

    ''' <summary>
    ''' The rows show where a score is inserted: 11 takes first place, 6 takes second and 3 takes
    ''' third, while 2 only ties C and does not get in. "Spieler" is the name used when none was
    ''' entered.
    ''' </summary>
    <Theory>
    <InlineData(11, "Spieler 11|A 10|B 5")>
    <InlineData(6, "A 10|Spieler 6|B 5")>
    <InlineData(3, "A 10|B 5|Spieler 3")>
    <InlineData(2, "A 10|B 5|C 2")>
    Public Sub AScoreAboveARankTakesItAndTheMenuShowsTheThree(points As Long, ranks As String)
        Settings.Rang1_Name = "A" : Settings.Rang1_Punkte = 10
        Settings.Rang2_Name = "B" : Settings.Rang2_Punkte = 5
        Settings.Rang3_Name = "C" : Settings.Rang3_Punkte = 2
        Dim game = StartGame()
        SetField(game, "points", points)
        game.HighScore()
        Dim shown = Answering(Sub() game.HighScoreToolStripMenuItem.PerformClick())
        ' Each expected rank is built from its row, for example "A 10" becomes "Rang 1: A; Punkte:
        ' 10" on its own line after "HighScore:".
        Dim expected = "HighScore:" & String.Concat(ranks.Split("|"c).Select(
            Function(rank, n) vbCrLf & "Rang " & (n + 1) & ": " & rank.Replace(" ", "; Punkte: ")))
        Assert.Equal({expected}, shown)
    End Sub

    <Fact>
    Public Sub ANewRank1IsSavedForTheNextRun()
        Dim game = StartGame()
        SetField(game, "points", 4L)
        game.HighScore()
        ' A new MySettings instance reads the stored values, so this checks what the next run of
        ' the program would load.
        Dim nextRun As New Global.SnakeMainMenu.My.MySettings
        Assert.Equal(4L, nextRun.Rang1_Punkte)
        Assert.Equal("Spieler", nextRun.Rang1_Name)
    End Sub
End Class
