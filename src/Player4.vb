''' <summary>
''' Runs a four-player line-snake game drawn straight onto the form with CreateGraphics. Each player
''' has a movement timer and an eraser timer. The movement timer steps the head one pixel in the
''' current direction and logs the tail into that player's history arrays. The eraser timer starts
''' at tick 150 and paints history entries black from a tail index, so roughly the newest 150 points
''' stay visible. On every tick of Player 4's movement timer, Snake_die checks food, draws each live
''' snake's newest segment, tests head-on, trail and border hits, and finally calls Winning. Any
''' death calls Startvalue, which stops all timers and resets every snake, and the next key press
''' restarts play.
''' </summary>
Public Class Player4
    ''' <summary>
    ''' Each player has a 2-pixel drawing pen and a black pen of the same width; the black pens
    ''' erase by painting over the black background.
    ''' </summary>
    Public snake As New Pen(Color.GreenYellow, 2)
    Public snake_erase As New Pen(Color.Black, 2)
    ''' <summary>
    ''' The food is a 1 by 1 rectangle drawn with this pen and removed with food_erase.
    ''' </summary>
    Public food As New Pen(Color.DeepPink, 2)
    Public food_erase As New Pen(Color.Black, 2)
    Public snake2 As New Pen(Color.Red, 2)
    Public snake2_erase As New Pen(Color.Black, 2)
    Public snake3 As New Pen(Color.SkyBlue, 2)
    Public snake3_erase As New Pen(Color.Black, 2)
    Public snake4 As New Pen(Color.Yellow, 2)
    Public snake4_erase As New Pen(Color.Black, 2)
    ''' <summary>
    ''' Top-left corner of the current food, picked by show_food and compared against snake
    ''' positions in foodstuff.
    ''' </summary>
    Private foodx As Integer
    Private foody As Integer
    ''' <summary>
    ''' Tail and head per player: P1 uses (x1,y1) to (x2,y2), P2 (x3,y3) to (x4,y4), P3 (x5,y5) to
    ''' (x6,y6) and P4 (x7,y7) to (x8,y8). Movement timers move only the head; Snake_die draws tail
    ''' to head and then sets the tail onto the head.
    ''' </summary>
    Public x1, x2, y1, y2, x3, x4, y3, y4, x5, x6, y5, y6, x7, x8, y7, y8 As Integer
    ''' <summary>
    ''' Position histories for P1 to P4, written by each movement timer at the index of its tick
    ''' counter and read by the erasers and the collision loops. Indices 0 and 1 hold the start
    ''' position.
    ''' </summary>
    Private X(900000), Y(900000), X22(900000), Y22(900000), X33(900000), Y33(900000), X44(900000), Y44(900000) As Integer
    ''' <summary>
    ''' Round wins per player, increased only by Winning.
    ''' </summary>
    Private points As Long
    Private points2 As Long
    Private points3 As Long
    Private points4 As Long
    ''' <summary>
    ''' Tail index into each history: the live trail is the range from this index up to the tick
    ''' counter. Eating food moves it back by 20, never below 0.
    ''' </summary>
    Private value As Integer
    Private value2 As Integer
    Private value3 As Integer
    Private value4 As Integer
    ''' <summary>
    ''' Current direction name per player, read by its movement timer on each tick.
    ''' </summary>
    Private keypressed As String
    Private keypressed2 As String
    Private keypressed3 As String
    Private keypressed4 As String
    ''' <summary>
    ''' Holds the direction opposite to the current move, set by the movement timer. KeyDown ignores
    ''' a key whose name equals it, so a snake cannot turn straight back onto itself.
    ''' </summary>
    Private prev As String
    Private prev2 As String
    Private prev3 As String
    Private prev4 As String
    ''' <summary>
    ''' Tick counters, each also the newest history index. A value of 0 means Load or Startvalue has
    ''' just run, and KeyDown uses that to start a round.
    ''' </summary>
    Private i As Long
    Private i2 As Long
    Private i3 As Long
    Private i4 As Long
    ''' <summary>
    ''' Alive flags. A dead player's timers keep firing but their bodies do nothing.
    ''' </summary>
    Private p1enable As Boolean
    Private p2enable As Boolean
    Private p3enable As Boolean
    Private p4enable As Boolean
    ''' <summary>
    ''' Elimination counter: each Startvalue call adds one and a head-on collision adds one more, so
    ''' two players out together count two. KeyDown revives everyone once it reaches 3.
    ''' </summary>
    Private penable As Byte
    ''' <summary>
    ''' Whether food is on screen, so KeyDown does not place another.
    ''' </summary>
    Private foodshown As Boolean
    ''' <summary>
    ''' Sets the same start state that Startvalue rebuilds, with every timer off; play begins on the
    ''' first key press because all tick counters are 0. speed, set to 15 here, is the interval in
    ''' milliseconds that each movement and eraser timer copies on every tick.
    ''' </summary>
    Private Sub player4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Variablen -> Startwerte
        X(0) = 225
        X(1) = 227
        Y(0) = 300
        Y(1) = 300
        X22(0) = 775
        X22(1) = 777
        Y22(0) = 300
        Y22(1) = 300
        X33(0) = 225
        X33(1) = 227
        Y33(0) = 100
        Y33(1) = 100
        X44(0) = 775
        X44(1) = 777
        Y44(0) = 100
        Y44(1) = 100
        x1 = 225
        x2 = 227
        y1 = 300
        y2 = 300
        x3 = 775
        x4 = 777
        y3 = 300
        y4 = 300
        x5 = 225
        x6 = 227
        y5 = 100
        y6 = 100
        x7 = 775
        x8 = 777
        y7 = 100
        y8 = 100
        prev = ""
        prev2 = ""
        prev3 = ""
        prev4 = ""
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer4.Enabled = False
        Timer5.Enabled = False
        Timer6.Enabled = False
        Timer7.Enabled = False
        Timer8.Enabled = False
        Timer9.Enabled = False
        Timer3.Enabled = False
        i = 0
        i2 = 0
        i3 = 0
        i4 = 0
        value = 0
        value2 = 0
        value3 = 0
        value4 = 0
        keypressed = ""
        keypressed2 = ""
        keypressed3 = ""
        keypressed4 = ""
        p1enable = True
        p2enable = True
        p3enable = True
        p4enable = True
        penable = 0
        points = 0
        points2 = 0
        points3 = 0
        points4 = 0
        lblpoints1.Text = "Punkte: " & points
        lblpoints2.Text = "Punkte: " & points2
        lblpoints3.Text = "Punkte: " & points3
        lblpoints4.Text = "Punkte: " & points4
        speed = 15
    End Sub

    ''' <summary>
    ''' Runs on every tick of Timer8. Food is tested first, while tails may still lag the heads.
    ''' Then each live snake's newest segment is drawn and its tail moved onto its head, so in the
    ''' checks below both points of a live pair are the same.
    ''' </summary>
    Public Sub Snake_die()
        foodstuff()
        If p1enable Then
            Me.CreateGraphics.DrawLine(snake, x1, y1, x2, y2)
            x1 = x2
            y1 = y2
        End If

        If p2enable Then
            Me.CreateGraphics.DrawLine(snake2, x3, y3, x4, y4)
            x3 = x4
            y3 = y4
        End If

        If p3enable Then
            Me.CreateGraphics.DrawLine(snake3, x5, y5, x6, y6)
            x5 = x6
            y5 = y6
        End If

        If p4enable Then
            Me.CreateGraphics.DrawLine(snake4, x7, y7, x8, y8)
            x7 = x8
            y7 = y8
        End If


        'wenn P1 und P2 kollidieren:
        If p1enable And p2enable And (x1 = x3 And y1 = y3 Or x2 = x4 And y2 = y4) Then
            ' Two snakes on the same point both die. If neither turns, P1's head starts at x 227
            ' and P2's at 777 on row 300; moving toward each other one pixel a step, they meet at
            ' x 502 after 275 steps each.
            Me.CreateGraphics.Clear(Color.Black)
            Startvalue()
            p1enable = False
            p2enable = False
            MsgBox("P1 und P2 sterben")
            ' Startvalue already counted one elimination; this second increment counts the other
            ' player.
            penable = penable + 1
        End If

        'wenn P1 und P3 kollidieren:
        If p1enable And p3enable And (x1 = x5 And y1 = y5 Or x2 = x6 And y2 = y6) Then
            Me.CreateGraphics.Clear(Color.Black)
            Startvalue()
            p1enable = False
            p3enable = False
            MsgBox("P1 und P3 sterben")
            penable = penable + 1
        End If

        'wenn P1 und P4 kollidieren:
        If p1enable And p4enable And (x1 = x7 And y1 = y7 Or x2 = x8 And y2 = y8) Then
            Me.CreateGraphics.Clear(Color.Black)
            Startvalue()
            p1enable = False
            p4enable = False
            MsgBox("P1 und P4 sterben")
            penable = penable + 1
        End If

        'wenn P2 und P3 kollidieren:
        If p2enable And p3enable And (x3 = x5 And y3 = y5 Or x3 = x6 And y3 = y6) Then
            Me.CreateGraphics.Clear(Color.Black)
            Startvalue()
            p2enable = False
            p3enable = False
            MsgBox("P2 und P3 sterben")
            penable = penable + 1
        End If

        'wenn P2 und P4 kollidieren:
        If p2enable And p4enable And (x3 = x7 And y3 = y7 Or x3 = x8 And y3 = y8) Then
            Me.CreateGraphics.Clear(Color.Black)
            Startvalue()
            p2enable = False
            p4enable = False
            MsgBox("P2 und P4 sterben")
            penable = penable + 1
        End If

        'wenn P3 und P4 kollidieren:
        If p3enable And p4enable And (x5 = x7 And y5 = y7 Or x6 = x8 And y6 = y8) Then
            Me.CreateGraphics.Clear(Color.Black)
            Startvalue()
            p3enable = False
            p4enable = False
            MsgBox("P3 und P4 sterben")
            penable = penable + 1
        End If

        ' Self-hit test: the head is compared with the player's own history from the tail index to
        ' ten entries short of the newest, e.g. value3 150 and i3 300 scan entries 150 to 290.
        ' While i3 - 10 is below value3 the range is empty.
        For p3 = value3 To i3 - 10
            If p3enable And x6 = X33(p3) And y6 = Y33(p3) Then
                ' Startvalue stops every timer before the modal message box opens, so nothing
                ' moves while it waits.
                Startvalue()
                MsgBox("P3 stirbt")
                p3enable = False
            End If
        Next

        ' Other live players' trails are checked over their full live range, from the tail index to
        ' the head index. A dead player is off the field until all come back.
        For p3_1 = value To i
            If p3enable And p1enable And x5 = X(p3_1) And y5 = Y(p3_1) Then
                Startvalue()
                p3enable = False
                MsgBox("P3 stirbt")
            End If
        Next

        ' After a Startvalue earlier in this call every counter is 0, so these loops read only
        ' index 0. That entry holds a start tail that no other player's start point matches, so a
        ' reset cannot trigger a chain of deaths here.
        For p3_2 = value2 To i2
            If p3enable And p2enable And x5 = X22(p3_2) And y5 = Y22(p3_2) Then
                Startvalue()
                p3enable = False
                MsgBox("P3 stirbt")
            End If
        Next

        For p3_4 = value4 To i4
            If p3enable And p4enable And x5 = X44(p3_4) And y5 = Y44(p3_4) Then
                Startvalue()
                p3enable = False
                MsgBox("P3 stirbt")
            End If
        Next

        ' P2's self-hit test, with the same ten-entry gap as P3's.
        For p2 = value2 To i2 - 10
            If p2enable And x4 = X22(p2) And y4 = Y22(p2) Then
                Startvalue()
                MsgBox("P2 stirbt")
                p2enable = False
            End If
        Next

        For p2_1 = value To i
            If p2enable And p1enable And x3 = X(p2_1) And y3 = Y(p2_1) Then
                Startvalue()
                p2enable = False
                MsgBox("P2 stirbt")
            End If
        Next

        For p2_3 = value3 To i3
            If p2enable And p3enable And x3 = X33(p2_3) And y3 = Y33(p2_3) Then
                Startvalue()
                p2enable = False
                MsgBox("P2 stirbt")
            End If
        Next

        For p2_4 = value4 To i4
            If p2enable And p4enable And x3 = X44(p2_4) And y3 = Y44(p2_4) Then
                Startvalue()
                p2enable = False
                MsgBox("P2 stirbt")
            End If
        Next

        For p4_3 = value3 To i3
            If p4enable And p3enable And x7 = X33(p4_3) And y7 = Y33(p4_3) Then
                Startvalue()
                MsgBox("P4 stirbt")
                p4enable = False
            End If
        Next

        For p4_1 = value To i
            If p4enable And p1enable And x7 = X(p4_1) And y7 = Y(p4_1) Then
                Startvalue()
                p4enable = False
                MsgBox("P4 stirbt")
            End If
        Next

        For p4_2 = value2 To i2
            If p4enable And p2enable And x7 = X22(p4_2) And y7 = Y22(p4_2) Then
                Startvalue()
                p4enable = False
                MsgBox("P4 stirbt")
            End If
        Next

        ' P4's self-hit test, with the same ten-entry gap as P3's.
        For p4 = value4 To i4 - 10
            If p4enable And x8 = X44(p4) And y8 = Y44(p4) Then
                Startvalue()
                p4enable = False
                MsgBox("P4 stirbt")
            End If
        Next

        For p1 = value To i - 10
            If p1enable And x2 = X(p1) And y2 = Y(p1) Then
                Startvalue()
                MsgBox("P1 stirbt")
                p1enable = False
            End If
        Next

        ' P1's tests use the head against P2's history and the tail against P3's and P4's; after
        ' the draw step these are the same point.
        For p1_2 = value2 To i2
            If p1enable And p2enable And x2 = X22(p1_2) And y2 = Y22(p1_2) Then
                Startvalue()
                p1enable = False
                MsgBox("P1 stirbt")
            End If
        Next

        For p1_3 = value3 To i3
            If p1enable And p3enable And x1 = X33(p1_3) And y1 = Y33(p1_3) Then
                Startvalue()
                p1enable = False
                MsgBox("P1 stirbt")
            End If
        Next

        For p1_4 = value4 To i4
            If p1enable And p4enable And x1 = X44(p1_4) And y1 = Y44(p1_4) Then
                Startvalue()
                p1enable = False
                MsgBox("P1 stirbt")
            End If
        Next

        'Wenn P1 das Board verlässt, stirbt P1
        If x1 > Me.Width - 10 Or y1 > Me.Height - 25 Or x2 < 0 Or y2 < 25 Then
            Startvalue()
            p1enable = False
            MsgBox("P1 stirbt")
        End If

        'Wenn P2 das Board verlässt, stirbt P2
        If x3 > Me.Width - 10 Or y3 > Me.Height - 25 Or x4 < 0 Or y4 < 25 Then
            Startvalue()
            p2enable = False
            MsgBox("P2 stirbt")
        End If

        'Wenn P3 das Board verlässt, stirbt P3
        If x5 > Me.Width - 10 Or y5 > Me.Height - 25 Or x6 < 0 Or y6 < 25 Then
            Startvalue()
            p3enable = False
            MsgBox("P3 stirbt")
        End If

        'Wenn P4 das Board verlässt, stirbt P4
        If x7 > Me.Width - 10 Or y7 > Me.Height - 25 Or x8 < 0 Or y8 < 25 Then
            Startvalue()
            p4enable = False
            MsgBox("P4 stirbt")
        End If

        ' Runs after all checks, so a round's last survivor is scored in the same tick the last
        ' rival dies.
        Winning()
    End Sub

    ''' <summary>
    ''' Adds a point only when exactly one alive flag is set; with none or several, nothing is
    ''' added. The labels are refreshed on every call, which is also how zeroed scores reach the
    ''' screen after a menu reset.
    ''' </summary>
    Public Sub Winning()
        'Wenn nur P4 übrig bleibt, gewinnt P4 ein Punkt
        If p1enable = False And p2enable = False And p3enable = False And p4enable = True Then

            points4 = points4 + 1
            MsgBox("Player 4 gewinnt !")

        ElseIf p1enable = False And p2enable = False And p3enable = True And p4enable = False Then
            'Wenn nur P3 übrig bleibt, gewinnt P3 ein Punkt
            points3 = points3 + 1
            MsgBox("Player 3 gewinnt !")

        ElseIf p1enable = False And p2enable = True And p3enable = False And p4enable = False Then
            'Wenn nur P2 übrig bleibt, gewinnt P2 ein Punkt
            points2 = points2 + 1
            MsgBox("Player 2 gewinnt !")

        ElseIf p1enable = True And p2enable = False And p3enable = False And p4enable = False Then
            'Wenn nur P1 übrig bleibt, gewinnt P1 ein Punkt
            points = points + 1
            MsgBox("Player 1 gewinnt !")

        ElseIf p1enable = False And p2enable = False And p3enable = False And p4enable = False Then
        End If
        lblpoints1.Text = "Punkte: " & points
        lblpoints2.Text = "Punkte: " & points2
        lblpoints3.Text = "Punkte: " & points3
        lblpoints4.Text = "Punkte: " & points4
    End Sub
    ''' <summary>
    ''' A player eats when its tracked point lies at one of sixteen offsets from the food corner:
    ''' equal, or from 2 before to 3 after along the row, the column or the diagonal. For example,
    ''' food at (400,200) and P1's tail at (402,202) matches the +2,+2 test. The first test per
    ''' player reads head values, the rest read the tail. Because each eat places new food, a later
    ''' test in the same call compares against the new corner.
    ''' </summary>
    Public Sub foodstuff()
        'p1

        If x1 = foodx And y2 = foody Then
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

        'p2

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

        'P3

        If x6 = foodx And y6 = foody Then
            erase_food_3()
        End If

        If x5 = foodx - 1 And y5 = foody - 1 Then
            erase_food_3()
        End If

        If x5 = foodx - 1 And y5 = foody Then
            erase_food_3()
        End If

        If x5 = foodx And y5 = foody - 1 Then
            erase_food_3()
        End If

        If x5 = foodx - 2 And y5 = foody - 2 Then
            erase_food_3()
        End If

        If x5 = foodx - 2 And y5 = foody Then
            erase_food_3()
        End If

        If x5 = foodx And y5 = foody - 2 Then
            erase_food_3()
        End If


        If x5 = foodx + 2 And y5 = foody + 2 Then
            erase_food_3()
        End If

        If x5 = foodx + 2 And y5 = foody Then
            erase_food_3()
        End If

        If x5 = foodx And y5 = foody + 2 Then
            erase_food_3()
        End If

        If x5 = foodx + 3 And y5 = foody + 3 Then
            erase_food_3()
        End If

        If x5 = foodx + 3 And y5 = foody Then
            erase_food_3()
        End If

        If x5 = foodx And y5 = foody + 3 Then
            erase_food_3()
        End If

        If x5 = foodx + 1 And y5 = foody + 1 Then
            erase_food_3()
        End If

        If x5 = foodx + 1 And y5 = foody Then
            erase_food_3()
        End If

        If x5 = foodx And y5 = foody + 1 Then
            erase_food_3()
        End If

        'p4

        If x8 = foodx And y8 = foody Then
            erase_food_4()
        End If

        If x7 = foodx - 1 And y7 = foody - 1 Then
            erase_food_4()
        End If

        If x7 = foodx - 1 And y7 = foody Then
            erase_food_4()
        End If

        If x7 = foodx And y7 = foody - 1 Then
            erase_food_4()
        End If
        If x7 = foodx - 2 And y7 = foody - 2 Then
            erase_food_4()
        End If

        If x7 = foodx - 2 And y7 = foody Then
            erase_food_4()
        End If

        If x7 = foodx And y7 = foody - 2 Then
            erase_food_4()
        End If


        If x7 = foodx + 2 And y7 = foody + 2 Then
            erase_food_4()
        End If

        If x7 = foodx + 2 And y7 = foody Then
            erase_food_4()
        End If

        If x7 = foodx And y7 = foody + 2 Then
            erase_food_4()
        End If

        If x7 = foodx + 3 And y7 = foody + 3 Then
            erase_food_4()
        End If

        If x7 = foodx + 3 And y7 = foody Then
            erase_food_4()
        End If

        If x7 = foodx And y7 = foody + 3 Then
            erase_food_4()
        End If

        If x7 = foodx + 1 And y7 = foody + 1 Then
            erase_food_4()
        End If

        If x7 = foodx + 1 And y7 = foody Then
            erase_food_4()
        End If

        If x7 = foodx And y7 = foody + 1 Then
            erase_food_4()
        End If

    End Sub

    ''' <summary>
    ''' Picks a corner at least 50 pixels in from the left and top. Because Random.Next excludes its
    ''' upper bound, the corner stays below Width - 60 and Height - 60. The method then draws the
    ''' dot and marks food as shown. A new Random is created on each call.
    ''' </summary>
    Public Sub show_food()
        Dim foodrandom As New Random()
        foodx = foodrandom.Next(50, Me.Width - 60)
        foody = foodrandom.Next(50, Me.Height - 60)
        Me.CreateGraphics.DrawRectangle(food, foodx, foody, 1, 1)
        foodshown = True
    End Sub

    ''' <summary>
    ''' Called when P1 eats. It paints the food black, lengthens P1's trail and places new food
    ''' straight away, so the field is never left without food after an eat.
    ''' </summary>
    Public Sub erase_food()
        Me.CreateGraphics.DrawRectangle(food_erase, foodx, foody, 1, 1)
        ' This moves the tail index back 20 history entries, but not below the first. For up to 20
        ' ticks Timer2 erases points that are already black while the head keeps advancing. The
        ' collision loops also scan from value again, so those entries count as trail.
        value = Math.Max(value - 20, 0)
        show_food()
    End Sub

    ''' <summary>
    ''' erase_food_2, erase_food_3 and erase_food_4 repeat erase_food for P2, P3 and P4, and each
    ''' moves back only its own tail index.
    ''' </summary>
    Public Sub erase_food_2()
        Me.CreateGraphics.DrawRectangle(food_erase, foodx, foody, 1, 1)
        value2 = Math.Max(value2 - 20, 0)
        show_food()
    End Sub

    Public Sub erase_food_3()
        Me.CreateGraphics.DrawRectangle(food_erase, foodx, foody, 1, 1)
        value3 = Math.Max(value3 - 20, 0)
        show_food()
    End Sub

    Public Sub erase_food_4()
        Me.CreateGraphics.DrawRectangle(food_erase, foodx, foody, 1, 1)
        value4 = Math.Max(value4 - 20, 0)
        show_food()
    End Sub

    ''' <summary>
    ''' Ends the round for everyone. It stops all eight game timers, puts each snake on its start
    ''' point with two history entries, zeroes counters, tail indices and directions, clears the
    ''' screen and counts one elimination. Alive flags and scores are left to the caller. Because
    ''' the counters become 0, the next key press restarts play.
    ''' </summary>
    Public Sub Startvalue()
        Timer1.Stop()
        Timer2.Stop()
        Timer4.Stop()
        Timer5.Stop()
        Timer6.Stop()
        Timer7.Stop()
        Timer8.Stop()
        Timer9.Stop()
        ' Entries 0 and 1 are rebuilt because the eraser's first stroke starts at index 0 and
        ' every collision loop reads from the tail index, which is now 0.
        X(0) = 225
        Y(0) = 300
        X(1) = 227
        Y(1) = 300
        X22(0) = 775
        X22(1) = 777
        Y22(0) = 300
        Y22(1) = 300
        X33(0) = 225
        X33(1) = 227
        Y33(0) = 100
        Y33(1) = 100
        X44(0) = 775
        X44(1) = 777
        Y44(0) = 100
        Y44(1) = 100
        x1 = 225
        x2 = 227
        y1 = 300
        y2 = 300
        x3 = 775
        x4 = 777
        y3 = 300
        y4 = 300
        x5 = 225
        x6 = 227
        y5 = 100
        y6 = 100
        x7 = 775
        x8 = 777
        y7 = 100
        y8 = 100
        prev = ""
        prev2 = ""
        prev3 = ""
        prev4 = ""
        i = 0
        i2 = 0
        i3 = 0
        i4 = 0
        value = 0
        value2 = 0
        value3 = 0
        value4 = 0
        keypressed = ""
        keypressed2 = ""
        keypressed3 = ""
        keypressed4 = ""
        penable = penable + 1
        Me.CreateGraphics.Clear(Color.Black)
        ' The clear wiped the food, so the next key press after 150 ticks shows new food.
        foodshown = False
    End Sub
    ''' <summary>
    ''' Handles all four players' keys in one form event. A zero counter starts a round; steering
    ''' keys only store a direction, which the movement timers apply on their next tick; Space
    ''' pauses or resumes.
    ''' </summary>
    Private Sub player4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Setting all counters to 1 makes this block run once per round. The default headings send
        ' P1 and P3 right and P2 and P4 left, toward the middle. Eraser timers are not started
        ' here; each movement timer starts its own eraser at tick 150.
        If i = 0 Or i2 = 0 Or i3 = 0 Or i4 = 0 Then
            i = 1
            i2 = 1
            i3 = 1
            i4 = 1
            x1 = 225
            x2 = 227
            y1 = 300
            y2 = 300
            x3 = 775
            x4 = 777
            y3 = 300
            y4 = 300
            x5 = 225
            x6 = 227
            y5 = 100
            y6 = 100
            x7 = 775
            x8 = 777
            y7 = 100
            y8 = 100
            keypressed = "right"
            keypressed2 = "a"
            keypressed3 = "j"
            keypressed4 = "num4"
            Timer1.Enabled = True
            Timer1.Start()
            Timer4.Enabled = True
            Timer4.Start()
            Timer6.Enabled = True
            Timer6.Start()
            Timer8.Enabled = True
            Timer8.Start()
        End If

        ' Only P1's counter is tested here, and a dead P1's counter stays at 1, so in that case
        ' this line places no food.
        If i > 150 And Not foodshown Then
            show_food()
        End If

        ' P1 steers with the arrow keys. A key equal to prev is dropped; for example, while moving
        ' right prev is left, so the Left key does nothing.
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

        ' P2 steers with W, A, S and D.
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

        ' P3 uses Z for up, G for left, H for down and J for right, as Timer6 applies them.
        If e.KeyCode = Keys.Z And Not prev3 = "z" Then
            keypressed3 = "z"
        End If

        If e.KeyCode = Keys.G And Not prev3 = "g" Then
            keypressed3 = "g"
        End If

        If e.KeyCode = Keys.H And Not prev3 = "h" Then
            keypressed3 = "h"
        End If

        If e.KeyCode = Keys.J And Not prev3 = "j" Then
            keypressed3 = "j"
        End If

        ' P4 uses the number pad: 8 up, 4 left, 5 down, 6 right.
        If e.KeyCode = Keys.NumPad8 And Not prev4 = "num8" Then
            keypressed4 = "num8"
        End If

        If e.KeyCode = Keys.NumPad4 And Not prev4 = "num4" Then
            keypressed4 = "num4"
        End If

        If e.KeyCode = Keys.NumPad5 And Not prev4 = "num5" Then
            keypressed4 = "num5"
        End If

        If e.KeyCode = Keys.NumPad6 And Not prev4 = "num6" Then
            keypressed4 = "num6"
        End If

        ' Checked on every key press. Timers tick on the same UI thread as this handler, so the
        ' revival happens before the round started above takes its first step.
        If penable >= 3 Then
            penable = 0
            p1enable = True
            p2enable = True
            p3enable = True
            p4enable = True
        End If

        'Spielpause:
        If e.KeyCode = Keys.Space Then
            ' Timer1's Enabled state is the running flag for the whole game. Stop also clears it,
            ' and so does Startvalue.
            If Timer1.Enabled = True Then
                Timer1.Stop()
                Timer2.Stop()
                Timer1.Enabled = False
                Timer4.Stop()
                Timer5.Stop()
                Timer6.Stop()
                Timer7.Stop()
                Timer8.Stop()
                Timer9.Stop()
            ElseIf Timer1.Enabled = False Then
                Timer1.Start()
                Timer4.Start()
                Timer6.Start()
                Timer8.Start()
                ' Eraser timers resume once a live player has passed 150 ticks, mirroring when they
                ' were first started. A dead player's counter stays at 1.
                If i > 150 Or i2 > 150 Or i3 > 150 Or i4 > 150 Then
                    Timer2.Start()
                    Timer5.Start()
                    Timer7.Start()
                    Timer9.Start()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' P1's movement step. It copies speed into the interval so a change takes effect from the next
    ''' tick, advances the counter, moves the head one pixel and records the tail, which Snake_die
    ''' last set to the head, as entry i.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If p1enable = True Then
            Timer1.Interval = speed
            i = i + 1

            ' From tick 150 the eraser runs at the same pace, so about 150 entries stay drawn
            ' until food moves the tail index back.
            If i = 150 Then
                Timer2.Enabled = True
                Timer2.Start()
            End If

            ' prev gets the opposite direction so KeyDown rejects a reversal. Screen y grows
            ' downward, so moving down adds one.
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
            X(i) = x1
            Y(i) = y1
        End If
    End Sub

    ''' <summary>
    ''' Erases P1's oldest drawn step with a black line from entry value to value + 2, so each
    ''' stroke overlaps the previous one by one entry. The tail index then advances by one.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If p1enable = True Then
            Timer2.Interval = speed
            Me.CreateGraphics.DrawLine(snake_erase, X(value), Y(value), X(value + 2), Y(value + 2))
            value = value + 1
        End If
    End Sub

    ''' <summary>
    ''' P2's movement step, the same as Timer1's with S, A, D and W.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        If p2enable = True Then
            Timer4.Interval = speed
            i2 = i2 + 1
            If i2 = 150 Then
                Timer5.Enabled = True
                Timer5.Start()
            End If

            If keypressed2 = "s" Then
                prev2 = "w"
                y4 = y4 + 1
            End If
            If keypressed2 = "a" Then
                prev2 = "d"
                x4 = x4 - 1
            End If
            If keypressed2 = "d" Then
                prev2 = "a"
                x4 = x4 + 1
            End If
            If keypressed2 = "w" Then
                prev2 = "s"
                y4 = y4 - 1
            End If
            X22(i2) = x3
            Y22(i2) = y3
        End If
    End Sub

    ''' <summary>
    ''' P2's eraser, the same as Timer2's.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        If p2enable = True Then
            Timer5.Interval = speed
            Me.CreateGraphics.DrawLine(snake2_erase, X22(value2), Y22(value2), X22(value2 + 2), Y22(value2 + 2))
            value2 = value2 + 1
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        MsgBox("We hate cheaters ! Do not try it again")
    End Sub

    ''' <summary>
    ''' P3's movement step, the same as Timer1's with H, G, J and Z.
    ''' </summary>
    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        If p3enable = True Then
            Timer6.Interval = speed
            i3 = i3 + 1

            If i3 = 150 Then
                Timer7.Enabled = True
                Timer7.Start()
            End If

            If keypressed3 = "h" Then
                prev3 = "z"
                y6 = y6 + 1
            End If
            If keypressed3 = "g" Then
                prev3 = "j"
                x6 = x6 - 1
            End If
            If keypressed3 = "j" Then
                prev3 = "g"
                x6 = x6 + 1
            End If
            If keypressed3 = "z" Then
                prev3 = "h"
                y6 = y6 - 1
            End If
            X33(i3) = x5
            Y33(i3) = y5
        End If
    End Sub

    ''' <summary>
    ''' P3's eraser, the same as Timer2's.
    ''' </summary>
    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        If p3enable = True Then
            Timer7.Interval = speed
            Me.CreateGraphics.DrawLine(snake3_erase, X33(value3), Y33(value3), X33(value3 + 2), Y33(value3 + 2))
            value3 = value3 + 1
        End If
    End Sub

    ''' <summary>
    ''' P4's movement step, the same as Timer1's with the number-pad names.
    ''' </summary>
    Private Sub Timer8_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer8.Tick
        If p4enable = True Then
            Timer8.Interval = speed
            i4 = i4 + 1

            If i4 = 150 Then
                Timer9.Enabled = True
                Timer9.Start()
            End If

            If keypressed4 = "num5" Then
                prev4 = "num8"
                y8 = y8 + 1
            End If
            If keypressed4 = "num4" Then
                prev4 = "num6"
                x8 = x8 - 1
            End If
            If keypressed4 = "num6" Then
                prev4 = "num4"
                x8 = x8 + 1
            End If
            If keypressed4 = "num8" Then
                prev4 = "num5"
                y8 = y8 - 1
            End If
            X44(i4) = x7
            Y44(i4) = y7
        End If
        ' This call sits outside the alive check, so the shared food, collision and scoring pass
        ' runs on every tick of this timer whether P4 is alive or not.
        Snake_die()
    End Sub

    ''' <summary>
    ''' P4's eraser, the same as Timer2's.
    ''' </summary>
    Private Sub Timer9_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer9.Tick
        If p4enable = True Then
            Timer9.Interval = speed
            Me.CreateGraphics.DrawLine(snake4_erase, X44(value4), Y44(value4), X44(value4 + 2), Y44(value4 + 2))
            value4 = value4 + 1
        End If
    End Sub

    ''' <summary>
    ''' Zeroes every score and revives everyone, then lets Startvalue reset the board. penable is
    ''' cleared after that call because Startvalue adds one. The labels show the zeros on the next
    ''' Winning call.
    ''' </summary>
    Private Sub ResetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetToolStripMenuItem.Click
        points = 0
        points2 = 0
        points3 = 0
        points4 = 0
        p1enable = True
        p2enable = True
        p3enable = True
        p4enable = True
        Startvalue()
        penable = 0
    End Sub

    ''' <summary>
    ''' Opens the main menu form through My.Forms and closes this game form.
    ''' </summary>
    Private Sub MenüToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenüToolStripMenuItem.Click
        My.Forms.MainMenu.Show()
        Me.Close()
    End Sub
End Class
