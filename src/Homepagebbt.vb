''' <summary>
''' Sets the caption before loading; Homepage's Load then navigates to it over http.
''' </summary>
Class Homepagebbt
    Inherits Homepage

    Public Sub New()
        Text = "www.bergtag.de"
    End Sub
End Class
