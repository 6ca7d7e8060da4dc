''' <summary>
''' Navigation form: the back button shows MainMenu, while start opens a new Player4 form; either
''' way this form then closes.
''' </summary>
Public Class FourPlayer

#Region "Button"

    Private Sub cmdZurueck_Click(sender As Object, e As EventArgs) Handles cmdZurueck.Click
        MainMenu.Show()
        Me.Close()
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        Dim frmPlayer4 As New Player4()
        frmPlayer4.Show()
        Me.Close()
    End Sub

#End Region
End Class
