' Prints a log text file from the form's folder, or opens it in WordPad, and keeps the Schreiben
' label in step with two check boxes. printlog1 opens the file into the shared streamToPrint
' field, sets printFont and attaches pd_PrintPage to a PrintDocument. That handler pulls lines
' from the same stream page by page, so both fields must be set before Print is called. The stream
' is closed only after Print returns.
Imports System.IO
Partial Public Class SYSAFENForm
    Inherits System.Windows.Forms.Form

    Private Sub pd_PrintPage(ByVal sender As Object, _
       ByVal ev As System.Drawing.Printing. _
       PrintPageEventArgs)

        'Ein grosser Druck kann über mehrere Seiten ausgegeben werden.
        Dim linesPerPage As Single
        ' count is the number of lines drawn on this page; linesPerPage is a Single, so a
        ' fractional result such as 61.5 lets 62 lines through the loop.
        Dim count As Integer = 0
        Dim leftMargin As Single = ev.MarginBounds.Left
        Dim topMargin As Single = ev.MarginBounds.Top
        Dim line As String = Nothing
        Dim yPos As Single = 0
        ' Berechne aktuelle Anzahl Linien 
        linesPerPage = ev.MarginBounds.Height / _
                    printFont.GetHeight(ev.Graphics)
        ' Drucke den Text aus.
        'next line
        While count < linesPerPage
            line = streamToPrint.ReadLine()

            ' Nothing from ReadLine marks the end of the file, and it also ends the print job
            ' below.
            If line Is Nothing Then
                Exit While
            End If

            ' Lines stack one font height apart, e.g. top 100 and height 15 puts the third line
            ' (count 2) at 130.
            yPos = topMargin + (count * printFont.GetHeight(ev.Graphics))
            ev.Graphics.DrawString(line, printFont, Brushes.Black, _
                leftMargin, yPos, New StringFormat)

            count += 1
        End While

        ' Wenn immer noch gedruckt werden sollte, HasMorePages auf True setzen.
        If Not (line Is Nothing) Then
            ' Another PrintPage call resumes from the stream's current position; if the file ends
            ' exactly on a page boundary, that next page reads Nothing at once and stays blank.
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If

    End Sub

    Private Sub printlog1()

        Dim pd As PrintDialog = New PrintDialog()

        ' The path is built before the empty-name check, so an empty name leaves fileToPrint
        ' pointing at the folder but prints nothing.
        fileToPrint = pfad.Path & "\" & SYSAFENDatei1.Text

        If SYSAFENDatei1.Text = "" Then
            Exit Sub


        Else
            Try
                streamToPrint = New StreamReader( _
                   fileToPrint, System.Text.Encoding.Default)
                Try
                    printFont = New Font("Courier New", 10)
                    Dim pd1 As New System.Drawing.Printing.PrintDocument
                    AddHandler pd1.PrintPage, AddressOf pd_PrintPage

                    ' Anzeigen des Druck Dialoges
                    pd.AllowSelection = True
                    If (pd.ShowDialog = Windows.Forms. _
                        DialogResult.OK) Then

                        pd1.PrinterSettings.PrinterName = _
                           pd.PrinterSettings.PrinterName

                        ' Print raises PrintPage repeatedly until HasMorePages is False, so the
                        ' Finally close runs after the last page.
                        pd1.Print()
                    End If
                Finally
                    streamToPrint.Close()
                End Try
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub printlog()
        Dim pProzess As String = "wordpad.exe"


        Try
            fileToPrint = pfad.Path & "\" & SYSAFENDatei1.Text
            ' The path is quoted so spaces survive, and any failure from Process.Start is reported
            ' as WordPad missing.
            Process.Start(pProzess, """" & fileToPrint & """")
        Catch
            MsgBox(pProzess & vbCrLf & " ist nicht installiert!", MsgBoxStyle.Information, "Ausdruck nicht möglich")

        End Try

    End Sub


    ''' <summary>
    ''' Neither box gives "nichts erstellen ?", one box gives its own text, and both give
    ''' "Deckblatt+Log erstellen"; the Logblatt handler yields the same results.
    ''' </summary>
    Private Sub Deckblatt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deckblatt.CheckedChanged
        Schreiben.Text = "nichts erstellen ?"
        If Deckblatt.Checked Then
            Schreiben.Text = "Deckblatt erstellen"
        End If

        If Logblatt.Checked Then
            Schreiben.Text = "Log erstellen"
        End If

        If Deckblatt.Checked Then
            Schreiben.Text = "Deckblatt erstellen"
            If Logblatt.Checked Then
                Schreiben.Text = "Deckblatt+Log erstellen"
            End If
        End If

    End Sub


    Private Sub Logblatt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logblatt.CheckedChanged
        Schreiben.Text = "nichts erstellen ?"
        If Logblatt.Checked Then
            Schreiben.Text = "Log erstellen"
        End If

        If Deckblatt.Checked Then
            Schreiben.Text = "Deckblatt erstellen"
        End If

        If Logblatt.Checked Then
            Schreiben.Text = "Log erstellen"
            If Deckblatt.Checked Then
                Schreiben.Text = "Deckblatt+Log erstellen"
            End If
        End If

    End Sub
End Class
