' Holds the form's menu and button handlers: the page header for the printed log, loading and
' saving per-call station settings, mailing the generated files, clearing the form, and loading a
' country table at startup. The settings file is "<db_call1>.SYSAFEN" in the program directory. It
' holds a header line (call;telephone;...), a mail-data line and eleven section records.
' konstlesen and sendmail read it into the shared fields vorspann, maildaten and Konst, and
' Menue12_Click writes it back from the form. Every settings and country-file access uses file
' number 4, while kopf writes to file number 2, which the caller must already have open.
Imports System.Net.Mail
Imports System.Net

Partial Public Class SYSAFENForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new printed page on file 2. A nonzero running subtotal kmzwisu first closes the
    ''' previous page with a subtotal line and form feed. Otherwise a form feed is written only when
    ''' Deckblatt is checked. It then resets the line counter LZeile, advances the page number
    ''' LSeite and prints the title, call/locator and column header lines.
    ''' </summary>
    Private Sub kopf()

        Dim kzwi As String
        If kmzwisu <> 0 Then
            ' Formatted to five digits, then leading zeros are blanked so the number stays
            ' right-aligned under the column, e.g. 42 gives "00042" and then "   42"; the loop
            ' stops at the first nonzero digit.
            kzwi = Format(kmzwisu, "00000")
            For i = 1 To Len(kzwi)
                If Mid(kzwi, i, 1) <> "0" Then Exit For
                If Mid(kzwi, i, 1) = "0" Then Mid(kzwi, i, 1) = " "
            Next i

            PrintLine(2, "                                                   Zwischensumme   " & kzwi)
            PrintLine(2, vbFormFeed)
        Else
            If Deckblatt.Checked Then PrintLine(2, vbFormFeed)
        End If

        LZeile = 0
        LSeite = LSeite + 1
        PrintLine(2, " ")
        PrintLine(2, " ")
        ' Only section letters A to J produce a title line. A and B also show the mode from
        ' SYSAFENSekt1, and any other value prints no title.
        If SYSAFENSekt.Text = "A" Then PrintLine(2, "        SYSAFEN-Log                 Sektion:  A = 144 MHz / " & SYSAFENSekt1.Text & "      Datum: " & bbtdatum)
        If SYSAFENSekt.Text = "B" Then PrintLine(2, "        SYSAFEN-Log                 Sektion:  B = 432 MHz / " & SYSAFENSekt1.Text & "      Datum: " & bbtdatum)
        If SYSAFENSekt.Text = "C" Then PrintLine(2, "        SYSAFEN-Log                  Sektion:  C = 1.296 MHz         Datum: " & bbtdatum)
        If SYSAFENSekt.Text = "D" Then PrintLine(2, "        SYSAFEN-Log                  Sektion:  D = 2.320 MHz         Datum: " & bbtdatum)
        If SYSAFENSekt.Text = "E" Then PrintLine(2, "        SYSAFEN-Log                  Sektion:  E = 3.400 MHz         Datum: " & bbtdatum)
        If SYSAFENSekt.Text = "F" Then PrintLine(2, "        SYSAFEN-Log                  Sektion:  F = 5.650 MHz         Datum: " & bbtdatum)
        If SYSAFENSekt.Text = "G" Then PrintLine(2, "        SYSAFEN-Log                  Sektion:  G =    10 GHz         Datum: " & bbtdatum)
        If SYSAFENSekt.Text = "H" Then PrintLine(2, "        SYSAFEN-Log                  Sektion:  H =    24 GHz         Datum: " & bbtdatum)
        If SYSAFENSekt.Text = "I" Then PrintLine(2, "        SYSAFEN-Log                  Sektion:  I =    47 GHz         Datum: " & bbtdatum)
        If SYSAFENSekt.Text = "J" Then PrintLine(2, "        SYSAFEN-Log                  Sektion:  J =    76 GHz         Datum: " & bbtdatum)
        PrintLine(2, "        Call:  " & SYSAFENCall.Text & "              Locator: " & db_loc & "                     Seite:  " & LSeite)
        PrintLine(2, "        --------------------------------------------------------------------------")
        PrintLine(2, "         Datum     UTC   Call             RST geg  RST erh  Loactor   km Bemerkung")
        PrintLine(2, "        --------------------------------------------------------------------------")

    End Sub

    Private Sub bergtag1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bergtag1.Click
        Homepagebbt.Show()
    End Sub

    Private Sub ralnofen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ralnofen1.Click
        Homepage.Show()

    End Sub

    ''' <summary>
    ''' Rereads the settings file for the mail data, splits it into fields, decrypts the password
    ''' and sends the bbtout file and the log file as two attachments. Nothing happens when
    ''' SYSAFENCallR is empty. If the settings file is missing, maildaten keeps whatever it last
    ''' held. Any failure is only reported in a message box.
    ''' </summary>
    Private Sub sendmail()

        If SYSAFENCallR = "" Then Exit Sub

        Dim vorhanden As Boolean

        konstdatei = My.Application.Info.DirectoryPath & "\" & db_call1 & ".SYSAFEN"
        ' Dir returns an empty string when no matching file exists.
        vorhanden = Dir(konstdatei, FileAttribute.Normal) <> ""
        If vorhanden Then

            FileOpen(4, konstdatei, OpenMode.Input)    ' Datei zum Lesenoffnen.

            Input(4, vorspann)
            Input(4, maildaten)
            ' Exactly eleven section records follow the two header lines, filling Konst(0) to
            ' Konst(10).
            For i = 0 To 10
                Input(4, Konst(i))
            Next

        End If
        FileClose(4)   ' Alle geoffneten Dateien schliessen. 

        ' maildaten holds sender, recipient, subject, host, user and encrypted password, each
        ' ended by ";", and everything after the sixth ";" is the body. Fields missing at the end
        ' stay empty.
        i1 = 1
        Abs = ""
        Do While i1 <= Len(maildaten) AndAlso Mid(maildaten, i1, 1) <> ";"
            Abs = Abs & Mid(maildaten, i1, 1)
            i1 = i1 + 1
        Loop
        ' Each increment steps over the ";" that ended the previous field.
        i1 = i1 + 1
        Empf = ""
        Do While i1 <= Len(maildaten) AndAlso Mid(maildaten, i1, 1) <> ";"
            Empf = Empf & Mid(maildaten, i1, 1)
            i1 = i1 + 1
        Loop
        i1 = i1 + 1
        Betr = ""
        Do While i1 <= Len(maildaten) AndAlso Mid(maildaten, i1, 1) <> ";"
            Betr = Betr & Mid(maildaten, i1, 1)
            i1 = i1 + 1
        Loop
        i1 = i1 + 1
        Host = ""
        Do While i1 <= Len(maildaten) AndAlso Mid(maildaten, i1, 1) <> ";"
            Host = Host & Mid(maildaten, i1, 1)
            i1 = i1 + 1
        Loop

        i1 = i1 + 1
        User = ""
        Do While i1 <= Len(maildaten) AndAlso Mid(maildaten, i1, 1) <> ";"
            User = User & Mid(maildaten, i1, 1)
            i1 = i1 + 1
        Loop
        i1 = i1 + 1
        Pwd = ""
        Do While i1 <= Len(maildaten) AndAlso Mid(maildaten, i1, 1) <> ";"
            Pwd = Pwd & Mid(maildaten, i1, 1)
            i1 = i1 + 1
        Loop

        i1 = i1 + 1

        ' The password is stored encrypted in the settings file and is only decrypted here, just
        ' before it goes into the credentials. An empty one stays empty.
        Dim skey As New Simple3Des("B#B*T!")
        If Pwd <> "" Then Pwd = skey.DecryptData(Pwd)

        Inh = ""
        Do While i1 <= Len(maildaten)
            Inh = Inh & Mid(maildaten, i1, 1)
            i1 = i1 + 1
        Loop

        ' Both attached files stay open until the attachments are disposed, whether sending works
        ' or not.
        Dim mailMsg As New MailMessage()
        Try

            ' The attachment constructors open the files at once, so an empty or missing bbtout
            ' path or log file fails here and lands in the generic handler below.
            Dim att As New Attachment(bbtout)
            mailMsg.Attachments.Add(att)
            Dim att1 As New Attachment(pfad.Path & "\" & SYSAFENDateiL)
            mailMsg.Attachments.Add(att1)
            Dim mailClient As New SmtpClient

            mailMsg.From = New MailAddress(Abs)
            ' The sender also receives a copy as CC.
            mailMsg.CC.Add(Abs)
            mailMsg.To.Add(Empf)
            mailMsg.Subject = Betr
            mailMsg.Body = Inh

            mailMsg.IsBodyHtml = False ' Text ist kein Html 

            mailClient.Host = Host
            mailClient.DeliveryMethod = SmtpDeliveryMethod.Network
            mailClient.Credentials = New NetworkCredential(User, Pwd)

            mailClient.Send(mailMsg)
            ' The message names bbtdateiout, while the attachment itself was taken from the path
            ' in bbtout.
            MsgBox("Mail incl. " & bbtdateiout & " " & SYSAFENDateiL & " an " & Empf & "gesendet")

        Catch fx As FormatException
            MsgBox(fx.Message)
        Catch ex As Net.Mail.SmtpException
            MsgBox(ex.Message)
        Catch ax As Exception
            MsgBox(ax.Message)
        Finally
            ' mailMsg is created before Try, so this disposal also runs when building the message
            ' throws, which releases any attachment file already opened.
            mailMsg.Attachments.Dispose()
        End Try

    End Sub

    Private Sub Emailsend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Emailsend.Click


        sendmail()

    End Sub

    Public Sub Menue11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menue11.Click


        konstlesen()

        Menue12.Enabled = True


    End Sub
    ''' <summary>
    ''' Reads the settings file and fills the telephone field from the header line. It then fills
    ''' the station fields from the record of the currently selected section, and finally enables
    ''' saving. It leaves early, without enabling Menue12, when no call is set, the section letter
    ''' is outside A to J, or the stored record belongs to another section.
    ''' </summary>
    Sub konstlesen()

        If SYSAFENCallR = "" Then Exit Sub


        Dim vorhanden As Boolean


        konstdatei = My.Application.Info.DirectoryPath & "\" & db_call1 & ".SYSAFEN"
        vorhanden = Dir(konstdatei, FileAttribute.Normal) <> ""
        If vorhanden Then

            FileOpen(4, konstdatei, OpenMode.Input)    ' Datei zum Lesenoffnen.

            Input(4, vorspann)
            Input(4, maildaten)
            For i = 0 To 10
                Input(4, Konst(i))
            Next

        End If
        FileClose(4)   ' Alle geoffneten Dateien schliessen. 

        i1 = 1

        ' Skips the first header field, the call; the second field is the telephone number.
        Do While i1 <= Len(vorspann) AndAlso Mid(vorspann, i1, 1) <> ";"
            i1 = i1 + 1
        Loop

        i1 = i1 + 1
        SYSAFENTelefon.Text = ""
        Do While i1 <= Len(vorspann) AndAlso Mid(vorspann, i1, 1) <> ";"
            SYSAFENTelefon.Text = SYSAFENTelefon.Text & Mid(vorspann, i1, 1)
            i1 = i1 + 1
        Loop
        i = Asc(SYSAFENSekt.Text)

        If i = 0 Then Exit Sub
        If i < 65 Then Exit Sub
        If i > 74 Then Exit Sub

        ' Section letter to array index: "A" (65) becomes 0, "J" (74) becomes 9.
        i = i - 65

        i1 = 1
        i2 = Asc(Mid(Konst(i), i1, 1))
        ' The record must begin with its own letter. For example, section C gives index 2, and
        ' Konst(2) must start with "C"; otherwise the form is left unchanged.
        If (i2 - 65) <> i Then Exit Sub
        i1 = 3

        Dim ch() As Char = {";"c}

        asatz = Konst(i).Split(ch)

        ' Record layout is letter, space, first value, then ";"-separated fields. Starting at
        ' position 3 drops the "C " prefix.
        BBTQTH.Text = Mid(asatz(0), 3, Len(asatz(0)))
        SYSAFENKombi.Text = asatz(1)
        BBTHFreq.Text = asatz(2)
        SYSAFENAnt.Text = asatz(3)
        ' The three tkg texts are trimmed of the padding to 29 characters that Menue12_Click adds.
        ' The four rkg values are taken exactly as stored.
        auft1 = RTrim(asatz(4))
        tkg(0).Text = auft1

        auft2 = asatz(5)
        auft2 = RTrim(auft2)
        tkg(1).Text = auft2

        auft3 = asatz(6)
        auft3 = RTrim(auft3)
        tkg(2).Text = auft3

        aufk1 = asatz(7)
        rkg(0).Text = aufk1

        aufk2 = asatz(8)
        rkg(1).Text = aufk2

        aufk3 = asatz(9)
        rkg(2).Text = aufk3

        aufk4 = asatz(10)
        rkg(3).Text = aufk4

        FileClose(4)   ' Alle geoffneten Dateien schliessen. 

        Menue12.Enabled = True

    End Sub

    ''' <summary>
    ''' Builds the record for the current section from the form and rewrites the whole settings file
    ''' with header, mail data and all eleven records. The in-memory Konst entry is updated even
    ''' when the file is not written.
    ''' </summary>
    Public Sub Menue12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menue12.Click


        Dim vorhanden As Boolean

        Dim num As Double = 0


        auft1 = tkg(0).Text
        auft2 = tkg(1).Text
        auft3 = tkg(2).Text
        ' Pads each tkg text to at least 29 characters so the stored records line up; longer texts
        ' are kept whole.
        Do While Len(auft1) < 29
            auft1 = auft1 & " "
        Loop

        Do While Len(auft2) < 29
            auft2 = auft2 & " "
        Loop

        Do While Len(auft3) < 29
            auft3 = auft3 & " "
        Loop

        Try
            ' Non-numeric or empty rkg input becomes 0. Each value is stored with two decimals,
            ' e.g. "7" becomes "7.00" with the current culture's separator.
            num = CDbl(rkg(0).Text)
        Catch
            num = 0
        End Try
        aufk1 = Format(num, "#0.00")

        Try
            num = CDbl(rkg(1).Text)
        Catch
            num = 0
        End Try
        aufk2 = Format(num, "#0.00")


        Try
            num = CDbl(rkg(2).Text)
        Catch
            num = 0
        End Try
        aufk3 = Format(num, "#0.00")

        Try
            num = CDbl(rkg(3).Text)
        Catch
            num = 0
        End Try
        aufk4 = Format(num, "#0.00")

        ' The antenna text is cut or padded to exactly six characters, e.g. "Yagi" becomes "Yagi"
        ' plus two spaces.
        SYSAFENAnt.Text = Mid(SYSAFENAnt.Text, 1, 6)

        Do While Len(SYSAFENAnt.Text) < 6
            SYSAFENAnt.Text = SYSAFENAnt.Text & " "
        Loop

        i = Asc(SYSAFENSekt.Text)

        If i = 0 Then Exit Sub
        If i < 65 Then Exit Sub
        If i > 74 Then Exit Sub

        i = i - 65

        ' The trailing ";" makes Split in konstlesen yield one extra empty entry after the eleven
        ' fields it reads.
        Konst(i) = SYSAFENSekt.Text & " " & BBTQTH.Text & ";" & SYSAFENKombi.Text & ";" & BBTHFreq.Text & ";" & SYSAFENAnt.Text & ";" & auft1 & ";" & auft2 & ";" & _
            auft3 & ";" & aufk1 & ";" & aufk2 & ";" & aufk3 & ";" & aufk4 & ";"

        If SYSAFENCallR = "" Then Exit Sub

        konstdatei = My.Application.Info.DirectoryPath & "\" & db_call1 & ".SYSAFEN"
        vorhanden = Dir(konstdatei, FileAttribute.Normal) <> ""
        ' Only an existing settings file is rewritten; none is created here.
        If Not vorhanden Then Exit Sub
        FileOpen(4, konstdatei, OpenMode.Output)

        ' The header is rebuilt from the current call and telephone, which konstlesen later reads
        ' back from the second field.
        vorspann = SYSAFENCallR & ";" & SYSAFENTelefon.Text & ";  Daten nicht manuell ändern"

        ' WriteLine writes each string in quotes, so Input reads it back as one value even when it
        ' contains commas.
        WriteLine(4, vorspann)
        WriteLine(4, maildaten)
        For i = 0 To 10
            WriteLine(4, Konst(i))
        Next

        FileClose(4)   ' Alle geoffneten Dateien schliessen. 

    End Sub

    ''' <summary>
    ''' End terminates the application at once, without the normal form closing events.
    ''' </summary>
    Public Sub Menue14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menue14.Click
        ' Beenden
        End

    End Sub

    Public Sub Menue21_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menue21.Click

        loeschen()

    End Sub
    ''' <summary>
    ''' Resets station fields, shared db_ values and output file names to empty, with the mode set
    ''' back to "SSB". It disables the write, display, print, save, mail and printout commands until
    ''' new data is loaded. The country labels 1 to 6 are hidden, and only label 0 stays visible.
    ''' </summary>
    Sub loeschen()
        SYSAFENCall.Text = ""
        BBTDOK.Text = ""
        SYSAFENSekt.Text = ""
        SYSAFENSekt1.Text = "SSB"
        BBTQTH.Text = ""
        bbtout = ""
        SYSAFENKombi.Text = ""
        BBTHFreq.Text = ""
        SYSAFENAnt.Text = ""
        BBTODXCall.Text = ""
        BBTODXkm.Text = ""
        BBTODXLoc.Text = ""

        db_contest = ""
        db_wg = ""
        db_call = ""
        db_call1 = ""
        SYSAFENCallR = ""
        db_name = ""
        db_str = ""
        db_ort = ""
        db_rx = ""
        db_pw = ""
        db_est = ""
        db_ant = ""
        db_anth = ""
        db_anz = ""
        db_antNN = ""
        db_dok = ""
        db_loc = ""
        db_la = ""
        db_pkt = ""
        db_odx = ""
        SYSAFENTelefon.Text = ""
        For i As Integer = 0 To 2
            tkg(i).Text = ""
            rkg(i).Text = ""
        Next

        bbtdateiout = ""

        Schreiben.Enabled = False
        Anzeigen.Enabled = False
        Drucken.Enabled = False

        Menue11.Enabled = False
        Menue12.Enabled = False

        Menue22.Enabled = False
        Emaildat.Enabled = False

        Menue23.Enabled = False
        Emailsend.Enabled = False

        Kopf1.BorderStyle = BorderStyle.None

        SYSAFENLand(0).Text = ""
        For i As Integer = 1 To 6
            SYSAFENLand(i).Visible = False
            SYSAFENLand(i).Text = ""
        Next

        Kopf1.Text = ""

        SYSAFENDatei0.Text = ""
        SYSAFENDatei1.Text = ""

        ' db_la was cleared above, so the country count display is emptied too.
        Laenderanz.Text = db_la
        SYSAFENDatei0.ForeColor = Color.Red


    End Sub
    Public Sub Menue22_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menue22.Click


        ' These two texts in SYSAFENDatei0 mark that no usable input file is loaded; only
        ' otherwise is the text file produced.
        If SYSAFENDatei0.Text = "keine Datei ausgewählt" Then Exit Sub
        If SYSAFENDatei0.Text = "Datei unzulässig" Then Exit Sub

        textdatei()


    End Sub
    Public Sub Menue23_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menue23.Click


        If SYSAFENDatei0.Text = "keine Datei ausgewählt" Then Exit Sub
        If SYSAFENDatei0.Text = "Datei unzulässig" Then Exit Sub


        printlog()

    End Sub
    Public Sub Menue31_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menue31.Click

        Dim help As String
        help = My.Application.Info.DirectoryPath & "\SYSAFEN Deckblatt.chm"
        ' Opens the compiled help file from the program directory through HtmlHelp with the
        ' display-topic command.
        HtmlHelp(0, help, HH_DISPLAY_TOPIC, 0)

    End Sub
    Public Sub Menue32_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menue32.Click

        ' The version text is set before the info window is shown so it is visible at once.
        Info.version.Text = versionstr
        Info.Show()


    End Sub

    Private Sub Emaildat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Emaildat.Click

        Emailf.Show()

    End Sub

    Private Sub Menue13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menue13.Click
        ' Passes the current call to the InfoS window before showing it.
        InfoS.SCallT.Text = SYSAFENCallR
        InfoS.Show()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dialog As New OpenFileDialog
        With dialog
            .InitialDirectory = "d:\programme\"
            .Filter = "(.edi)|*.edi)"
            .FilterIndex = 2
            .RestoreDirectory = True
        End With


    End Sub

    ''' <summary>
    ''' Stores the form title in SYSAFENHeader and loads EU_COUNTRY.TXT into laender, one row per
    ''' line with three ";"-separated columns starting at row 0. If the file cannot be opened, or a
    ''' line has fewer than three fields, the exception ends loading. The rows read so far are kept,
    ''' and a message box shows the program directory.
    ''' </summary>
    Private Sub SYSAFENForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '--------for COUNTRY-Data
        SYSAFENHeader = Me.Text

        ' Open country table
        Dim path As String = My.Application.Info.DirectoryPath & "\EU_COUNTRY.TXT"
        Dim c As Integer
        Dim arr(2) As String

        Try
            FileOpen(4, path, OpenMode.Input)
            Do While Not EOF(4)
                zeile = LineInput(4)

                ' Split replaces the preallocated array, so arr gets as many entries as the line
                ' has fields.
                arr = Split(zeile, ";")
                laender(c, 0) = arr(0)
                laender(c, 1) = arr(1)
                laender(c, 2) = arr(2)
                c += 1
            Loop
            FileClose(4)   ' Alle geoffneten Dateien schliessen. 
        Catch ex As Exception
            FileClose(4)
            MsgBox(My.Application.Info.DirectoryPath, MsgBoxStyle.Information, "EU_COUNTRY.TXT nicht vorhanden!")
        End Try
    End Sub

End Class
