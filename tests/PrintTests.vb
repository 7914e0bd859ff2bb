''' <summary>
''' Checks the printing paths after Schreiben has written the entry: Anzeigen opens a print preview
''' of the cover sheet, Drucken hands the entry file to wordpad.exe, and a wordpad.exe that cannot
''' be found ends in a message. The preview dialog is caught through Run's callback, and its
''' document is printed into a PreviewPrintController to count the pages.
''' </summary>
Public Class PrintTests
    <Fact>
    Public Sub DeckblattAnzeigenPreviewsTheFirstPage()
        OpenLog(NewLogFolder(), "DL1ABC.edi")
        Run(Sub() F.Schreiben.PerformClick())
        Dim shown As String = Nothing
        Dim pages As Integer
        Dim boxes As List(Of String) = Run(Sub() F.Anzeigen.PerformClick(),
                                           Function(box)
                                               ' The document is printed off screen into a
                                               ' PreviewPrintController, which yields one page info
                                               ' per page; returning Cancel then closes the dialog.
                                               Dim sheet As Drawing.Printing.PrintDocument = DirectCast(box, PrintPreviewDialog).Document
                                               Dim preview As New Drawing.Printing.PreviewPrintController()
                                               ' The asserts below expect the cover-sheet text in
                                               ' the document name, without any QSO line.
                                               shown = sheet.DocumentName
                                               sheet.PrintController = preview
                                               sheet.Print()
                                               pages = preview.GetPreviewPageInfo().Length
                                               Return DialogResult.Cancel
                                           End Function)
        Assert.Single(boxes)
        Assert.Contains("DARC/SYSAFEN - VHF - UHF - SHF - CONTEST", shown)
        Assert.Contains("Ich bestätige die Richtigkeit dieser Angaben", shown)
        Assert.DoesNotContain("DL2XYZ", shown)
        Assert.Equal(1, pages)
        ' After the preview, both Drucken and Menue23 are enabled.
        Assert.True(Read(Function() F.Drucken.Enabled AndAlso F.Menue23.Enabled))
    End Sub

    <Fact>
    Public Sub DruckenHandsTheEntryToWordpad()
        ' record names the file where the wordpad.exe call is expected to leave its argument;
        ' WaitForFile waits for that file's text.
        Dim record As String = RecordingCommand("wordpad.exe")
        Dim folder As String = NewLogFolder()
        OpenLog(folder, "DL1ABC.edi")
        Run(Sub() F.Schreiben.PerformClick())
        Run(Sub() F.Drucken.PerformClick())
        ' The entry path is joined with a backslash, as on Windows, so the expected text is
        ' folder\DL1ABC_2608_A.TXT.
        Assert.Equal(folder & "\DL1ABC_2608_A.TXT", WaitForFile(record).TrimEnd())
    End Sub

    <Fact>
    Public Sub DruckenWithoutWordpadSaysSo()
        OpenLog(NewLogFolder(), "DL1ABC.edi")
        Run(Sub() F.Schreiben.PerformClick())
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        ' With PATH pointing to a folder that does not exist, wordpad.exe cannot be started and
        ' the only box shown must read Ausdruck nicht möglich; Finally restores PATH for the tests
        ' that follow.
        Environment.SetEnvironmentVariable("PATH", "/nowhere")
        Try
            Assert.Equal({"Ausdruck nicht möglich"}, Run(Sub() F.Drucken.PerformClick()))
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub
End Class
