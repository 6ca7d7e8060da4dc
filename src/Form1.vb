''' <summary>
''' Runs a two-player snake game drawn straight onto the form's surface with pens, where each snake
''' is a pixel trail rather than a stored shape. Each player has a movement timer, Timer1 or Timer4,
''' that moves the head one pixel. It then calls Snake_die to draw the move and check food and
''' collisions, and records the head in a position array. A matching tail timer, Timer2 or Timer5,
''' starts after 150 moves and paints black over the oldest recorded points, so a snake's visible
''' length is the gap between its head and tail indices. Key presses only set direction strings that
''' the next tick reads. A crash scores for the other player, and Startvalue stops the timers and
''' resets positions, so the next key press starts a new round.
''' </summary>
Public Class Form1
    '-----------creating a "pen"-----------------------
    Public snake As New Pen(Color.GreenYellow, 2)
    ''' <summary>
    ''' Erasing draws in black, the same colour the surface is cleared to, so an erased segment
    ''' vanishes.
    ''' </summary>
    Public snake_erase As New Pen(Color.Black, 2)
    Public food As New Pen(Color.DeepPink, 2)
    Public food_erase As New Pen(Color.Black, 2)
    Public snake2 As New Pen(Color.Red, 2)
    Public snake2_erase As New Pen(Color.Black, 2)

    '-------creating variables---------------------
    Private foodx As Integer
    ''' <summary>
    ''' foodx and foody hold the single food position that both snakes compete for; show_food moves
    ''' it.
    ''' </summary>
    Private foody As Integer
    ''' <summary>
    ''' x1,y1 is snake 1's last drawn point and x2,y2 its next one; Snake_die draws between them and
    ''' then copies x2,y2 into x1,y1.
    ''' </summary>
    Public x1 As Integer
    Public x2 As Integer
    Public y1 As Integer
    Public y2 As Integer
    ''' <summary>
    ''' History of snake 1's head positions, indexed by its tick counter i; entries from value to i
    ''' are the ones still on screen.
    ''' </summary>
    Private X(900000) As Integer
    Private Y(900000) As Integer
    ''' <summary>
    ''' points counts player 1's won rounds, not food eaten; only the collision checks in Snake_die
    ''' raise it.
    ''' </summary>
    Private points As Long
    ''' <summary>
    ''' Tail index: Timer2 erases at X(value) and steps it forward, and erase_food moves it back.
    ''' </summary>
    Private value As Integer
    ''' <summary>
    ''' Direction snake 1 takes on the next Timer1 tick; prev holds the opposite direction, which
    ''' the key handler refuses so the snake cannot reverse into itself.
    ''' </summary>
    Private keypressed As String
    Private prev As String
    ''' <summary>
    ''' Snake 1's tick counter; 0 means no round is running, which the key handler uses to start
    ''' one. It also drives the colour setup at 4 and the tail start at 150.
    ''' </summary>
    Private i As Long
    Public Username As String

    ''' <summary>
    ''' Snake 2 mirrors snake 1: x3,y3 and x4,y4 are its points, X22/Y22 its history, i2 and value2
    ''' its head and tail indices, and keypressed2/prev2 hold W, A, S, D directions.
    ''' </summary>
    Public x3 As Integer
    Public x4 As Integer
    Public y3 As Integer
    Public y4 As Integer
    Private X22(900000) As Integer
    Private Y22(900000) As Integer
    Private i2 As Long
    Private value2 As Integer
    Private keypressed2 As String
    Private prev2 As String
    Private points2 As Long
    '------------StartAtOpenOfForm---------------
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Settings
        X(0) = (Me.Width) / 2
        ' Seeds the first two history entries of each snake, two pixels apart, on rows 70 and 200.
        Y(0) = 70
        X(1) = (Me.Width) / 2 + 2
        Y(1) = 70
        X22(0) = (Me.Width) / 2
        X22(1) = (Me.Width) / 2 + 2
        Y22(0) = 200
        Y22(1) = 200

        prev = ""
        prev2 = ""
        ' All timers start off; the first key press in Form1_KeyDown starts the round.
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer4.Enabled = False
        Timer5.Enabled = False
        Timer3.Enabled = False
        i = 0
        i2 = 0
        value = 0
        value2 = 0
        points = 0
        points2 = 0
        lblPoints.Text = "Punkte: " + CStr(points)
        lblPoints2.Text = "Punkte: " + CStr(points2)
        keypressed = ""
        keypressed2 = ""
    End Sub

    '----------checking after each step the dieing conditions---------
    Sub Snake_die()
        foodstuff()

        'Draw line from x1 y1 to x2 y2
        CreateGraphics.DrawLine(snake, x1, y1, x2, y2)

        'Old point is same as new one , so the head of the snake moves
        x1 = x2
        y1 = y2

        CreateGraphics.DrawLine(snake2, x3, y3, x4, y4)

        'Old point is same as new one , so the head of the snake moves
        x3 = x4
        y3 = y4
        ' Heads meeting, at the old points or at the new points, is a draw and changes no score.
        ' The sub does not exit here, so the checks below still run after the reset.
        If x1 = x3 And y1 = y3 Or x2 = x4 And y2 = y4 Then
            CreateGraphics.Clear(Color.Black)
            Startvalue()
            MsgBox("unentschieden")
        End If
        ' Snake 2's head against its own history, skipping the newest ten entries, which lie right
        ' behind the head and would otherwise match at once. A hit scores for player 1.
        For i3 As Long = value2 To i2 - 10
            If x4 = X22(i3) And y4 = Y22(i3) Then
                points = points + 1
                Startvalue()
                MsgBox(Variablen.Player1 + " gewinnt")
                Exit Sub
            End If
        Next

        ' Same self-hit test for snake 1; a hit scores for player 2.
        For i3 As Long = value To i - 10
            If x2 = X(i3) And y2 = Y(i3) Then
                points2 = points2 + 1
                Startvalue()
                MsgBox(Variablen.Player2 + " gewinnt")
                Exit Sub
            End If
        Next
        ' Snake 2's last point against snake 1's whole visible trail, with no ten-entry gap
        ' because the trail belongs to the other snake.
        For i3 As Long = value To i
            If x3 = X(i3) And y3 = Y(i3) Then
                points = points + 1
                Startvalue()
                MsgBox(Variablen.Player1 + " gewinnt")
                Exit Sub
            End If
        Next

        ' Snake 1's last point against snake 2's whole visible trail; a hit scores for player 2.
        For i3 As Long = value2 To i2
            If x1 = X22(i3) And y1 = Y22(i3) Then
                points2 = points2 + 1
                Startvalue()
                MsgBox(Variablen.Player2 + " gewinnt")
                Exit Sub
            End If
        Next

        ' Right and bottom limits are tested on the last point, left and top on the new head. For
        ' example, with a form width of 800, x1 above 790 counts as leaving the right edge, and y2
        ' below 25 counts as leaving the top.
        If x1 > Me.Width - 10 Or y1 > Me.Height - 25 Or x2 < 0 Or y2 < 25 Then
            points2 = points2 + 1
            Startvalue()

            MsgBox(Variablen.Player2 + " gewinnt")


        End If
        ' Same border test for snake 2, scoring for player 1.
        If x3 > Me.Width - 10 Or y3 > Me.Height - 25 Or x4 < 0 Or y4 < 25 Then
            points = points + 1
            Startvalue()

            MsgBox(Variablen.Player1 + " gewinnt")
        End If
    End Sub

    ''' <summary>
    ''' The new head eats only on an exact match. The previous point also eats from two pixels
    ''' before to three pixels after the food on one axis, or on the diagonal where both offsets are
    ''' equal; for example, x1 = foodx + 2 with y1 = foody eats. Each hit calls show_food, so later
    ''' tests compare against the new food position.
    ''' </summary>
    Sub foodstuff()
        If x2 = foodx And y2 = foody Then
            erase_food()
        End If
        If x1 = foodx - 1 And y1 = foody - 1 Then
            erase_food()
        End If
        If x1 = foodx - 1 And y1 = foody Then
            erase_food()
        End If
        If x1 = foodx And y1 = foody - 1 Then
            erase_food()
        End If
        If x1 = foodx - 2 And y1 = foody - 2 Then
            erase_food()
        End If
        If x1 = foodx - 2 And y1 = foody Then
            erase_food()
        End If
        If x1 = foodx And y1 = foody - 2 Then
            erase_food()
        End If
        If x1 = foodx + 2 And y1 = foody + 2 Then
            erase_food()
        End If
        If x1 = foodx + 2 And y1 = foody Then
            erase_food()
        End If
        If x1 = foodx And y1 = foody + 2 Then
            erase_food()
        End If
        If x1 = foodx + 3 And y1 = foody + 3 Then
            erase_food()
        End If
        If x1 = foodx + 3 And y1 = foody Then
            erase_food()
        End If
        If x1 = foodx And y1 = foody + 3 Then
            erase_food()
        End If
        If x1 = foodx + 1 And y1 = foody + 1 Then
            erase_food()
        End If
        If x1 = foodx + 1 And y1 = foody Then
            erase_food()
        End If
        If x1 = foodx And y1 = foody + 1 Then
            erase_food()
        End If



        ' Same tests for snake 2, which eats through erase_food_2 so that its own tail index and
        ' label change.
        If x4 = foodx And y4 = foody Then
            erase_food_2()
        End If
        If x3 = foodx - 1 And y3 = foody - 1 Then
            erase_food_2()
        End If
        If x3 = foodx - 1 And y3 = foody Then
            erase_food_2()
        End If
        If x3 = foodx And y3 = foody - 1 Then
            erase_food_2()
        End If
        If x3 = foodx - 2 And y3 = foody - 2 Then
            erase_food_2()
        End If
        If x3 = foodx - 2 And y3 = foody Then
            erase_food_2()
        End If
        If x3 = foodx And y3 = foody - 2 Then
            erase_food_2()
        End If
        If x3 = foodx + 2 And y3 = foody + 2 Then
            erase_food_2()
        End If
        If x3 = foodx + 2 And y3 = foody Then
            erase_food_2()
        End If
        If x3 = foodx And y3 = foody + 2 Then
            erase_food_2()
        End If
        If x3 = foodx + 3 And y3 = foody + 3 Then
            erase_food_2()
        End If
        If x3 = foodx + 3 And y3 = foody Then
            erase_food_2()
        End If
        If x3 = foodx And y3 = foody + 3 Then
            erase_food_2()
        End If
        If x3 = foodx + 1 And y3 = foody + 1 Then
            erase_food_2()
        End If
        If x3 = foodx + 1 And y3 = foody Then
            erase_food_2()
        End If
        If x3 = foodx And y3 = foody + 1 Then
            erase_food_2()
        End If


    End Sub

    '------------showFoodIn---------------
    Sub show_food()
        ' A new Random on each call. The food lands at least 20 pixels from the left and top and
        ' more than 60 from the right and bottom, so the form must be at least 80 pixels wide and
        ' high for Random.Next to accept the range.
        Dim rand As New Random
        foodx = rand.Next(20, Me.Width - 60)
        foody = rand.Next(20, Me.Height - 60)

        CreateGraphics.DrawRectangle(food, foodx, foody, 1, 1)
    End Sub


    '---------------FoodEaten---------------------	
    Sub erase_food()
        ' Paints the eaten food black before show_food places the next one; the label is
        ' refreshed, but eating does not change points.
        CreateGraphics.DrawRectangle(food_erase, foodx, foody, 1, 1)
        ' Moving the tail index back 20, but not below the first recorded point, makes Timer2
        ' redraw black over steps it has already cleared. So the tail waits up to 20 ticks and the
        ' snake grows by as many steps. The self-hit range widens with it.
        value = Math.Max(value - 20, 0)
        show_food()
        lblPoints.Text = "Punkte: " + CStr(points)
    End Sub

    ''' <summary>
    ''' Snake 2's counterpart of erase_food: it lengthens snake 2 by moving value2 back by up to 20
    ''' and refreshes player 2's label.
    ''' </summary>
    Sub erase_food_2()
        CreateGraphics.DrawRectangle(food_erase, foodx, foody, 1, 1)
        value2 = Math.Max(value2 - 20, 0)
        show_food()
        lblPoints2.Text = "Punkte: " + CStr(points2)
    End Sub

    ''' <summary>
    ''' Ends a round by stopping both movement and tail timers and putting both snakes back on rows
    ''' 70 and 200. Setting i and i2 to 0 makes the next key press start a new round. Scores
    ''' survive, since only ResetToolStripMenuItem clears them.
    ''' </summary>
    Sub Startvalue()
        Timer1.Stop()
        Timer2.Stop()
        Timer4.Stop()
        Timer5.Stop()
        'Startvalue 1
        x1 = (Me.Width) / 2
        y1 = 70
        x2 = (Me.Width) / 2 + 2
        y2 = y1
        'Startvalue 2
        x3 = x1
        y3 = 200
        x4 = x2
        y4 = y3


        'Set all to start
        i = 0
        i2 = i
        value = 0
        value2 = value
        prev = ""
        prev2 = prev
        lblPoints.Text = "Punkte: " + CStr(points)
        lblPoints2.Text = "Punkte: " + CStr(points2)
        ' Clearing wipes both trails and the food; food returns only when i reaches 150 again.
        CreateGraphics.Clear(Color.Black)
    End Sub


    '-------------check which Key get hit---------
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' The first key after loading or after a finished round starts snake 1. Its pen is set to
        ' black, so the first ticks draw invisibly until Timer1 applies the chosen colour at i =
        ' 4.
        If i = 0 Then
            Timer1.Enabled = True
            Timer1.Start()

            i = 1
            x1 = (Me.Width) / 2
            x2 = (Me.Width) / 2 + 2
            y1 = 70
            y2 = 70
            lblPoints.Text = "Punkte: " + CStr(points)
            lblPoints2.Text = "Punkte: " + CStr(points2)
            snake.Color = Color.Black
            Randomize()
            ' Rnd gives values from 0 up to below 1, so r is 1 to 11 after rounding. Odd r sends
            ' snake 1 left and snake 2 right, even r the reverse; for example, r = 7 gives "left"
            ' and "d".
            Dim r As Integer = CInt(Rnd() * 10 + 1)

            If r Mod 2 = 1 Then
                keypressed = "left"
                keypressed2 = "d"
            Else
                keypressed = "right"
                keypressed2 = "a"
            End If
        End If

        ' Snake 2 starts on the same key press as snake 1.
        If i2 = 0 Then
            Timer4.Enabled = True
            Timer4.Start()
            snake2.Color = Color.Black
            i2 = 1
            x3 = (Me.Width) / 2
            x4 = (Me.Width) / 2 + 2
            y3 = 200
            y4 = 200
        End If

        ' Keys only change the direction string, and the move happens on the next tick. The prev
        ' check rejects a direct reversal: while moving right, prev is "left", so the Left key is
        ' ignored.
        If e.KeyCode = Keys.Down And Not prev = "down" Then
            keypressed = "down"
        End If
        If e.KeyCode = Keys.Up And Not prev = "up" Then
            keypressed = "up"
        End If
        If e.KeyCode = Keys.Right And Not prev = "right" Then
            keypressed = "right"
        End If
        If e.KeyCode = Keys.Left And Not prev = "left" Then
            keypressed = "left"
        End If
        '-----------Controll----Player2------------
        If e.KeyCode = Keys.S And Not prev2 = "s" Then
            keypressed2 = "s"
        End If
        If e.KeyCode = Keys.W And Not prev2 = "w" Then
            keypressed2 = "w"
        End If
        If e.KeyCode = Keys.D And Not prev2 = "d" Then
            keypressed2 = "d"
        End If
        If e.KeyCode = Keys.A And Not prev2 = "a" Then
            keypressed2 = "a"
        End If


        'Pause or resume game
        If e.KeyCode = Keys.Space Then
            If Timer1.Enabled = True Then
                Timer1.Stop()
                Timer2.Stop()
                Timer1.Enabled = False
                Timer4.Stop()
                Timer5.Stop()


            Else
                If Timer1.Enabled = False Then
                    If i > 150 Then
                        Timer2.Start()
                        Timer5.Start()
                    End If
                    Timer1.Enabled = True
                    Timer1.Start()
                    Timer4.Start()
                End If
            End If

        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Reading the speed on every tick lets a change to Variablen.speed apply from the next
        ' interval.
        Timer1.Interval = Variablen.speed
        ' Names and colours are applied once, a few ticks in. A colour name outside the seven
        ' cases leaves that pen at the black set by the key handler, so that snake stays invisible
        ' on the black surface.
        If i = 4 Then
            lblName1.Text = Variablen.Player1
            lblName2.Text = Variablen.Player2

            Select Case Variablen.color1
                Case "Rot"
                    snake.Color = Color.Red
                    lblPoints.BackColor = Color.Red
                    lblName1.BackColor = Color.Red
                Case "Blau"
                    snake.Color = Color.Blue
                    lblPoints.BackColor = Color.Blue
                    lblName1.BackColor = Color.Blue

                Case "Weiss"
                    snake.Color = Color.White
                    lblPoints.BackColor = Color.White
                    lblName1.BackColor = Color.White
                Case "Grün"
                    snake.Color = Color.LimeGreen
                    lblPoints.BackColor = Color.LimeGreen
                    lblName1.BackColor = Color.LimeGreen
                Case "Pink"
                    snake.Color = Color.DeepPink
                    lblPoints.BackColor = Color.DeepPink
                    lblName1.BackColor = Color.DeepPink
                Case "Lila"
                    snake.Color = Color.Violet
                    lblPoints.BackColor = Color.Violet
                    lblName1.BackColor = Color.Violet
                Case "Gelb"
                    snake.Color = Color.Yellow
                    lblPoints.BackColor = Color.Yellow
                    lblName1.BackColor = Color.Yellow
            End Select
            Select Case Variablen.color2
                Case "Rot"
                    snake2.Color = Color.Red
                    lblPoints2.BackColor = Color.Red
                    lblName2.BackColor = Color.Red
                Case "Blau"
                    snake2.Color = Color.Blue
                    lblPoints2.BackColor = Color.Blue
                    lblName2.BackColor = Color.Blue

                Case "Weiss"
                    snake2.Color = Color.White
                    lblPoints2.BackColor = Color.White
                    lblName2.BackColor = Color.White
                Case "Grün"
                    snake2.Color = Color.LimeGreen
                    lblPoints2.BackColor = Color.LimeGreen
                    lblName2.BackColor = Color.LimeGreen
                Case "Pink"
                    snake2.Color = Color.DeepPink
                    lblPoints2.BackColor = Color.DeepPink
                    lblName2.BackColor = Color.DeepPink
                Case "Lila"
                    snake2.Color = Color.Violet
                    lblPoints2.BackColor = Color.Violet
                    lblName2.BackColor = Color.Violet
                Case "Gelb"
                    snake2.Color = Color.Yellow
                    lblPoints2.BackColor = Color.Yellow
                    lblName2.BackColor = Color.Yellow
            End Select
        End If


        i = i + 1
        ' After 150 ticks the tail starts following, which sets snake 1's starting length at about
        ' 150 steps, and the first food appears.
        If i = 150 Then
            Timer2.Enabled = True
            Timer2.Start()
            show_food()
        End If


        '----------------snake1---------------------
        If keypressed = "down" Then
            prev = "up"
            y2 = y2 + 1

        End If
        If keypressed = "left" Then
            prev = "right"
            x2 = x2 - 1

        End If
        If keypressed = "right" Then
            prev = "left"
            x2 = x2 + 1

        End If

        If keypressed = "up" Then
            prev = "down"
            y2 = y2 - 1

        End If

        ' X(i), Y(i) below receive x1,y1, which Snake_die has just set to the new head.
        Snake_die()

        'Set X and Y save for results
        X(i) = x1
        Y(i) = y1

        lblPoints.Text = "Punkte: " + CStr(points)
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Interval = Variablen.speed

        ' Erases the line from the oldest visible entry to the one two steps later, overlapping
        ' the previous tick's line. Advancing value by one per tick, at the same interval as
        ' Timer1, keeps the length steady.
        CreateGraphics.DrawLine(snake_erase, X(value), Y(value), X(value + 2), Y(value + 2))
        value += 1
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Timer4.Interval = Variablen.speed
        '----------------Snake2-----------------------
        i2 = i2 + 1
        ' Snake 2's tail timer starts after 150 of its ticks; only Timer1 shows food.
        If i2 = 150 Then
            Timer5.Enabled = True
            Timer5.Start()

        End If


        ' Unlike in Timer1, Snake_die runs before the coordinate changes, so the drawn segment
        ' ends at the previous x4,y4, and snake 2's drawing and recorded history lag one step
        ' behind its coordinates.
        If keypressed2 = "s" Then
            prev2 = "w"

            Snake_die()
            y4 = y4 + 1
        End If
        If keypressed2 = "a" Then
            prev2 = "d"

            Snake_die()
            x4 = x4 - 1
        End If
        If keypressed2 = "d" Then
            prev2 = "a"

            Snake_die()
            x4 = x4 + 1
        End If

        If keypressed2 = "w" Then
            prev2 = "s"

            Snake_die()
            y4 = y4 - 1
        End If

        'Set X and Y save for results
        X22(i2) = x3
        Y22(i2) = y3

        lblPoints2.Text = "Punkte: " + CStr(points2)
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        Timer5.Interval = Variablen.speed
        ' Same erasing as Timer2, applied to snake 2's history.
        CreateGraphics.DrawLine(snake2_erase, X22(value2), Y22(value2), X22(value2 + 2), Y22(value2 + 2))
        value2 += 1
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("This little programm is coded by Alex Sample & Jana Muster & Tom Beispiel." + vbNewLine + "We hope you would like it" + vbNewLine + vbNewLine + "V 1.0")
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Press any key to start" + vbNewLine + "Moove with the Arrow-Keys" + vbNewLine + "Don't eat yourselfe! Be carefull" + vbNewLine + "Eat the yellow Food (just think it is a Hamburger :D)" + vbNewLine + "Don't crash your computer! we wont buy you a new one :D" + vbNewLine + "Press Space for pause the game")
    End Sub

    ''' <summary>
    ''' Once the cheat menu item enables it, this shows the message on every tick; in this form,
    ''' only Form1_Load disables Timer3.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        MsgBox("We hate cheaters ! Do not try it again")
    End Sub

    Private Sub MenüToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenüToolStripMenuItem.Click
        ' Opens the main menu form and closes this one, ending the game.
        MainMenu.Show()
        Me.Close()
    End Sub

    Private Sub ResetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetToolStripMenuItem.Click
        ' Clears both win counters without stopping the round in progress.
        points = 0
        points2 = 0
        lblPoints.Text = "Punkte: " + CStr(points)
        lblPoints2.Text = "Punkte: " + CStr(points2)
    End Sub

    Private Sub CheatToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheatToolStripMenuItem.Click
        Timer3.Enabled = True
        Timer3.Start()
    End Sub
End Class
