' Reads a log file to find which countries its calls belong to and lists them in the SYSAFENLand
' boxes. It also keeps call and locator boxes in upper case, limits SYSAFENKombi to J or N (which
' switches BBTHFreq on or off), and writes and reads back a default konstdatei. It chains the
' drive, folder and file list controls and totals three weight boxes into a fourth. Writing starts
' only once SYSAFENDatei0 names a usable file. Shared fields such as zeile, laender and laender1
' carry data between these routines.
Partial Public Class SYSAFENForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads records between the "[QSORecords" header and "[END", using the third ";" field as the
    ''' call, so each record needs at least three fields. Its prefix is matched against
    ''' laender(0..300, 0), and the country in column 1 is added once to laender1. For example,
    ''' "HB0AB" gives prefix "HB0", "G4XY" gives "G", and "DL1AB" gives "DL".
    ''' </summary>
    Private Sub countrys()
        Dim feld(2) As String
        Dim lg As Integer
        ' ReDim clears the countries left from an earlier run.
        ReDim laender1(10) ' 11 Zeilen
        FileOpen(1, bbtin, OpenMode.Input)
        Do Until EOF(1)
            zeile = LineInput(1)
            If Mid(zeile, 1, 11) = "[QSORecords" Then
                Exit Do
            End If
        Loop
        Do Until EOF(1)
            zeile = LineInput(1)
            If Len(zeile) <> 0 Then
                If Mid(zeile, 1, 4) = "[END" Then
                    Exit Do
                End If
                feld = Split(zeile, ";")

                lg = 2

                If Mid(feld(2), 1, 1) = "I" Then lg = 1
                If Mid(feld(2), 1, 1) = "F" Then lg = 1
                If Mid(feld(2), 1, 1) = "G" Then lg = 1
                If Mid(feld(2), 1, 1) = "M" Then lg = 1
                ' HB9 calls keep the two-letter prefix "HB", which is turned back into "HB9" when
                ' the boxes are filled.
                If Mid(feld(2), 1, 3) = "HB9" Then lg = 2
                If Mid(feld(2), 1, 3) = "HB0" Then lg = 3
                For i = 0 To 300
                    If Mid(feld(2), 1, lg) = laender(i, 0) Then
                        ' The country goes into the first empty slot unless an earlier slot
                        ' already holds it, so there are no duplicates. Only slots 0 to 6 are
                        ' used, so at most seven countries are kept.
                        For j = 0 To 6
                            If laender1(j) = "" Then laender1(j) = laender(i, 1)
                            If laender1(j) = laender(i, 1) Then Exit For
                        Next
                    End If
                Next
            End If
        Loop
        FileClose(1)
        ' Sorting moves the unused empty slots to the front; the loop below packs the filled
        ' ones into SYSAFENLand from index 0.
        Array.Sort(laender1)
        lg = 0
        For i = 0 To 10

            If laender1(i) <> "" Then
                SYSAFENLand(lg).Text = laender1(i)
                If SYSAFENLand(lg).Text = "HB" Then SYSAFENLand(lg).Text = "HB9"
                lg = lg + 1
            End If
        Next
    End Sub


    ''' <summary>
    ''' Text is upper-cased first so that "j" and "n" are accepted. Anything else beeps and is
    ''' cleared, and an empty box leaves BBTHFreq as it was.
    ''' </summary>
    Private Sub SYSAFENKombi_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SYSAFENKombi.TextChanged
        SYSAFENKombi.Text = UCase(SYSAFENKombi.Text)
        Select Case SYSAFENKombi.Text
            Case "J", "N"
            Case Else
                Beep()
                SYSAFENKombi.Text = ""
        End Select
        If SYSAFENKombi.Text = "J" Then BBTHFreq.Enabled = True
        If SYSAFENKombi.Text = "N" Then BBTHFreq.Enabled = False
    End Sub

    Private Sub BBTODXCall_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BBTODXCall.Leave
        BBTODXCall.Text = UCase(BBTODXCall.Text)
    End Sub

    Private Sub BBTODXCall_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BBTODXCall.Click
        BBTODXCall.Text = UCase(BBTODXCall.Text)
    End Sub

    Private Sub BBTODXLoc_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BBTODXLoc.Leave
        BBTODXLoc.Text = UCase(BBTODXLoc.Text)
    End Sub

    Private Sub BBTODXLoc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BBTODXLoc.Click
        BBTODXLoc.Text = UCase(BBTODXLoc.Text)
    End Sub


    ''' <summary>
    ''' Writes a header built from SYSAFENCallR, a mail line and eleven empty lines A to K, then
    ''' reads them back. WriteLine quotes each string, so Input reads each whole line as one value
    ''' into vorspann, maildaten and Konst(0..10).
    ''' </summary>
    Private Sub initkonst(ByRef konstdat As Object)
        FileOpen(4, konstdatei, OpenMode.Output)
        WriteLine(4, SYSAFENCallR & "; ; Daten nicht manuell ändern!")
        WriteLine(4, ";entries@contest.example;;;;;")
        WriteLine(4, "A ;;;;;;;;;;;;")
        WriteLine(4, "B ;;;;;;;;;;;;")
        WriteLine(4, "C ;;;;;;;;;;;;")
        WriteLine(4, "D ;;;;;;;;;;;;")
        WriteLine(4, "E ;;;;;;;;;;;;")
        WriteLine(4, "F ;;;;;;;;;;;;")
        WriteLine(4, "G ;;;;;;;;;;;;")
        WriteLine(4, "H ;;;;;;;;;;;;")
        WriteLine(4, "I ;;;;;;;;;;;;")
        WriteLine(4, "J ;;;;;;;;;;;;")
        WriteLine(4, "K ;;;;;;;;;;;;")
        FileClose(4)

        FileOpen(4, konstdatei, OpenMode.Input)
        Input(4, vorspann)
        Input(4, maildaten)
        For i = 0 To 10
            Input(4, Konst(i))
        Next i
        FileClose(4)
        Menue12.Enabled = True
    End Sub


    Public Sub RALNOFEN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RALNOFEN.Click
        Homepage.Show()
    End Sub

    ''' <summary>
    ''' A new path raises pfad.Change, which passes it on to the file list.
    ''' </summary>
    Public Sub drive_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles drive.SelectedIndexChanged
        Try
            ' A drive that is not ready throws here, so a message is shown instead.
            pfad.Path = drive.Drive
        Catch ex As Exception
            MsgBox("Laufwerk unzulässig", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub dateierw_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dateierw.TextChanged
        datei.Pattern = dateierw.Text
    End Sub

    Public Sub pfad_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pfad.Change
        datei.Path = pfad.Path
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, so Antennencode is closed first.
    ''' </summary>
    Public Sub Ende_Click()
        Antennencode.Close()
        End
    End Sub

    ''' <summary>
    ''' Adds rkg(0) to rkg(2) into kg3 and shows the sum in rkg(3). A blank box counts as 0. Text
    ''' that is not a number is set to 0 and skipped, and zeros are shown as blanks again. For
    ''' example, "5", "" and "x" give boxes "5", "", "" and a total of 5.
    ''' </summary>
    Private Sub rkg_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rkg.Leave
        kg3 = 0
        If rkg(0).Text = "" Then rkg(0).Text = 0
        On Error GoTo ohneGewicht1
        kg3 = kg3 + rkg(0).Text
        GoTo mitGewicht1
ohneGewicht1:
        rkg(0).Text = 0
        Resume mitGewicht1

mitGewicht1:
        If rkg(0).Text = 0 Then rkg(0).Text = ""
        On Error GoTo ohneGewicht2
        If rkg(1).Text = "" Then rkg(1).Text = 0
        kg3 = kg3 + rkg(1).Text
        GoTo mitGewicht2
ohneGewicht2:
        rkg(1).Text = 0
        Resume mitGewicht2

mitGewicht2:
        If rkg(1).Text = 0 Then rkg(1).Text = ""
        On Error GoTo ohneGewichtAP
        If rkg(2).Text = "" Then rkg(2).Text = 0
        kg3 = kg3 + rkg(2).Text
        GoTo Summe2
ohneGewichtAP:
        rkg(2).Text = 0
        Resume Summe2

Summe2:
        ' Error handling is switched off so that later failures are no longer sent to the labels.
        On Error GoTo 0
        If rkg(2).Text = 0 Then rkg(2).Text = ""
        rkg(3).Text = kg3
    End Sub

    Public Sub start()
        ChDir("C:\")
    End Sub

    ''' <summary>
    ''' Nothing is written while SYSAFENDatei0 shows either status message instead of a file name.
    ''' </summary>
    Private Sub Schreiben_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Schreiben.Click
        If SYSAFENDatei0.Text = "keine Datei ausgewählt" Then
            Exit Sub

        End If
        If SYSAFENDatei0.Text = "Datei unzulässig" Then
            Exit Sub
        End If

        textdatei()
    End Sub
End Class
