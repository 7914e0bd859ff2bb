Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Tests the email part: saving the mail data of the Emailf window into the station file with the
''' password encrypted, and sending the written entry through a local SMTP server that Receive plays
''' for one session. Each test starts without a station file and opens a log, which writes one; it
''' may then fill the email window with SaveMailData before Schreiben writes the entry. Message
''' boxes raised by a step are collected by Run, and in one case answered by a callback.
''' </summary>
Public Class MailTests
    Public Sub New()
        ' A station file left by an earlier test would hold mail data, so it is removed so each
        ' test starts without any.
        If IO.File.Exists(StationFile) Then IO.File.Delete(StationFile)
    End Sub

    ''' <summary>Fills and saves the email window of the main window's log.</summary>
    Private Shared Sub SaveMailData()
        Run(Sub() F.Emaildat.PerformClick())
        Run(Sub()
                Dim mail As TelviRel.Emailf = TelviRel.My.MyProject.Forms.Emailf
                mail.absmail.Text = "dl1abc@example.org"
                mail.empfmail.Text = "entries@contest.example"
                mail.betrmail.Text = "SYSAFEN Sommer"
                mail.hostmail.Text = "localhost"
                mail.usermail.Text = "dl1abc"
                mail.pwdmail.Text = "geheim"
                mail.textmail.Text = "Anbei mein Log"
                mail.speichern.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub EmailDatenAreSavedInTheStationFileWithThePasswordEncrypted()
        OpenLog(NewLogFolder(), "DL1ABC.edi")
        SaveMailData()
        ' The second line of the station file holds the mail data in quotes, joined by ;: sender,
        ' recipient, subject, host, user, encrypted password and text.
        Dim line As String = IO.File.ReadAllLines(StationFile)(1)
        Assert.StartsWith("""dl1abc@example.org;entries@contest.example;SYSAFEN Sommer;localhost;dl1abc;", line)
        Assert.EndsWith(";Anbei mein Log""", line)
        ' The password is stored only encrypted, so its plain text must not appear in the line.
        Assert.DoesNotContain("geheim", line)

        Run(Sub() F.Emaildat.PerformClick())
        Dim shown As String() = Read(Function() {TelviRel.My.MyProject.Forms.Emailf.hostmail.Text, TelviRel.My.MyProject.Forms.Emailf.pwdmail.Text})
        Run(Sub() TelviRel.My.MyProject.Forms.Emailf.Close())
        ' Opening the window again decrypts the stored password, so the field shows geheim once
        ' more.
        Assert.Equal({"localhost", "geheim"}, shown)
    End Sub

    <Fact>
    Public Sub EmailSendenDeliversTheEntryWithBothAttachments()
        OpenLog(NewLogFolder(), "DL1ABC.edi")
        SaveMailData()
        Run(Sub() F.Schreiben.PerformClick())
        ' The server listens on loopback port 25, the standard SMTP port, matching the saved host
        ' localhost.
        Dim server As New TcpListener(IPAddress.Loopback, 25)
        server.Start()
        Try
            ' The session runs on another task because AcceptTcpClient blocks until the program
            ' connects.
            Dim session As Task(Of String) = Task.Run(Function() Receive(server))
            Dim shown As String = Nothing
            Assert.Single(Run(Sub() F.Emailsend.PerformClick(),
                              Function(box)
                                  ' The message box text is read through reflection from its
                                  ' non-public msgbox_text field; returning OK closes the box.
                                  shown = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                  Return DialogResult.OK
                              End Function))
            Assert.StartsWith("Mail incl. DL1ABC_2608_A.TXT DL1ABCL.txt an entries@contest.example", shown)
            Run(Sub() F.Schreiben.PerformClick())
            ' Result waits until the session ends with QUIT or the connection closes.
            Dim mail As String = session.Result
            ' The credentials arrive as dl1abc and geheim on two lines whichever way the program
            ' logs in: PLAIN sends NUL, dl1abc, NUL, geheim, which decode turns into line feeds
            ' and trims at the front.
            For Each part As String In {"MAIL FROM:<dl1abc@example.org>", "RCPT TO:<entries@contest.example>", "dl1abc" & vbLf & "geheim",
                                        "Subject: SYSAFEN Sommer", "Anbei mein Log", "DL1ABC_2608_A.TXT", "DL1ABCL.txt"}
                Assert.Contains(part, mail)
            Next
        Finally
            ' Stopping the listener in Finally frees port 25 even when an assertion fails.
            server.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub EmailSendenWithoutMailDataSaysSo()
        Dim folder As String = NewLogFolder()
        OpenLog(folder, "DL1ABC.edi")
        Dim lines As String() = IO.File.ReadAllLines(StationFile)
        ' The mail line is replaced by an empty quoted field, and the log is opened again so the
        ' program reads a station file without mail data.
        lines(1) = """"""
        IO.File.WriteAllLines(StationFile, lines)
        OpenLog(folder, "DL1ABC.edi")
        Run(Sub() F.Schreiben.PerformClick())
        ' Sending is refused with exactly one message box.
        Assert.Single(Run(Sub() F.Emailsend.PerformClick()))
        Run(Sub() F.Schreiben.PerformClick())
    End Sub

    ''' <summary>
    ''' A mail server for one session on this machine: it takes AUTH LOGIN or PLAIN and returns what
    ''' it was sent, with the credentials decoded, one line each.
    ''' </summary>
    Private Shared Function Receive(ByVal server As TcpListener) As String
        ' Only one client is accepted; everything it sent is returned when it quits or
        ' disconnects.
        Using client As TcpClient = server.AcceptTcpClient()
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream)
            ' Replies end in CR LF as SMTP requires, and AutoFlush sends each reply at once
            ' because the client waits for it.
            Dim writer As New StreamWriter(stream) With {.NewLine = vbCrLf, .AutoFlush = True}
            Dim decode As Func(Of String, String) = Function(s) Text.Encoding.UTF8.GetString(Convert.FromBase64String(s)).Replace(ChrW(0), vbLf).TrimStart()
            Dim seen As New Text.StringBuilder()
            writer.WriteLine("220 localhost")
            Do
                Dim line As String = reader.ReadLine()
                If line Is Nothing Then Exit Do
                seen.Append(line).Append(vbLf)
                Dim words As String() = line.Split(" "c)
                ' Commands are matched on their first word without regard to case; each received
                ' line is kept before it is answered.
                Select Case words(0).ToUpperInvariant()
                    Case "EHLO"
                        ' A two-line EHLO reply whose last line offers AUTH LOGIN and PLAIN.
                        writer.WriteLine("250-localhost" & vbCrLf & "250 AUTH LOGIN PLAIN")
                    Case "AUTH"
                        If words(1).ToUpperInvariant() = "PLAIN" Then
                            ' PLAIN carries both credentials Base64-encoded in the same line,
                            ' separated by NUL characters.
                            seen.Append(decode(words(2))).Append(vbLf)
                        Else
                            ' LOGIN asks in two steps, each answered by one Base64 line: the user
                            ' first, then the password.
                            writer.WriteLine("334 VXNlcm5hbWU6")
                            seen.Append(decode(reader.ReadLine())).Append(vbLf)
                            writer.WriteLine("334 UGFzc3dvcmQ6")
                            seen.Append(decode(reader.ReadLine())).Append(vbLf)
                        End If
                        writer.WriteLine("235 ok")
                    Case "DATA"
                        writer.WriteLine("354 go on")
                        line = reader.ReadLine()
                        ' Mail lines are kept until the lone dot that ends DATA; the dot itself is
                        ' not stored.
                        Do Until line Is Nothing OrElse line = "."
                            seen.Append(line).Append(vbLf)
                            line = reader.ReadLine()
                        Loop
                        writer.WriteLine("250 ok")
                    Case "QUIT"
                        writer.WriteLine("221 bye")
                        Exit Do
                    Case Else
                        ' MAIL FROM, RCPT TO and any other command just get 250 and show up only
                        ' in the line log.
                        writer.WriteLine("250 ok")
                End Select
            Loop
            Return seen.ToString()
        End Using
    End Function
End Class
