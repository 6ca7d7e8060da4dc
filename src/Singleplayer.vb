''' <summary>
''' Collects single-player settings on a yellow form and passes them to the game through the shared
''' Variablen fields. The start button turns the numeric setting into speed, stores the name and
''' colour, opens frmSinglePlayer and closes itself. The other green button opens a new MainMenu
''' instead.
''' </summary>
Public Class Singleplayer


    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.Click

    End Sub

    Private Sub Singleplayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color.Yellow
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
    End Sub

    Private Sub ButtonGreen2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGreen2.Click
        Dim neu = New MainMenu
        neu.Show()
        Me.Close()
    End Sub

    Private Sub ButtonGreen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGreen1.Click
        Dim go = New frmSinglePlayer
        ' The speed is the inverse of the setting: 30 gives speed 70, and 100 gives 1 instead of
        ' 0.
        If NumericUpDown1.Value = 100 Then
            speed = 1
        Else
            speed = 100 - NumericUpDown1.Value
        End If
        ' These shared values are assigned before go.Show().
        Variablen.Player1 = txtName.Text
        Variablen.color1 = cmbcolor.Text
        go.Show()
        Me.Close()
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged

    End Sub

End Class
