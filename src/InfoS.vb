Class InfoS
    ' Shows the station file of the call, named as the main window names it.
    Private Sub InfoS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim konstdatei As String = My.Application.Info.DirectoryPath & "\" & Replace(SCallT.Text, "/", "_") & ".SYSAFEN"
        Text = konstdatei
        Inhalt.Text = ""
        If SCallT.Text <> "" AndAlso Dir(konstdatei) <> "" Then Inhalt.Text = IO.File.ReadAllText(konstdatei, System.Text.Encoding.Default)
    End Sub
End Class
