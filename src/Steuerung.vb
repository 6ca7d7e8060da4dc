''' <summary>
''' A form whose only behaviour is to close itself when PictureBox1 is clicked.
''' </summary>
Public Class Steuerung

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub

End Class
