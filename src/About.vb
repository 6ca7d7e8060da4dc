''' <summary>
''' Closes this window as soon as its own surface is clicked.
''' </summary>
Public Class About
    Private Sub About_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.Close()
    End Sub
End Class
