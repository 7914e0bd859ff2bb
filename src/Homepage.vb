Class Homepage
    ' The site named on the menu item; Homepagebbt shows another one.
    Private Sub Homepage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate("http://" & Text)
    End Sub
End Class
