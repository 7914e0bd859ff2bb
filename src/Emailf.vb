''' <summary>
''' Loads and saves mail settings for the entry named in SYSAFENForm.db_call1, kept in a ".SYSAFEN"
''' file in the application directory. Load reads a header line, one semicolon-joined mail line and
''' eleven further values, then splits the mail line into the text boxes and decrypts the password.
''' Saving rebuilds that mail line from the boxes and rewrites the file with the header and eleven
''' values kept since Load.
''' </summary>
Class Emailf
    Dim konstdatei As String
    Dim vorspann As String
    Dim maildaten As String
    Dim konst(10) As String
    Dim SYSAFENCallD As String
    Private Sub Emailf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim abser As String
        Dim empfaenger As String
        Dim mailtext As String
        ' Copies db_call1 up to its first space, at most 12 characters; for "AB12  X" the result
        ' is "AB12".
        SYSAFENCallD = ""
        vorspann = ""
        maildaten = ""
        Dim ok As Boolean
        Dim I As Integer
        I = 1

        Do
            If Mid(SYSAFENForm.db_call1, I, 1) = " " Then Exit Do
            SYSAFENCallD = SYSAFENCallD & Mid(SYSAFENForm.db_call1, I, 1)
            I = I + 1
        Loop While I <= 12
        ' With an empty name no file is read and every box stays blank.
        If Len(SYSAFENCallD) = 0 Then

        Else
            ' Save builds this same path, so both handlers reach the same file.
            konstdatei = My.Application.Info.DirectoryPath & "\" & SYSAFENCallD & ".SYSAFEN"

            ' Dir returns an empty string when the file does not exist.
            ok = Dir(konstdatei) <> ""
            Try
                If ok Then
                    FileOpen(4, konstdatei, OpenMode.Input)
                    Input(4, vorspann)
                    Input(4, maildaten)
                    ' These eleven values are not shown in the form; speichern_Click writes them
                    ' back unchanged.
                    For I = 0 To 10
                        Input(4, konst(I))
                    Next
                End If
            Finally
                FileClose(4)
            End Try
            ' The first six fields end at a semicolon, so only the last field may contain one.
            I = 1
            abser = ""
            Do While I <= Len(maildaten) AndAlso Mid(maildaten, I, 1) <> ";"
                abser = abser & Mid(maildaten, I, 1)
                I = I + 1
            Loop
            ' Steps past the semicolon that ended the previous field.
            I = I + 1
            empfaenger = ""
            Do While I <= Len(maildaten) AndAlso Mid(maildaten, I, 1) <> ";"
                empfaenger = empfaenger & Mid(maildaten, I, 1)
                I = I + 1
            Loop
            I = I + 1
            mailtext = ""
            Do While I <= Len(maildaten) AndAlso Mid(maildaten, I, 1) <> ";"
                mailtext = mailtext & Mid(maildaten, I, 1)
                I = I + 1
            Loop
            I = I + 1
            Dim host As String
            Dim user As String
            Dim pwd1 As String
            Dim textz As String
            host = ""
            Do While I <= Len(maildaten) AndAlso Mid(maildaten, I, 1) <> ";"
                host = host & Mid(maildaten, I, 1)
                I = I + 1
            Loop
            I = I + 1
            user = ""
            Do While I <= Len(maildaten) AndAlso Mid(maildaten, I, 1) <> ";"
                user = user & Mid(maildaten, I, 1)
                I = I + 1
            Loop
            I = I + 1
            pwd1 = ""
            Do While I <= Len(maildaten) AndAlso Mid(maildaten, I, 1) <> ";"
                pwd1 = pwd1 & Mid(maildaten, I, 1)
                I = I + 1
            Loop
            I = I + 1
            textz = ""

            ' The last field takes everything left, so "a;b;c;h;u;p;x;y" gives the text "x;y".
            Do While I <= Len(maildaten)
                textz = textz & Mid(maildaten, I, 1)
                I = I + 1
            Loop

            Dim mycrypt3 As New Simple3Des("B#B*T!")
            Dim clear As String = ""
            ' An empty stored password is not decrypted and leaves the box empty.
            If pwd1 <> "" Then clear = mycrypt3.DecryptData(pwd1)


            absmail.Text = abser
            empfmail.Text = empfaenger
            betrmail.Text = mailtext
            hostmail.Text = host
            usermail.Text = user
            pwdmail.Text = clear
            textmail.Text = textz
        End If
    End Sub

    Private Sub speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles speichern.Click
        SYSAFENCallD = ""
        Dim I As Integer
        I = 1

        ' Same name extraction as in Load, so the save goes to the file that was read.
        Do
            If Mid(SYSAFENForm.db_call1, I, 1) = " " Then Exit Do
            SYSAFENCallD = SYSAFENCallD & Mid(SYSAFENForm.db_call1, I, 1)
            I = I + 1
        Loop While I <= 12
        Dim abser As String
        Dim empfaenger As String
        Dim betreff As String
        Dim host As String
        Dim user As String
        Dim pwd1 As String
        Dim textz As String
        abser = absmail.Text
        empfaenger = empfmail.Text
        betreff = betrmail.Text
        host = hostmail.Text
        user = usermail.Text
        pwd1 = pwdmail.Text
        textz = textmail.Text
        Dim mycrypt3 As New Simple3Des("B#B*T!")
        ' Stored encrypted; Load reverses this with DecryptData and the same key.
        pwd1 = mycrypt3.EncryptData(pwd1)
        ' Field order must match the parsing order in Emailf_Load.
        maildaten = abser & ";" & empfaenger & ";" & betreff & ";" & host & ";" & user & ";" & pwd1 & ";" & textz

        Dim ok As Boolean
        Dim konstdatei As String

        ok = Len(SYSAFENCallD) = 0
        ' Without a name the form stays open and nothing is written.
        If ok Then Exit Sub
        konstdatei = My.Application.Info.DirectoryPath & "\" & SYSAFENCallD & ".SYSAFEN"
        ok = Dir(konstdatei) <> ""
        ' Only an existing file is rewritten; none is created here.
        If ok Then
            ' Output mode empties the file first; WriteLine writes quoted strings that Input reads
            ' back.
            FileOpen(4, konstdatei, OpenMode.Output)
            WriteLine(4, vorspann)
            WriteLine(4, maildaten)
            For I = 0 To 10
                WriteLine(4, konst(I))
            Next
        End If
        FileClose(4)
        ' The form closes after a save, whether or not a file was written.
        Close()
    End Sub
End Class
