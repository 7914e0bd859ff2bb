''' <summary>
''' Tests that the main window's station data for a log's section is saved to, loaded from and shown
''' from DL1ABC.SYSAFEN beside the program. Opening the log prepares the file, Menue12 writes the
''' form's fields into it, Menue11 reads them back and Menue13 shows them in the InfoS window. The
''' constructor deletes that file, so each test starts with no stored data and no prompt when the
''' log opens.
''' </summary>
Public Class StationFileTests
    Public Sub New()
        If IO.File.Exists(StationFile) Then IO.File.Delete(StationFile)
    End Sub

    <Fact>
    Public Sub SpeichernLadenAndAnzeigenKeepTheSectionsStationData()
        Assert.Empty(OpenLog(NewLogFolder(), "DL1ABC.edi"))
        ' Opening the log with no stored data creates a 13-line station file and brings up no box.
        Assert.Equal(13, IO.File.ReadAllLines(StationFile).Length)
        Run(Sub()
                F.SYSAFENKombi.Text = "J"
                F.BBTHFreq.Text = "10368"
                F.SYSAFENAnt.Text = "YAGI"
                F.tkg(0).Text = "Transceiver"
                F.SYSAFENTelefon.Text = "0171 1"
                F.Menue12.PerformClick()
            End Sub)
        Dim lines As String() = IO.File.ReadAllLines(StationFile)
        Assert.StartsWith("""DL1ABC;0171 1;", lines(0))
        Assert.Matches("^""A Wank Garmisch;J;10368;YAGI  ;Transceiver +;", lines(2))

        Run(Sub()
                F.SYSAFENKombi.Text = "N"
                F.SYSAFENAnt.Text = ""
                F.tkg(0).Text = ""
                F.SYSAFENTelefon.Text = ""
                F.Menue11.PerformClick()
            End Sub)
        ' Loading restores each saved field, including the padded antenna but not the " +" suffix.
        Assert.Equal({"J", "10368", "YAGI  ", "Transceiver", "0171 1"}, Read(Function() {F.SYSAFENKombi.Text, F.BBTHFreq.Text, F.SYSAFENAnt.Text, F.tkg(0).Text, F.SYSAFENTelefon.Text}))

        Run(Sub() F.Menue13.PerformClick())
        Dim shown As String() = Read(Function() {TelviRel.My.MyProject.Forms.InfoS.SCallT.Text, TelviRel.My.MyProject.Forms.InfoS.Inhalt.Text})
        Run(Sub() TelviRel.My.MyProject.Forms.InfoS.Close())
        Assert.Equal("DL1ABC", shown(0))
        Assert.Contains("A Wank Garmisch;J;10368;YAGI  ;Transceiver", shown(1))

        lines = IO.File.ReadAllLines(StationFile)
        lines(0) = """"""
        IO.File.WriteAllLines(StationFile, lines)
        Run(Sub()
                F.SYSAFENAnt.Text = ""
                F.Menue11.PerformClick()
            End Sub)
        Assert.Equal({"YAGI  ", ""}, Read(Function() {F.SYSAFENAnt.Text, F.SYSAFENTelefon.Text}))
    End Sub

    <Fact>
    Public Sub StoredDataIsOfferedOnReadingAndOnlyForItsOwnSection()
        Dim folder As String = NewLogFolder()
        Dim qth As Func(Of String) = Function() F.BBTQTH.Text
        OpenLog(folder, "DL1ABC.edi")
        Run(Sub()
                F.BBTQTH.Text = "Gipfel"
                F.Menue12.PerformClick()
            End Sub)

        ' Stored data for section A brings up a prompt on reopening; answering No keeps the log's
        ' own QTH, and Yes takes the stored one.
        Assert.Equal({"Daten für Sektion A vorhanden"}, OpenLog(folder, "DL1ABC.edi", Function(box) DialogResult.No))
        Assert.Equal("Wank Garmisch", Read(qth))
        OpenLog(folder, "DL1ABC.edi", Function(box) DialogResult.Yes)
        Assert.Equal("Gipfel", Read(qth))

        Dim lines As String() = IO.File.ReadAllLines(StationFile)
        ' Relabelling the stored line as section B means it no longer matches the log's section A,
        ' so there is no prompt and loading leaves the QTH unchanged.
        lines(2) = lines(2).Replace("""A Gipfel", """B Gipfel")
        IO.File.WriteAllLines(StationFile, lines)
        Assert.Empty(OpenLog(folder, "DL1ABC.edi"))
        Run(Sub() F.Menue11.PerformClick())
        Assert.Equal("Wank Garmisch", Read(qth))
    End Sub
End Class
