''' <summary>
''' Start menu that routes to the other screens. Each game-mode button and the help button create a
''' new form instance, show it, then close the menu. About opens without closing the menu, and the
''' exit button only closes it.
''' </summary>
Public Class MainMenu

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set in Load, which runs after the form's controls are initialized, so this color applies
        ' each time the menu opens.
        Me.BackColor = Color.Yellow
    End Sub

    Private Sub cmd2Player_Click(sender As Object, e As EventArgs) Handles cmd2Player.Click
        Dim objDual As New DualPlayer
        objDual.Show()
        Me.Close()
    End Sub

    Private Sub cmd4Player_Click(sender As Object, e As EventArgs) Handles cmd4Player.Click
        Dim objFour As New FourPlayer
        objFour.Show()
        Me.Close()
    End Sub

    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click
        Dim objhelp As New Help
        objhelp.Show()
        Me.Close()
    End Sub

    Private Sub cmdAbout_Click(sender As Object, e As EventArgs) Handles cmdAbout.Click
        ' About is shown through its VB default instance, so repeated clicks reuse the one open
        ' window and the menu stays visible.
        About.Show()
    End Sub

    Private Sub cmdEnde_Click(sender As Object, e As EventArgs) Handles cmdEnde.Click
        Me.Close()
    End Sub

    Private Sub cmdSinglePlayer_Click(sender As Object, e As EventArgs) Handles cmd1Player.Click
        Dim objSingle As New Singleplayer
        objSingle.Show()
        Me.Close()
    End Sub
End Class
