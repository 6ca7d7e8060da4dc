Namespace Global.GreenButton

    ''' <summary>
    ''' The green menu button of all forms. The designers set only Button's own properties.
    ''' </summary>
    Public Class ButtonGreen
        Inherits System.Windows.Forms.Button
    End Class

End Namespace
