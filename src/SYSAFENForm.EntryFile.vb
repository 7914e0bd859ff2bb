' Writes the contest entry text file for one section: a fixed-width cover sheet filled from the
' db_ fields and form controls, a log listing read from the input file bbtin, or both, as the
' Deckblatt and Logblatt checkboxes select. Output goes through channel 2 and input through
' channel 1. The log part scans to the "[QSORecords" marker, calls kopf() there and at page
' breaks, and prints one row per semicolon record until "[END". The kilometre subtotal kmzwisu and
' running total kmsu are shared state. After writing, the view, mail and print menu items are
' enabled.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class SYSAFENForm
	Inherits System.Windows.Forms.Form
	
	
	Private Sub textdatei()
		Dim teil1, teil2, teil3, gew1, gew2, gew3, gew4 As String
		Dim gewicht As Double
		Dim nrgeg, rsterh, loc, kmtext, dt7 As String
		Dim i, lp As Integer
		
		' Reset before the empty-entry check so a skipped run leaves the subtotal at zero; only
		' the log part adds to it, so with Logblatt unchecked no "Summe" line is printed.
		kmzwisu = 0 'Zwischensumme Kilometer
		
		' With no entry in SYSAFENDatei0 nothing is written and the menu items keep their state.
		If SYSAFENDatei0.Text <> "" Then
			
			Dim FileNam As String 'SYSAFEN-Datei zu Deckblatt-Name
			' The name joins the call, two characters from position 9 and two from position 4 of
			' bbtdatum, and the section letter; if bbtdatum has the form "dd.mm.yyyy" that gives
			' the year's last two digits then the month, e.g. CALL_yymm_A.TXT.
			FileNam = db_call1 & "_" & Mid(bbtdatum, 9, 2) & Mid(bbtdatum, 4, 2) & "_" & SYSAFENSekt.Text & ".TXT"
			
			' bbtout keeps the full path for writing, bbtdateiout only the bare name.
			bbtout = pfad.Path & "\" & FileNam
			bbtdateiout = FileNam
			' Output mode replaces any file of the same name. Channel 2 is freed first, in case an
			' earlier run stopped before closing it.
			FileClose(2)
			FileOpen(2, bbtout, OpenMode.Output)
			
			If Deckblatt.Checked = True Then
				PrintLine(2, "                         DARC/SYSAFEN - VHF - UHF - SHF - CONTEST")
				
				PrintLine(2, "       _____________________________________________________________________________")
				PrintLine(2, "  ")
				PrintLine(2, "       Auswerter:                                     A u s w e r t u n g")
				PrintLine(2, "       ¯¯¯¯¯¯¯¯¯¯                                     vom Teilnehmer angegebene")
				PrintLine(2, "       Log eingegangen am:                            Gesamtkilometerzahl:")
				PrintLine(2, "                          _________________")
				PrintLine(2, "       Poststempel vom   :                                               ")
				PrintLine(2, "                          _________________           |__|__|__|__|__|__|km")
				PrintLine(2, "       Logabgabetermin   :                     ")
				PrintLine(2, "                          _________________    abzügl:|__|__|__|__|__|__|km")
				PrintLine(2, "       Kontroll-Log      :                                               ")
				PrintLine(2, "                          _________________           |__|__|__|__|__|__|km")
				PrintLine(2, "  ")
				PrintLine(2, "       Bemerkung:                             bewertete  Gesamtkilometerzahl  ")
				PrintLine(2, "                 ¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯")
				
				PrintLine(2, "  ")
				PrintLine(2, "       Auswerter:                                                  ")
				PrintLine(2, "                 ¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯           Platz:   |__|__|__|")
				PrintLine(2, "       CALL     :                                          ")
				PrintLine(2, "                 ¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯           Multiplikator: |__|")
				PrintLine(2, "       ausgewertet am    :                   ")
				PrintLine(2, "                                             Gesamtpunktzahl für die gearb. Sektion")
				PrintLine(2, "                          ¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯")
				PrintLine(2, "  ")
				PrintLine(2, "       Unterschrift:                                  |__|__|__|__|__|__|")
				PrintLine(2, "       ____________________________________________________________________________")
				PrintLine(2, "  ")
				PrintLine(2, "       Teilnehmer:")
				PrintLine(2, "       ¯¯¯¯¯¯¯¯¯¯¯")
				
				PrintLine(2, "       " & ContestBez.Text & "  vom  " & bbtdatum & "          SYSAFEN-CALL:  " & SYSAFENCall.Text) 'Contestname&Datum
				
				' Only the letters A to K produce a section line; any other value in SYSAFENSekt
				' leaves it out without notice.
				If SYSAFENSekt.Text = "A" Then PrintLine(2, "       Sektion:   A = 144 MHz  * DARC-Wertungsgruppe: 1")
				If SYSAFENSekt.Text = "B" Then PrintLine(2, "       Sektion:   B = 432 MHz  * DARC-Wertungsgruppe: 3")
				If SYSAFENSekt.Text = "C" Then PrintLine(2, "       Sektion:   C = 1.296 MHz * DARC-Wertungsgruppe: 5")
				If SYSAFENSekt.Text = "D" Then PrintLine(2, "       Sektion:   D = 2.320 MHz * DARC-Wertungsgruppe: 7")
				If SYSAFENSekt.Text = "E" Then PrintLine(2, "       Sektion:   E = 3.400 MHz * DARC-Wertungsgruppe: 9")
				If SYSAFENSekt.Text = "F" Then PrintLine(2, "       Sektion:   F = 5.650 MHz * DARC-Wertungsgruppe: 11")
				If SYSAFENSekt.Text = "G" Then PrintLine(2, "       Sektion:   G = 10 GHz   *  DARC-Wertungsgruppe 13")
				If SYSAFENSekt.Text = "H" Then PrintLine(2, "       Sektion:   H = 24 GHz   *  DARC-Wertungsgruppe 15")
				If SYSAFENSekt.Text = "I" Then PrintLine(2, "       Sektion:   I = 47 GHz   *  DARC-Wertungsgruppe 17")
				If SYSAFENSekt.Text = "J" Then PrintLine(2, "       Sektion:   J = 76 GHz   *  DARC-Wertungsgruppe 19")
				If SYSAFENSekt.Text = "K" Then PrintLine(2, "       Sektion:   K = 122 GHz  *  DARC-Wertungsgruppe 21")
				
				PrintLine(2, "  ")
				PrintLine(2, "       Name:      " & db_name & "               Call:  " & SYSAFENCall.Text)
				PrintLine(2, "       Strasse:   " & db_str & "               DOK :  " & BBTDOK.Text)
				PrintLine(2, "       PLZ Ort:   " & db_ort & "               Tel.:  " & SYSAFENTelefon.Text)
				
				PrintLine(2, "  ")
				' These padding loops write back into the controls and shared db_ strings, so the
				' form shows the padded text afterwards; as they only add spaces, a second run
				' changes nothing. Mid then caps the QTH at 37 characters so the Locator column
				' lines up.
				Do While Len(BBTQTH.Text) < 37
					BBTQTH.Text = BBTQTH.Text & " "
				Loop
				PrintLine(2, "       SYSAFEN-Standort: " & Mid(BBTQTH.Text, 1, 37) & " Locator: " & db_loc)
				
				PrintLine(2, "  ")
				
				Do While Len(db_antNN) < 31
					db_antNN = db_antNN & " "
				Loop
				' "J" prints the height plus a second line with the highest frequency, "N" and
				' empty print "nein", and any other value prints no height line at all.
				If SYSAFENKombi.Text = "J" Then PrintLine(2, "       Höhe m über NN: " & db_antNN & "     Kombistation: ja ")
				If SYSAFENKombi.Text = "N" Then PrintLine(2, "       Höhe m über NN: " & db_antNN & "     Kombistation: nein ")
				If SYSAFENKombi.Text = "" Then PrintLine(2, "       Höhe m über NN: " & db_antNN & "     Kombistation: nein ")
				If SYSAFENKombi.Text = "J" Then PrintLine(2, "                                                           höchste Frequenz: " & BBTHFreq.Text)
				
				PrintLine(2, "  ")
				Do While Len(db_tx) < 20
					db_tx = db_tx & " "
				Loop
				Do While Len(db_rx) < 20
					db_rx = db_rx & " "
				Loop
				Do While Len(db_ant) < 22
					db_ant = db_ant & " "
				Loop
				
				Do While Len(db_est) < 8
					db_est = db_est & " "
				Loop
				teil1 = tkg(0).Text
				teil2 = tkg(1).Text
				teil3 = tkg(2).Text
				
				Do While Len(teil1) < 29
					teil1 = teil1 & " "
				Loop
				
				Do While Len(teil2) < 29
					teil2 = teil2 & " "
				Loop
				
				Do While Len(teil3) < 29
					teil3 = teil3 & " "
				Loop
				
				
				' With Option Strict Off the text converts implicitly; empty or non-numeric input
				' throws and is taken as 0. "#0.00" then gives e.g. 3.5 -> "3.50" and 0 -> "0.00".
				Try
					gewicht = rkg(0).Text
				Catch
					gewicht = 0
				End Try
				
				
				gew1 = Format(gewicht, "#0.00")
				Try
					gewicht = rkg(1).Text
				Catch
					gewicht = 0
				End Try
				gew2 = Format(gewicht, "#0.00")
				Try
					gewicht = rkg(2).Text
				Catch
					gewicht = 0
				End Try
				
				gew3 = Format(gewicht, "#0.00")
				Try
					gewicht = rkg(3).Text
				Catch
					gewicht = 0
				End Try
				' The total weight is the fourth field as typed, not the sum of the three parts.
				gew4 = Format(gewicht, "#0.00")
				
				Do While Len(db_anth) < 20
					db_anth = db_anth & " "
				Loop
				' Cut to 8 characters, then padded to exactly 8, which also changes the visible
				' control text.
				SYSAFENAnt.Text = Mid(SYSAFENAnt.Text, 1, 8)
				
				Do While Len(SYSAFENAnt.Text) < 8
					SYSAFENAnt.Text = SYSAFENAnt.Text & " "
				Loop
				
				Do While Len(db_pktges) < 5
					db_pktges = db_pktges & " "
				Loop
				Do While Len(db_anz) < 5
					db_anz = db_anz & " "
				Loop
				
				
				PrintLine(2, "       ____________________________________________________________________________")
				PrintLine(2, "       Station                                 | Gewichtsaufteilung             kg")
				PrintLine(2, "       ¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯|¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯")
				PrintLine(2, "       TX: " & VB.Left(db_tx, 20) & " Pout: " & db_pw & "W | " & teil1 & gew1)
				PrintLine(2, "       RX: " & VB.Left(db_rx, 20) & " E.St: " & VB.Left(db_est, 8) & " | " & teil2 & gew2)
				
				PrintLine(2, "       Ant: " & VB.Left(db_ant, 20) & "Code: " & VB.Left(SYSAFENAnt.Text, 8) & " | " & teil3 & gew3)
				PrintLine(2, "       m über Grund: " & VB.Left(db_anth, 4) & "                      | Gesamtgewicht                " & gew4)
				
				PrintLine(2, "       ¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯")
				PrintLine(2, "  ")
				
				PrintLine(2, "       Gesamtkilometerzahl:   " & db_pktges & "             km/QSO :   " & db_pkt)
				' db_anz is padded to at least 5 and Right keeps the last 5, so a longer value
				' loses leading characters, while db_pktges above is never cut.
				PrintLine(2, "       Anzahl Verbindungen:   " & VB.Right(db_anz, 5) & "                ODX :   " & db_odx & "  " & BBTODXCall.Text & " in " & BBTODXLoc.Text)
				PrintLine(2, "       Länder Anzahl      :   " & db_la)
				PrintLine(2, "       Länder gearbeitet  :   " & SYSAFENLand(0).Text & " " & SYSAFENLand(1).Text & " " & SYSAFENLand(2).Text & " " & SYSAFENLand(3).Text & " " & SYSAFENLand(4).Text & " " & SYSAFENLand(5).Text & " " & SYSAFENLand(6).Text)
				
				PrintLine(2, "  ")
				' Scans back to the last non-blank character; for an empty or all-blank name the
				' loop ends with i = 0 and db_name1 becomes "".
				For i = Len(db_name) To 1 Step -1
					If Mid(db_name, i, 1) <> " " Then Exit For
				Next i
				db_name1 = VB.Left(db_name, i)
				
				PrintLine(2, "       Ich bestätige die Richtigkeit dieser Angaben:   " & db_name1 & ", " & SYSAFENCallR)
				
			End If
			
			If Logblatt.Checked = True Then
				LSeite = 0 '                                 Umbruchstellen
				
				Try
					' Channel 1 may still be open from an earlier run; closing it first keeps
					' FileOpen from failing on a channel in use.
					FileClose(1) 'Protektionsschalter zu diesem Zeitpukt?
				Catch ex As Exception
				End Try
				' Lines before the marker are skipped and kopf() is called once the record section
				' starts; if the marker never appears, the second loop meets EOF and nothing is
				' listed.
				FileOpen(1, bbtin, OpenMode.Input) 'SYSAFEN Datei bis Pos Callsign
				Do While Not EOF(1)
					zeile = LineInput(1)
					If Mid(zeile, 1, 11) = "[QSORecords" Then
						kopf()
						Exit Do
					End If
				Loop
				Do While Not EOF(1)
					zeile = LineInput(1)
					If Mid(zeile, 1, 4) = "[END" Then Exit Do 'SYSAFEN Datei
					If Len(zeile) <> 0 Then
						' Indices up to 11 are read, so every non-empty record line must have at
						' least 12 semicolon-separated fields.
						Dim tlog(), tdatum, clock, tcall, rstgeg, nrerh As String
						tlog = Split(zeile, ";")
						' tlog(0) is read as six digits in year-month-day order and turned round,
						' "abcdef" becoming "ef.cd.ab"; tlog(1) "hhmm" becomes "hh:mm".
						tdatum = Mid(tlog(0), 5, 2) & "." & Mid(tlog(0), 3, 2) & "." & Mid(tlog(0), 1, 2)
						clock = Mid(tlog(1), 1, 2) & ":" & Mid(tlog(1), 3, 4)
						
						tcall = tlog(2) 'CALL
						' lp holds the length before each added space, so a call of up to 15
						' characters ends exactly 16 long (6 characters -> 16), and a longer one
						' gets a single space.
						Do
							lp = Len(tcall)
							tcall &= " "
						Loop While lp < 15
						rstgeg = tlog(4) 'RST gegeben
						nrgeg = tlog(5) 'lfd. Nr. gegeben
						rsterh = tlog(6) 'RST erhalten
						nrerh = tlog(7) 'lfd. Nr. erhalten
						loc = tlog(9) 'Locator
						km = tlog(10) 'Kilometer
						
						' Leading zeros become spaces to keep a four-wide column: 75 -> "0075" ->
						' "  75"; 0 would blank out entirely and is shown as "  --" instead.
						kmtext = Format(km, "0000")
						For i = 1 To Len(kmtext)
							If Mid(kmtext, i, 1) <> "0" Then Exit For
							If Mid(kmtext, i, 1) = "0" Then Mid(kmtext, i, 1) = " "
						Next i
						If km = 0 Then kmtext = "  --"
						dt7 = tlog(11) 'Datum Eintrag mit anzeigen in Letter zur Kontrolle
						
						' kmsu is not reset in this method, so it keeps adding across calls, while
						' kmzwisu starts from zero each run.
						kmzwisu = kmzwisu + km 'Summierung kmzwisu - Summe Tagessatz wird gedruckt,
						kmsu = kmsu + km 'kmsu - Gesamtpunktesumme wird gedruckt.
						
						PrintLine(2, "        " & tdatum & "  " & clock & "  " & tcall & " " & rstgeg & "  " & nrgeg & "  " & rsterh & "  " & nrerh & "  " & loc & "  " & kmtext)
						
						LZeile = LZeile + 1
						' The test is equality, so kopf() runs only on the line that makes LZeile
						' exactly 49.
						If LZeile = 49 Then kopf() 'EVTL. Var. Anpassen
						
					End If
				Loop 'ENDE
			End If
			
			If kmzwisu <> 0 Then
				' Same blanking with five digits: 1234 -> "01234" -> " 1234".
				kmtext = Format(kmzwisu, "00000")
				For i = 1 To Len(kmtext)
					If Mid(kmtext, i, 1) <> "0" Then Exit For
					If Mid(kmtext, i, 1) = "0" Then Mid(kmtext, i, 1) = " "
				Next i
				PrintLine(2, "                                                            Summe  " & kmtext) 'Tagessumme kmzwisu.000
			End If
			' Both channels are closed whether or not the log part opened channel 1.
			FileClose(1) 'SYSAFEN-Datei
			FileClose(2) 'Output-Datei
			
			' Enabling happens only after a file was written, so the view, mail and print items
			' always have a file behind them.
			Menue11.Enabled = True
			Anzeigen.Enabled = True
			Menue22.Enabled = True
			Emaildat.Enabled = True
			Drucken.Enabled = True
			Menue23.Enabled = True
			Emailsend.Enabled = True
			Menue23.Text = FileNam & " drucken"
			SYSAFENDatei1.ForeColor = Color.Green
		End If
	End Sub
		
End Class
