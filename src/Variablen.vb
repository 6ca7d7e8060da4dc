''' <summary>
''' Fields shared across forms; Singleplayer fills Player1, color1 and speed before opening
''' frmSinglePlayer.
''' </summary>
Module Variablen

    Public Player1 As String
    Public Player2 As String
    Public speed As Long
    Public color1 As String
    Public color2 As String

End Module
