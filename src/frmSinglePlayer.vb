' Runs a single-player snake game drawn straight onto the form with one-pixel lines. Timer1 moves
' the head one pixel per tick, draws it and logs each position in the x/y arrays at index count.
' Timer2 paints black over the path at the trailing index count2, which erases the tail. Arrow
' keys set the direction, and the first key press starts Timer1. SnakeDie ends the round on a wall
' or body hit, records the score in the top three in My.Settings and resets the state, while
' foodstuff and erase_food score food and grow the snake by moving count2 back.
Imports GreenButton

Public Class frmSinglePlayer
    ''' <summary>
    ''' Head segments are drawn with snake, whose colour is replaced on every Timer1 tick; snake2
    ''' and foodErase are black like the background, so drawing with them erases.
    ''' </summary>
    Dim snake As New Pen(Color.White, 2)    'Schlange Gehäuse
    Dim snake2 As New Pen(Color.Black, 2)   'Schlange Körper
    Dim food As New Pen(Color.DeepPink, 2)  'Futter
    Dim foodErase As New Pen(Color.Black, 2)    'Futter-Attrappe
    ''' <summary>
    ''' x1/y1 is the current head; x2/y2 is the head from the previous tick, so each tick draws a
    ''' segment one pixel long between them.
    ''' </summary>
    Dim x1, x2, y1, y2 As Long  'Koordinatoren des Schlangengehäuses
    ''' <summary>
    ''' Path history: index count is the newest head position and count2 the oldest one still on
    ''' screen. Nothing wraps; count only grows by one per tick until a death resets it.
    ''' </summary>
    Dim x(900000), y(900000) As Integer 'Koordinatoren des Schlangengehäuse-Arrays
    Dim count, count2, i As Integer 'Array Nummerierer
    ''' <summary>
    ''' nicht_richtung is the direction actually moved on the last tick, not the last key pressed,
    ''' so KeyDown rejects only the reverse of real movement.
    ''' </summary>
    Dim nicht_richtung, richtung As String  'Richtngsabfragung
    Dim points As Long = 0  'Punkte
    Dim foodx, foody As Long    'Futterkoordinatoren
    ''' <summary>
    ''' Zero means the round is waiting for a first key press to start Timer1.
    ''' </summary>
    Dim erstesmal As Double 'Erste Eingabe

    Private Sub frmSinglePlayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        x(0) = 100 'Start-X-Koordinate der Schlange
        y(0) = 100 'Start-Y-Koordinate der Schlange
        x(1) = 100
        y(1) = 100
        x1 = 100 'Start-X1-Koordinate des Schlangengehäuses
        y1 = 100 'Start-Y1-Koordinate des Schlangengehäuses
        x2 = 100 'Start-X2-Koordinate des Schlangengehäuses
        y2 = 100 'Start-Y2-Koordinate des Schlangengehäuses
        count = 1 'Start-Item-Anzahl
        count2 = 1 'Start-Count2
        BackColor = Color.Black 'Background-Color
        richtung = "right" 'Start-Richtung
    End Sub

    Private Sub frmSinglePlayer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Any key counts as the first input, so the game also starts on a non-arrow key, moving in
        ' the current richtung.
        If erstesmal = 0 Then 'Bei erster Eingabe Timer aktivieren
            Timer1.Enabled = True
            erstesmal = 1
        End If
        If e.KeyCode = Keys.Down And nicht_richtung <> "up" Then 'Pfeil nach unten
            richtung = "down"
        End If
        If e.KeyCode = Keys.Up And nicht_richtung <> "down" Then 'Pfeil nach oben
            richtung = "up"
        End If
        If e.KeyCode = Keys.Right And nicht_richtung <> "left" Then
            richtung = "right" 'Pfeil nach Rechts
        End If
        If e.KeyCode = Keys.Left And nicht_richtung <> "right" Then
            richtung = "left" 'Pfeil nach Links
        End If
        ' Pausing stops both timers; resuming restarts both, so head movement and tail erasing
        ' stay in step.
        If e.KeyCode = Keys.Space Then 'Pause-Taste
            If Timer1.Enabled = True Then 'Wenn Pause deaktivieren
                Timer1.Stop()
                Timer2.Stop()
                Timer1.Enabled = False
            Else 'Wenn Pause aktivieren
                Timer1.Enabled = True
                Timer1.Start()
                Timer2.Start()
            End If
        End If
    End Sub

    Sub SnakeDie() 'Schlangentod durch Gehäuse oder Körper
        ' The left and top edges are tested on the previous head x2/y2, the right and bottom edges
        ' on the new head x1/y1. Width and Height include the window frame, hence the margins.
        If x1 > Me.Width - 10 Or y1 > Me.Height - 25 Or x2 < 0 Or y2 < 25 Then 'Bei Berührung von Wand
            Timer1.Stop()
            Timer2.Stop()
            MessageBox.Show("Game Over" & vbCr & "Punkte: " & points)
            Me.CreateGraphics.Clear(Color.Black) 'Bildfeldbereinigung
            HighScore()
            x1 = 100    'Neustartkoordinatoren des Gehäuses
            y1 = 100
            x2 = 100
            y2 = 100
            i = 0
            erstesmal = 0
            count = 1
            count2 = 1
            nicht_richtung = ""
            points = 0
            lblPoints.Text = "Punkte: " & points
        End If
        ' The newest ten stored points are skipped because they always lie beside the head. With
        ' count below 11 after a start or reset, the loop runs zero times, and after the wall
        ' reset above it does not run either.
        For j As Integer = count2 To count - 10
            If x1 = x(j) And y1 = y(j) Then     'Bei Berührung eines Schlangenkörperteils
                Timer1.Stop()
                Timer2.Stop()
                MessageBox.Show("Game Over" & vbCr & "Punkte: " & points)
                Me.CreateGraphics.Clear(Color.Black)
                HighScore()
                x1 = 100
                y1 = 100
                x2 = 100
                y2 = 100
                i = 0
                erstesmal = 0
                count = 1
                count2 = 1
                nicht_richtung = ""
                points = 0
                lblPoints.Text = "Punkte: " & points
                Exit For
            End If
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Interval = speed 'Geschwindigkeit festlegen
        Select Case color1
            Case "Rot"
                snake.Color = Color.Red
                lblPoints.BackColor = Color.Red
            Case "Blau"
                snake.Color = Color.Blue
                lblPoints.BackColor = Color.Blue
            Case "Weiss"
                snake.Color = Color.White
                lblPoints.BackColor = Color.White
            Case "Grün"
                snake.Color = Color.LimeGreen
                lblPoints.BackColor = Color.LimeGreen
            Case "Pink"
                snake.Color = Color.DeepPink
                lblPoints.BackColor = Color.DeepPink
            Case "Lila"
                snake.Color = Color.Violet
                lblPoints.BackColor = Color.Violet
            Case "Gelb"
                snake.Color = Color.Yellow
                lblPoints.BackColor = Color.Yellow
        End Select 'Farbe festlegen
        If richtung = "down" Then 'Je nach Pfeilrichtung
            y1 = y1 + 1
            nicht_richtung = "down"
            SnakeDie()
        ElseIf richtung = "left" Then
            x1 = x1 - 1
            nicht_richtung = "left"
            SnakeDie()
        ElseIf richtung = "right" Then
            x1 = x1 + 1
            nicht_richtung = "right"
            SnakeDie()
        ElseIf richtung = "up" Then
            y1 = y1 - 1
            nicht_richtung = "up"
            SnakeDie()
        End If
        Me.CreateGraphics.DrawLine(snake, x1, y1, x2, y2)
        x2 = x1
        y2 = y1
        count = count + 1
        ' Once count reaches 100, count2 advances with it, so the gap count − count2 stays at 98
        ' unless erase_food moves count2 back.
        If count >= 100 Then
            count2 = count2 + 1
        End If
        x(count) = x1
        y(count) = y1
        ' count reaches 99 on the 98th tick after a start or reset; only then is Timer2 enabled
        ' and the first food placed.
        If count = 99 Then 'Als Counter für Futter (Punkte-Aufstocker)
            Timer2.Enabled = True
            show_food()
        End If
        foodstuff()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Interval = speed
        ' Paints black from the tail point count2 to the point two steps ahead. Timer2 runs on its
        ' own interval, equal to Timer1's, rather than inside Timer1's tick.
        Me.CreateGraphics.DrawLine(snake2, x(count2), y(count2), x(count2 + 2), y(count2 + 2)) 'Schwanzteil löschen
    End Sub

    Sub foodstuff() 'Futter-Handling
        ' Matches the head against a fixed set of offsets around the food corner, because a 2×2
        ' rectangle drawn with a 2-pixel pen covers more than one pixel. Example: food at
        ' (200,150), snake moving right along y=150 reaches x1=198, matching (foodx−2, foody).
        If x2 = foodx And y2 = foody Then
            erase_food()
        ElseIf x1 = foodx - 1 And y1 = foody - 1 Then
            erase_food()
        ElseIf x1 = foodx - 1 And y1 = foody Then
            erase_food()
        ElseIf x1 = foodx And y1 = foody - 1 Then
            erase_food()
        ElseIf x1 = foodx - 2 And y1 = foody - 2 Then
            erase_food()
        ElseIf x1 = foodx - 2 And y1 = foody Then
            erase_food()
        ElseIf x1 = foodx And y1 = foody - 2 Then
            erase_food()
        ElseIf x1 = foodx + 2 And y1 = foody + 2 Then
            erase_food()
        ElseIf x1 = foodx + 2 And y1 = foody Then
            erase_food()
        ElseIf x1 = foodx And y1 = foody + 2 Then
            erase_food()
        ElseIf x1 = foodx + 3 And y1 = foody + 3 Then
            erase_food()
        ElseIf x1 = foodx + 3 And y1 = foody Then
            erase_food()
        ElseIf x1 = foodx And y1 = foody + 3 Then
            erase_food()
        ElseIf x1 = foodx + 1 And y1 = foody + 1 Then
            erase_food()
        ElseIf x1 = foodx + 1 And y1 = foody Then
            erase_food()
        ElseIf x1 = foodx And y1 = foody + 1 Then
            erase_food()
        End If
    End Sub

    Sub show_food() 'Zufallsplatzierung des Futters
        ' Random.Next excludes its upper bound and throws if the lower bound exceeds it, so the
        ' form must be at least 80 pixels wide and high.
        Dim zufall As New Random
        foodx = zufall.Next(20, Me.Width - 60)
        foody = zufall.Next(20, Me.Height - 60)
        Me.CreateGraphics.DrawRectangle(food, foodx, foody, 2, 2)
    End Sub

    Sub erase_food() 'Entfernung des Futters, Punktevergabe
        Me.CreateGraphics.DrawRectangle(foodErase, foodx, foody, 2, 2)
        points = points + 1
        lblPoints.Text = "Punkte: " & points 'Punkteanzeige aktualisieren
        ' Moving the tail index back 20, but not below its start, makes Timer2 repaint points that
        ' are already black, so the tail pauses for up to 20 ticks and the snake grows as much.
        count2 = Math.Max(count2 - 20, 1)
        show_food()
    End Sub

    Sub HighScore() 'Für den Fall, dass es ein Rekord ist oder er in den Top 3 mitdabei ist, Bestenliste ändern
        ' Strict comparisons mean a score equal to a stored rank does not displace it. Example:
        ' ranks 10, 7, 3 with points 8 take the second branch, giving 10, 8, 7.
        If points > My.Settings.Rang1_Punkte Then
            My.Settings.Rang3_Punkte = My.Settings.Rang2_Punkte
            My.Settings.Rang3_Name = My.Settings.Rang2_Name
            My.Settings.Rang2_Punkte = My.Settings.Rang1_Punkte
            My.Settings.Rang2_Name = My.Settings.Rang1_Name
            My.Settings.Rang1_Punkte = points
            My.Settings.Rang1_Name = Player1
            My.Settings.Save()
        ElseIf points > My.Settings.Rang2_Punkte Then
            My.Settings.Rang3_Punkte = My.Settings.Rang2_Punkte
            My.Settings.Rang3_Name = My.Settings.Rang2_Name
            My.Settings.Rang2_Punkte = points
            My.Settings.Rang2_Name = Player1
        ElseIf points > My.Settings.Rang3_Punkte Then
            My.Settings.Rang3_Punkte = points
            My.Settings.Rang3_Name = Player1
        End If
    End Sub

    Private Sub HighScoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HighScoreToolStripMenuItem.Click
        ' Only Timer1 is stopped; because Timer1.Enabled becomes False, the next Space press
        ' restarts both timers.
        Timer1.Stop()
        MsgBox("HighScore:" & vbCrLf & "Rang 1: " & My.Settings.Rang1_Name & "; Punkte: " & My.Settings.Rang1_Punkte & vbCrLf & "Rang 2: " & My.Settings.Rang2_Name & "; Punkte: " & My.Settings.Rang2_Punkte & vbCrLf & "Rang 3: " & My.Settings.Rang3_Name & "; Punkte: " & My.Settings.Rang3_Punkte)
    End Sub

    Private Sub AbotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbotToolStripMenuItem.Click
        Timer1.Stop()
        MsgBox("Steuerung der Schlange" & vbCrLf & "mit den Pfeiltasten.")
    End Sub

    ''' <summary>
    ''' Opens a new MainMenu and closes this form, which ends the running game.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click 'Hauptmenü
        Dim menu As New MainMenu
        menu.Show()
        Me.Close()
    End Sub


End Class
