''' <summary>
''' Tests the main window's secondary windows and outside launches: the info window's version and
''' file paths, the link buttons' site windows, the antenna code list opened by F1, and the help
''' menu. Each test drives controls through Run and reads their state through Read on the UI thread.
''' Windows the test opens are closed again, so later tests start from a clean window set.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub InfoShowsVersionAndFiles()
        Dim folder As String = NewLogFolder()
        OpenLog(folder, "DL1ABC.edi")
        Run(Sub() F.Menue32.PerformClick())
        Dim shown As String() = Read(Function() {TelviRel.My.MyProject.Forms.Info.version.Text, TelviRel.My.MyProject.Forms.Info.Text1.Text,
                                                 TelviRel.My.MyProject.Forms.Info.Text2.Text, TelviRel.My.MyProject.Forms.Info.Text3.Text})
        Run(Sub() TelviRel.My.MyProject.Forms.Info.Close())
        ' The info window lists the opened log, the matching TXT file in the same folder and the
        ' station file beside the program, all joined with backslashes.
        Assert.Equal({"Version 3.0.8-080323", folder & "\DL1ABC.edi", folder & "\DL1ABC_2608_A.TXT", ProgramFolder & "\DL1ABC.SYSAFEN"}, shown)
    End Sub

    <Fact>
    Public Sub LinksShowTheirSites()
        Run(Sub()
                F.bergtag1.PerformClick()
                F.ralnofen1.PerformClick()
            End Sub)
        ' The titles are sorted so the result does not depend on the order the windows opened.
        Dim sites As String = Read(Function() String.Join(" ", Application.OpenForms.OfType(Of TelviRel.Homepage)().Select(Function(h) h.Text).OrderBy(Function(t) t)))
        Run(Sub()
                For Each h As Form In Application.OpenForms.OfType(Of TelviRel.Homepage)().ToList()
                    h.Close()
                Next
            End Sub)
        Assert.Equal("ralnofen.example www.bergtag.de", sites)
    End Sub

    <Fact>
    Public Sub F1InTheAntennaFieldPutsTheChosenCodeThere()
        ' F1 in the antenna field opens a code list with one entry for each line of antcode.txt.
        Run(Sub() Raise(F.SYSAFENAnt, "KeyDown", New KeyEventArgs(Keys.F1)))
        Assert.Equal(IO.File.ReadAllLines(Path.Combine(ProgramFolder, "antcode.txt")).Length, Read(Function() TelviRel.My.MyProject.Forms.Antennencode.code.Items.Count))
        Run(Sub()
                TelviRel.My.MyProject.Forms.Antennencode.code.SelectedIndex = 2
                TelviRel.My.MyProject.Forms.Antennencode.CodeCommand.PerformClick()
            End Sub)
        Assert.Equal("YAGI", Read(Function() F.SYSAFENAnt.Text))
    End Sub

    <Fact>
    Public Sub HilfeOpensTheHelpFile()
        ' The recording xchm comes first on PATH, so Hilfe's launch writes the help file path to
        ' record; WaitForFile covers the separate process finishing after the menu click returns.
        Dim record As String = RecordingCommand("xchm")
        Run(Sub() F.Menue31.PerformClick())
        Assert.Equal(ProgramFolder & "/SYSAFEN Deckblatt.chm", WaitForFile(record).TrimEnd())
    End Sub
End Class
