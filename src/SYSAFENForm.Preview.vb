' Shows a print preview of the text file named by bbtout, reading it only up to the first
' form-feed line, and keeps the entry fields in a consistent form. Anzeige fills the shared log
' field before opening the preview, and printme reads log while the dialog renders. So log must be
' complete before ShowDialog is called. Printing and Menue23 are enabled only after one preview
' has been shown. The Leave handlers uppercase the text or restrict it to allowed values.
Imports System.Drawing.Printing

Partial Public Class SYSAFENForm
    Inherits System.Windows.Forms.Form

    Public WithEvents _Menue1_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Menue11 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Menue12 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Menue14 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _Menue2_2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Menue21 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Menue22 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Menue23 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _Menue3_3 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Menue31 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Menue32 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents bergtag1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ralnofen1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents Contestname As System.Windows.Forms.Label
    Public WithEvents ContestBez As System.Windows.Forms.TextBox

    Private Sub anzeigen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Anzeigen.Click
        Anzeige()
    End Sub

    Private Sub Anzeige()

        'Datei aufbauen und anzeigen
        Dim MyDocument As New Printing.PrintDocument
        AddHandler MyDocument.PrintPage, AddressOf printme
        Dim MyPrintPreviewDialog As New PrintPreviewDialog


        'Deckblatt vorhanden
        If bbtout <> "" Then

            ' Cleared first so that a second preview does not append to the text of the earlier
            ' one.
            log = ""
            FileOpen(3, bbtout, OpenMode.Input)
            Do While Not EOF(3)
                zeile = LineInput(3)
                If zeile = vbFormFeed Then Exit Do
                zeile = zeile & vbCrLf
                log = log & zeile

            Loop
            FileClose(3)

            MyDocument.DocumentName = log

            MyPrintPreviewDialog.UseAntiAlias = True
            MyPrintPreviewDialog.ClientSize = New System.Drawing.Size(800, 900)
            MyPrintPreviewDialog.Document = MyDocument
            ' Blocks until the dialog closes. The dialog calls printme while rendering, so log
            ' must already be filled.
            MyPrintPreviewDialog.ShowDialog()
            Drucken.Enabled = True
            Menue23.Enabled = True
        End If
        MyPrintPreviewDialog.Dispose()

    End Sub

    Private Sub Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken.Click
        printlog()
    End Sub

    Private Sub printme(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        'Daten drucken nicht LL steuerung
        Dim out_font As New Font("Courier New", 10, FontStyle.Bold)

        ' All of log is drawn in one call, starting 50 and 120 units from the page corner.
        ' HasMorePages is never set, so the preview has one page.
        e.Graphics.DrawString(log, out_font, Brushes.Black, 50, 120)
        out_font.Dispose()


    End Sub

    'Call als Großbuchstaben zur Steuerung
    Private Sub SYSAFENCall_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SYSAFENCall.Click

        SYSAFENCall.Text = UCase(SYSAFENCall.Text)
    End Sub
    'Code für Antenne notwendig
    Private Sub SYSAFENAnt_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles SYSAFENAnt.KeyDown

        'Hilfe
        If eventArgs.KeyCode = System.Windows.Forms.Keys.F1 Then
            Antennencode.Show()
        End If

    End Sub

    'Länder als Großbuchstaben zur Steuerung
    Private Sub SYSAFENLand_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SYSAFENLand.Leave

        ' All seven entries, indices 0 to 6, are uppercased whenever any one of them is left, not
        ' only the one that lost focus.
        For i = 0 To 6

            SYSAFENLand(i).Text = UCase(SYSAFENLand(i).Text)
        Next

    End Sub

    Private Sub SYSAFENKombi_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SYSAFENKombi.Leave
        ' Only an exact "J" or "N" changes the state. Any other text, for example a lowercase "j",
        ' leaves BBTHFreq as it was.
        If SYSAFENKombi.Text = "J" Then
            BBTHFreq.Enabled = True
        End If
        If SYSAFENKombi.Text = "N" Then
            BBTHFreq.Enabled = False
        End If
    End Sub

    Private Sub SYSAFENSekt1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SYSAFENSekt1.Leave
        SYSAFENSekt1.Text = UCase(SYSAFENSekt1.Text)
        ' Because the text is uppercased first, "fm" is kept as "FM". Any other text, for example
        ' "CW", beeps and is replaced by "SSB".
        Select Case SYSAFENSekt1.Text
            Case "SSB"

            Case "FM"

            Case Else
                Beep()
                SYSAFENSekt1.Text = "SSB"
        End Select

    End Sub

End Class
