''' <summary>
''' Drives the main window's log handling: the drive, folder and file lists with their extension
''' pattern, reading an EDI log into the fields, rejecting files without a usable header, writing
''' the cover sheet and log entry, and clearing with Menue21. Each test builds a fresh folder with
''' NewLogFolder and opens a file with OpenLog, then checks the fields or the written entry file.
''' Settings changed on the window, such as the pattern in dateierw, are put back at the end.
''' </summary>
Public Class LogTests
    <Fact>
    Public Sub FileListFollowsDriveFolderAndPattern()
        Dim folder As String = NewLogFolder()
        ' The file list as one space-separated string, in the order the list holds the names.
        Dim files As Func(Of String) = Function() String.Join(" ", F.datei.Items.Cast(Of String)())
        Run(Sub() F.dateierw.Text = "*.edi")
        Run(Sub() F.drive_SelectedIndexChanged(F.drive, EventArgs.Empty))
        ' Choosing the drive moves the folder list to that drive's root; on this machine that is
        ' the mount point /.
        Assert.Equal("/", Read(Function() F.pfad.Path))
        Run(Sub() F.pfad.Path = folder)
        ' Only the two .edi files are listed, sorted without regard to case, so DL1ABC.edi comes
        ' before kein.edi.
        Assert.Equal("DL1ABC.edi kein.edi", Read(files))
        Run(Sub() F.dateierw.Text = "*.TXT")
        ' *.TXT still finds DL1ABCL.txt because the matching ignores case.
        Assert.Equal("DL1ABCL.txt", Read(files))
        Run(Sub() F.dateierw.Text = "*.edi;*.txt")
        ' Patterns joined by ; are combined, and the union is again sorted by name.
        Assert.Equal("DL1ABC.edi DL1ABCL.txt kein.edi", Read(files))
        ' The default pattern is set again so later steps find the .edi files.
        Run(Sub() F.dateierw.Text = "*.edi")
    End Sub

    <Fact>
    Public Sub ReadingALogFillsTheFields()
        OpenLog(NewLogFolder(), "DL1ABC.edi")
        ' The expected values come from the header of DL1ABC.edi: call, DOK, QTH, section, ODX
        ' call, locator and distance, country count, phone, contest name with trailing blanks cut,
        ' and the name of the entry file to write.
        Assert.Equal({"DL1ABC/P", "C12", "Wank Garmisch", "A", "G4ABC", "IO91AA", "910", "4", "08821 4711", "SYSAFEN Sommer", "DL1ABC_2608_A.TXT"},
                     Read(Function() {F.SYSAFENCall.Text, F.BBTDOK.Text, F.BBTQTH.Text, F.SYSAFENSekt.Text, F.BBTODXCall.Text, F.BBTODXLoc.Text, F.BBTODXkm.Text,
                                      F.Laenderanz.Text, F.SYSAFENTelefon.Text, RTrim(F.ContestBez.Text), F.SYSAFENDatei1.Text}))
        Assert.StartsWith("SYSAFEN Log für DL1ABC Max Muster", Read(Function() F.Text))
        ' Four countries are counted, so the country boxes up to index 3 are shown and the fifth
        ' is hidden; a loaded log also enables Schreiben.
        Assert.True(Read(Function() F._SYSAFENLand_3.Visible AndAlso Not F._SYSAFENLand_4.Visible AndAlso F.Schreiben.Enabled))
    End Sub

    <Fact>
    Public Sub FileWithoutHeaderIsRejected()
        OpenLog(NewLogFolder(), "kein.edi")
        ' kein.edi has no header the program accepts, so the file field reports it and no call is
        ' filled in.
        Assert.Equal("Datei unzulässig", Read(Function() F.SYSAFENDatei0.Text))
        Assert.Equal("", Read(Function() F.SYSAFENCall.Text))

        Dim folder As String = NewLogFolder()
        Run(Sub() F.pfad.Path = folder)
        ' The file is deleted after the list was filled, so selecting its still-listed name must
        ' also end in the rejection text.
        IO.File.Delete(Path.Combine(folder, "DL1ABC.edi"))
        Run(Sub() F.datei.SelectedIndex = F.datei.Items.IndexOf("DL1ABC.edi"))
        Assert.Equal("Datei unzulässig", Read(Function() F.SYSAFENDatei0.Text))
    End Sub

    <Fact>
    Public Sub SchreibenWritesCoverSheetAndLogAsTicked()
        Dim folder As String = NewLogFolder()
        Dim entry As String = Path.Combine(folder, "DL1ABC_2608_A.TXT")
        OpenLog(folder, "DL1ABC.edi")
        Run(Sub()
                F.tkg(0).Text = "Transceiver"
                F.rkg(0).Text = "3"
                F.rkg(1).Text = "4"
                Raise(F.rkg(1), "Leave")
                F.Schreiben.PerformClick()
            End Sub)
        Dim text As String = IO.File.ReadAllText(entry)
        ' Among the expected parts, four QSOs over 1060 km give 1060 / 4 = 265 km per QSO, and the
        ' ODX line repeats the 910 km to G4ABC.
        For Each part As String In {"DARC/SYSAFEN - VHF - UHF - SHF - CONTEST", "Sektion:   A = 144 MHz",
                                    "Name:      Max Muster", "Strasse:   Bergweg 1", "PLZ Ort:   82467 Garmisch", "SYSAFEN-Standort: Wank Garmisch",
                                    "Locator: JN57MK", "Transceiver", "Gesamtkilometerzahl:   1060 ", "km/QSO :   265",
                                    "Anzahl Verbindungen:   4    ", "ODX :   910  G4ABC in IO91AA", "Länder gearbeitet  :   DL G OE OK",
                                    "Sektion:  A = 144 MHz / SSB      Datum: 01.08.2026", "Seite:  1",
                                    "01.08.26  09:00  DL2XYZ", "OK1XYZ", "  --", "Summe   1060", "Ich bestätige die Richtigkeit dieser Angaben:   Max Muster, DL1ABC"}
            Assert.Contains(part, text)
        Next
        ' The weights 3 and 4 entered above give 7, written with two decimals and either
        ' separator, because the decimal sign depends on the culture.
        Assert.Matches("Gesamtgewicht +7[.,]00", text)
        Assert.Matches("SYSAFEN Sommer +vom  01.08.2026          SYSAFEN-CALL:  DL1ABC/P", text)
        ' Each of the four QSOs is a log line starting with eight spaces and the date.
        Assert.Equal(4, Split(text, vbNewLine).Count(Function(l) l.StartsWith("        01.08.26")))

        ' The button caption follows the two check boxes: both ticked gives Deckblatt+Log
        ' erstellen, one ticked names only that one, and neither gives nichts erstellen ?.
        Run(Sub() F.Logblatt.Checked = False)
        Assert.Equal("Deckblatt erstellen", Read(Function() F.Schreiben.Text))
        Run(Sub() F.Schreiben.PerformClick())
        ' Each click rewrites the same entry file, so with only the cover sheet ticked the QSO
        ' lines are gone.
        text = IO.File.ReadAllText(entry)
        Assert.Contains("Auswerter", text)
        Assert.DoesNotContain("DL2XYZ", text)

        Run(Sub()
                F.Deckblatt.Checked = False
                F.Logblatt.Checked = True
            End Sub)
        Assert.Equal("Log erstellen", Read(Function() F.Schreiben.Text))
        Run(Sub() F.Schreiben.PerformClick())
        text = IO.File.ReadAllText(entry)
        Assert.DoesNotContain("Auswerter", text)
        Assert.Contains("DL2XYZ", text)

        Run(Sub() F.Logblatt.Checked = False)
        Assert.Equal("nichts erstellen ?", Read(Function() F.Schreiben.Text))
        Run(Sub()
                F.Deckblatt.Checked = True
                F.Logblatt.Checked = True
            End Sub)
        Assert.Equal("Deckblatt+Log erstellen", Read(Function() F.Schreiben.Text))
    End Sub

    <Fact>
    Public Sub LoeschenClearsEverything()
        OpenLog(NewLogFolder(), "DL1ABC.edi")
        Run(Sub() F.Menue21.PerformClick())
        ' After Menue21 every field read here is empty, including both file fields and the fourth
        ' country box.
        Assert.Equal("", Read(Function() F.SYSAFENCall.Text & F.BBTDOK.Text & F.BBTQTH.Text & F.SYSAFENSekt.Text & F.BBTODXCall.Text &
                                          F.SYSAFENLand(0).Text & F.SYSAFENLand(3).Text & F.Laenderanz.Text & F.SYSAFENDatei0.Text & F.SYSAFENDatei1.Text))
        Assert.False(Read(Function() F.Schreiben.Enabled OrElse F.Menue22.Enabled OrElse F.Emaildat.Enabled OrElse F._SYSAFENLand_3.Visible))
    End Sub
End Class
