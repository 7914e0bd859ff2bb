' Validates the log chosen in the file list and loads its header fields into the form and into
' shared db_ fields. A file counts as valid when one of its lines starts with "[REG1TEST;1]". Most
' keys are then found by reopening the file and scanning from the top, so their order in the file
' does not matter. A final single pass collects the station and address data, where line order
' does matter. From these values the code derives the band section letter, the output file name
' and the path of a per-call .SYSAFEN settings file. If that settings file holds data for the
' current section, the user is asked whether to load it with konstlesen before countrys runs.
Partial Public Class SYSAFENForm
    Inherits System.Windows.Forms.Form

    Private Sub datei_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles datei.SelectedIndexChanged
        loeschen()
        ' SYSAFENDateiL becomes the name up to the first dot plus "L.txt": for "log.edi" i1 counts
        ' 3 characters, giving "logL.txt", and a name without a dot keeps its full length.
        SYSAFENDatei0.Text = datei.FileName : SYSAFENDateiL = SYSAFENDatei0.Text : i1 = 0
        For i = 1 To Len(SYSAFENDateiL)
            If Mid(SYSAFENDateiL, i, 1) = "." Then Exit For
            i1 = i1 + 1
        Next i
        SYSAFENDateiL = Mid(SYSAFENDateiL, 1, i1) & "L.txt"
        Dim st As String = ""
        Dim vorhanden As Boolean
        vorspann = ""
        maildaten = ""
        If SYSAFENDatei0.Text <> "" Then
            ' Channel 1 can still be open from an earlier selection that stopped after the header
            ' check, so it is closed before reuse.
            FileClose(1)
            bbtin = pfad.Path & "\" & SYSAFENDatei0.Text
            Try
                FileOpen(1, bbtin, OpenMode.Input)
            Catch
                ' On a failed open, the placeholder "Keine Datei ausgewählt" stays as it is, while
                ' any other name is replaced by the rejection text.
                If SYSAFENDatei0.Text <> "Keine Datei ausgewählt" Then
                    SYSAFENDatei0.Text = "Datei unzulässig"
                End If
                Exit Sub
            End Try
            Dim d0 As String = SYSAFENDatei0.Text
            ' Each line before the marker sets the red rejection text; reaching "[REG1TEST;1]"
            ' restores the saved name in green and ends the scan, so the marker may sit on any
            ' line.
            Do Until EOF(1)
                st = LineInput(1)
                If Mid(st, 1, 12) = "[REG1TEST;1]" Then
                    SYSAFENDatei0.ForeColor = Color.Green : SYSAFENDatei0.Text = d0 : Exit Do
                Else
                    SYSAFENDatei0.ForeColor = Color.Red : SYSAFENDatei0.Text = "Datei unzulässig"
                End If
            Loop
            ' The rejection text doubles as the failure flag; channel 1 stays open until the
            ' FileClose at the start of the next selection.
            If SYSAFENDatei0.Text = "Datei unzulässig" Then Exit Sub
            FileClose(1)
            ' Each key is looked up by closing, reopening and scanning from the first line.
            FileOpen(1, bbtin, OpenMode.Input)
            Do Until EOF(1)
                st = LineInput(1)
                If Mid(st, 1, 5) = "TName" Then
                    ' Takes the 25 characters after "TName=", strips leading blanks and pads back
                    ' to exactly 25, so the contest name keeps a fixed width.
                    db_contest = Mid(st, 7, 25)
                    db_contest = LTrim(db_contest)
                    Do While Len(db_contest) < 25
                        db_contest = db_contest & " "
                    Loop
                    Exit Do
                End If
            Loop
            FileClose(1) : ContestBez.Text = db_contest
            FileOpen(1, bbtin, OpenMode.Input)
            Do Until EOF(1)
                st = LineInput(1)
                If Mid(st, 1, 5) = "TDate" Then
                    ' Reorders the YYYYMMDD value after "TDate=" into DD.MM.YYYY, which the output
                    ' name later slices by position.
                    bbtdatum = Mid(st, 13, 2) & "." & Mid(st, 11, 2) & "." & Mid(st, 7, 4)
                    Exit Do
                End If
            Loop
            ' "?" remains the section when no PBand line matches a known band label.
            FileClose(1) : FileOpen(1, bbtin, OpenMode.Input) : SYSAFENSekt.Text = "?"
            ' Maps each accepted band spelling to a letter, from A for 144 MHz to K for 122 GHz;
            ' without Exit Do, the last matching PBand line decides.
            Do Until EOF(1)
                st = LineInput(1)
                If Mid(st, 1, 12) = "PBand=144MHz" Then SYSAFENSekt.Text = "A"
                If Mid(st, 1, 13) = "PBand=144 MHz" Then SYSAFENSekt.Text = "A"
                If Mid(st, 1, 13) = "PBand=145 MHz" Then SYSAFENSekt.Text = "A"
                If Mid(st, 1, 12) = "PBand=432MHz" Then SYSAFENSekt.Text = "B"
                If Mid(st, 1, 13) = "PBand=432 MHz" Then SYSAFENSekt.Text = "B"
                If Mid(st, 1, 13) = "PBand=435 MHz" Then SYSAFENSekt.Text = "B"
                If Mid(st, 1, 13) = "PBand=1296MHz" Then SYSAFENSekt.Text = "C"
                If Mid(st, 1, 13) = "PBand=1,2 GHz" Then SYSAFENSekt.Text = "C"
                If Mid(st, 1, 13) = "PBand=1,3 GHz" Then SYSAFENSekt.Text = "C"
                If Mid(st, 1, 13) = "PBand=2320MHz" Then SYSAFENSekt.Text = "D"
                If Mid(st, 1, 13) = "PBand=2,3 GHz" Then SYSAFENSekt.Text = "D"
                If Mid(st, 1, 13) = "PBand=3400MHz" Then SYSAFENSekt.Text = "E"
                If Mid(st, 1, 13) = "PBand=3,4 GHz" Then SYSAFENSekt.Text = "E"
                If Mid(st, 1, 13) = "PBand=5760MHz" Then SYSAFENSekt.Text = "F"
                If Mid(st, 1, 13) = "PBand=5,7 GHz" Then SYSAFENSekt.Text = "F"
                If Mid(st, 1, 14) = "PBand=10368MHz" Then SYSAFENSekt.Text = "G"
                If Mid(st, 1, 12) = "PBand=10 GHz" Then SYSAFENSekt.Text = "G"
                If Mid(st, 1, 14) = "PBand=24048MHz" Then SYSAFENSekt.Text = "H"
                If Mid(st, 1, 12) = "PBand=24 GHz" Then SYSAFENSekt.Text = "H"
                If Mid(st, 1, 14) = "PBand=47088MHz" Then SYSAFENSekt.Text = "I"
                If Mid(st, 1, 12) = "PBand=47 GHz" Then SYSAFENSekt.Text = "I"
                If Mid(st, 1, 14) = "PBand=76082MHz" Then SYSAFENSekt.Text = "J"
                If Mid(st, 1, 14) = "PBand=76032MHz" Then SYSAFENSekt.Text = "J"
                If Mid(st, 1, 12) = "PBand=76 GHz" Then SYSAFENSekt.Text = "J"
                If Mid(st, 1, 13) = "PBand=122 GHz" Then SYSAFENSekt.Text = "K"
            Loop
            FileClose(1) : FileOpen(1, bbtin, OpenMode.Input)
            Do Until EOF(1)
                st = LineInput(1)
                If Mid(st, 1, 5) = "PCall" Then
                    SYSAFENCall.Text = Mid(st, 7, 15)
                    db_call = SYSAFENCall.Text
                    Exit Do
                End If
            Loop
            FileClose(1) : FileOpen(1, bbtin, OpenMode.Input)
            Do Until EOF(1)
                st = LineInput(1)
                If Mid(st, 1, 5) = "RCall" Then
                    db_call1 = Mid(st, 7, 15)
                    ' SYSAFENCallR keeps the unchanged call for display and the window title,
                    ' while db_call1 gets the file-safe form.
                    SYSAFENCallR = db_call1
                    ' "/" is not allowed in file names, and db_call1 is used for both the output
                    ' and the .SYSAFEN file.
                    db_call1 = Replace(db_call1, "/", "_")
                    InfoS.SCallT.Text = SYSAFENCallR
                    Exit Do
                End If
            Loop
            FileClose(1) : FileOpen(1, bbtin, OpenMode.Input)
            Dim ausdr() As String
            Do Until EOF(1)
                st = LineInput(1)
                If Mid(st, 1, 5) = "PClub" Then
                    ' A "DARC" club takes the second ";" field and the scan continues, so a later
                    ' PClub line can replace it; any other club takes 9 characters and stops.
                    ' Without a PClub line db_dok keeps its earlier value.
                    If Mid(st, 7, 4) = "DARC" Then
                        ausdr = st.Split(";") : db_dok = ausdr(1)
                    Else
                        db_dok = Mid(st, 7, 9)
                        Exit Do
                    End If
                End If
            Loop
            BBTDOK.Text = db_dok
            FileClose(1) : FileOpen(1, bbtin, OpenMode.Input)
            Do Until EOF(1)
                st = LineInput(1)
                If Mid(st, 1, 5) = "PWWLo" Then
                    db_loc = Mid(st, 7, 6)
                    Exit Do
                End If
            Loop
            FileClose(1) : FileOpen(1, bbtin, OpenMode.Input)
            Do Until EOF(1)
                st = LineInput(1)
                If Mid(st, 1, 5) = "CDXCs" Then
                    ' Only the value before the first ";" is kept as the country count.
                    ausdr = Mid(st, 7, Len(st)).Split(";") : db_la = ausdr(0)
                    Exit Do
                End If
            Loop
            Laenderanz.Text = db_la
            For i = 1 To 6
                ' Shows one country field fewer than the count, at most 6; a count of 3 shows
                ' SYSAFENLand(1) and SYSAFENLand(2).
                If db_la > i Then SYSAFENLand(i).Visible = True
            Next
            FileClose(1) : FileOpen(1, bbtin, OpenMode.Input)
            Do Until EOF(1)
                st = LineInput(1)
                If Mid(st, 1, 5) = "CQSOP" Then
                    ' Total points, combined with the QSO count for the average further down.
                    db_pktges = Mid(st, 7, 5)
                    Exit Do
                End If
            Loop
            FileClose(1) : FileOpen(1, bbtin, OpenMode.Input)
            Do Until EOF(1)
                st = LineInput(1)
                If Mid(st, 1, 5) = "CQSOs" Then
                    ausdr = Mid(st, 7, Len(st)).Split(";") : db_anz = ausdr(0)
                    Exit Do
                End If
            Loop
            FileClose(1) : FileOpen(1, bbtin, OpenMode.Input)
            Do Until EOF(1)
                st = LineInput(1)
                ' The line is split into call;locator;km; there is no Exit Do, so the last CODXC
                ' line sets the three boxes and db_odx.
                If Mid(st, 1, 5) = "CODXC" Then
                    If versionb = True Then
                        ausdr = Mid(st, 7, Len(st)).Split(";")
                        BBTODXCall.Text = ausdr(0) : BBTODXLoc.Text = ausdr(1) : BBTODXkm.Text = ausdr(2)
                        db_odx = ausdr(2)
                    End If
                    If versionb = False Then
                        ausdr = Mid(st, 7, Len(st)).Split(";")
                        BBTODXCall.Text = ausdr(0) : BBTODXLoc.Text = ausdr(1) : BBTODXkm.Text = ausdr(2)
                        db_odx = ausdr(2)
                    End If
                End If
            Loop
            FileClose(1) : FileOpen(1, bbtin, OpenMode.Input)
            ' This pass reads all remaining keys at once, so keys that append to each other must
            ' appear in order: RPoCo before RCity, PAdr1 before PAdr2.
            Do Until EOF(1)
                st = LineInput(1)
                If Mid(st, 1, 5) = "RName" Then
                    db_name = Mid(st, 7, Len(st))
                    ' The loop measures before appending, so it always adds at least one space and
                    ' stops once the measured length reaches 25: a 3-character name ends 26 long,
                    ' a 30-character one 31.
                    Do
                        i = Len(db_name) : db_name = db_name & " "
                    Loop Until i >= 25
                    Me.Text = SYSAFENHeader & " für " & SYSAFENCallR & " " & db_name
                End If
                If Mid(st, 1, 5) = "RAdr1" Then
                    db_str = Mid(st, 7, Len(st))
                    Do
                        i = Len(db_str) : db_str = db_str & " "
                    Loop Until i >= 25
                End If
                If Mid(st, 1, 5) = "RPoCo" Then
                    ' Postal code plus a space starts db_ort and RCity appends to it; if RCity
                    ' came first, this line would overwrite the result.
                    db_ort = Mid(st, 7, Len(st)) & " "
                End If
                If Mid(st, 1, 5) = "RCity" Then
                    db_ort = db_ort & Mid(st, 7, Len(st))
                    db_ort = LTrim(db_ort)
                    Do
                        i = Len(db_ort) : db_ort = db_ort & " "
                    Loop Until i >= 25
                End If
                If Mid(st, 1, 5) = "RPhon" Then SYSAFENTelefon.Text = Mid(st, 7, Len(st))
                If Mid(st, 1, 5) = "STXEq" Then db_tx = Mid(st, 7, Len(st))
                If Mid(st, 1, 5) = "SRXEq" Then db_rx = Mid(st, 7, Len(st))
                If Mid(st, 1, 5) = "SPowe" Then
                    db_pw = Mid(st, 7, Len(st))
                    ' Same padding rule with limit 6: a power of "100" ends as 7 characters.
                    Do
                        i = Len(db_pw) : db_pw = db_pw & " "
                    Loop Until i >= 6
                End If
                If Mid(st, 1, 5) = "SAnte" Then db_ant = Mid(st, 7, Len(st))
                If Mid(st, 1, 5) = "SAntH" Then
                    ' The value reads height;NN, and the NN part is padded with limit 15, so it is
                    ' at least 16 characters long.
                    ausdr = Mid(st, 7, Len(st)).Split(";")
                    db_antNN = ausdr(1) : db_anth = ausdr(0)
                    Do
                        i = Len(db_antNN) : db_antNN = db_antNN & " "
                    Loop Until i >= 15
                End If
                If Mid(st, 1, 5) = "PAdr1" Then
                    ' PAdr2 appends to this text, giving "Adr1 Adr2" when both lines appear in
                    ' that order.
                    BBTQTH.Text = Mid(st, 7, Len(st)) & " "
                End If
                If Mid(st, 1, 5) = "PAdr2" Then
                    BBTQTH.Text = BBTQTH.Text & Mid(st, 7, Len(st))
                End If
            Loop
            FileClose(1)
            ' Average points per QSO, truncated: 1234 points over 100 QSOs gives Int(12.34) = 12.
            db_pkt = Int(db_pktges / db_anz)
            ' Joins the file-safe call, the two-digit year (positions 9-10) and month (positions
            ' 4-5) of DD.MM.YYYY, and the section, e.g. CALL_YYMM_B.TXT.
            Dim ausgabedatei As String = db_call1 & "_" & Mid(bbtdatum, 9, 2) & Mid(bbtdatum, 4, 2) & "_" & SYSAFENSekt.Text & ".TXT"
            Info.Text1.Text = bbtin : Info.Text2.Text = pfad.Path & "\" & ausgabedatei
            SYSAFENDatei1.Text = ausgabedatei : SYSAFENDatei1.ForeColor = Color.Red
            Schreiben.Enabled = True : Menue22.Enabled = True : Emaildat.Enabled = True
            Menue22.Text = ausgabedatei & " erstellen"
            ' Without an RCall value there is no name for the settings file, so the handler stops
            ' here and countrys is not reached.
            If Len(db_call1) = 0 Then Exit Sub
            konstdatei = My.Application.Info.DirectoryPath & "\" & db_call1 & ".SYSAFEN"
            Info.Text3.Text = konstdatei
            ' The settings file sits in the application directory; initkonst gets its path only
            ' when Dir finds no such file.
            vorhanden = Dir(konstdatei, FileAttribute.Normal) <> ""
            If vorhanden = False Then initkonst(konstdatei)
            Menue11.Text = db_call1 & ".SYSAFEN laden"
            Menue12.Text = db_call1 & ".SYSAFEN speichern"
            Menue13.Text = db_call1 & ".SYSAFEN anzeigen"
            Menue13.Enabled = True
        End If

        ' Lies outside the If, so loading is enabled even when no file name was chosen.
        Menue11.Enabled = True
        If Len(SYSAFENCallR) = 0 Then Exit Sub
        ' Rebuilt here because this part also runs when the block above was skipped.
        konstdatei = My.Application.Info.DirectoryPath & "\" & db_call1 & ".SYSAFEN"
        vorhanden = Dir(konstdatei, FileAttribute.Normal) <> ""
        If vorhanden = True Then
            ' Read order is fixed: vorspann, maildaten, then eleven entries Konst(0) to Konst(10).
            FileOpen(4, konstdatei, OpenMode.Input) : Input(4, vorspann) : Input(4, maildaten)
            For i = 0 To 10
                Input(4, Konst(i))
            Next i : FileClose(4)
            Dim msgtext As String
            ' Only sections A to J (codes 65 to 74) are compared with stored entries; "?" (63) and
            ' K (75) skip the prompt.
            i = Asc(SYSAFENSekt.Text)
            If i <> 0 Then
                If i > 64 Then
                    If i < 75 Then
                        ' Index 0 stands for A: section C gives i = 2, and Konst(2) must also
                        ' start with "C" for the prompt to appear.
                        i = i - 65 : i2 = Asc(Mid(Konst(i), 1, 1))
                        ' Twelve semicolons from position 3 mark an entry without data; only then
                        ' is the save item enabled.
                        If Mid(Konst(i), 3, 12) = ";;;;;;;;;;;;" Then Menue12.Enabled = True
                        If Mid(Konst(i), 3, 12) <> ";;;;;;;;;;;;" Then
                            If i2 - 65 = i Then
                                msgtext = "Sollen die Daten geladen werden?"
                                ' DefaultButton2 makes No the default, so pressing Enter does not
                                ' call konstlesen.
                                Dim buttonstyle As Integer = MsgBoxStyle.YesNo _
                                           + MsgBoxStyle.Question _
                                           + MsgBoxStyle.DefaultButton2
                                Dim ar As String = "Daten für Sektion " & Chr(i2) & " vorhanden"
                                Dim result As Integer = MsgBox(msgtext, buttonstyle, ar)
                                If result = MsgBoxResult.Yes Then
                                    konstlesen()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Reached only when none of the earlier Exit Sub paths was taken.
        countrys()
    End Sub 'datei_SelectedIndexChanged
End Class 'BBTFORM
