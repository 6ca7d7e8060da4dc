''' <summary>
''' Two-player setup screen: Start stores speed, two colours and two player names in shared
''' variables, then opens Form1; Back reopens MainMenu. Either button closes this form.
''' </summary>
Public Class DualPlayer
    Private Sub ButtonGreen2_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        Dim Form2 As New Form1
        ' The spinner's 1–100 range maps to 99 down to 1; 95 gives 5, and 100 gives 1 rather than
        ' 0.
        If numspeed.Value = 100 Then
            speed = 1
        Else
            speed = 100 - numspeed.Value
        End If
        color1 = lstfarbe1.Text
        color2 = lstfarbe2.Text
        Player1 = txtSpieler1.Text
        Player2 = txtSpieler2.Text
        ' Form1 is shown only after all the shared values above have been set.
        Form2.Show()
        Me.Close()
    End Sub

    Private Sub ButtonGreen1_Click(sender As Object, e As EventArgs) Handles cmdZurueck.Click
        MainMenu.Show()
        Me.Close()
    End Sub
End Class
