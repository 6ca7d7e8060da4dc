''' <summary>
''' Help screen that fills its description label with the game rules when it loads. Its back button
''' reopens the main menu, while a second button opens a Steuerung window beside it.
''' </summary>
Public Class Help

    Private Sub cmdZurueck_Click(sender As Object, e As EventArgs) Handles cmdZurueck.Click
        MainMenu.Show()
        ' Help is closed only after the menu is shown, and MainMenu.Show() uses the default form
        ' instance.
        Me.Close()
        
    End Sub




    Private Sub Help_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblBeschreibung.Text = "In dem Game Snake steuert man eine Schlange mit " & vbNewLine & _
                                "der Aufgabe Futter zu fressen. Dabei wird die Schlange" & vbNewLine & _
                                "mit jedem Futterhappen etwas länger. Jede Berührung" & vbNewLine & _
                                "des Spielfeldrandes oder des eigenen Schwanzes" & vbNewLine & _
                                "führen zum Tod der Schlange."
    End Sub

    Private Sub ButtonGreen1_Click(sender As Object, e As EventArgs) Handles ButtonGreen1.Click
        ' Each click creates a new Steuerung window, and Help stays open behind it.
        Dim objsteuer As New Steuerung
        objsteuer.Show()
    End Sub
End Class
