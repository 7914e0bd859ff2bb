''' <summary>
''' Checks the program's start: the main window title, reading the country table EU_COUNTRY.TXT from
''' the program folder, and the message when that table is gone. It also checks that Ctrl+X ends a
''' separately started program. That last test finds the new window with xdotool by its exact start
''' title, comparing against the windows open before the start.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensAndReadsTheCountryTable()
        Assert.StartsWith("SYSAFEN Log", Read(Function() F.Text))
        OpenLog(NewLogFolder(), "DL1ABC.edi")
        ' After the log is opened, the first four country boxes hold DL, G, OE and OK.
        Assert.Equal("DL G OE OK", Read(Function() String.Join(" ", F.SYSAFENLand(0).Text, F.SYSAFENLand(1).Text, F.SYSAFENLand(2).Text, F.SYSAFENLand(3).Text)))
    End Sub

    <Fact>
    Public Sub MissingCountryTableIsReported()
        Dim table As String = Path.Combine(ProgramFolder, "EU_COUNTRY.TXT")
        ' The table is renamed rather than deleted, and is moved back in Finally so later tests
        ' find it.
        IO.File.Move(table, table & ".weg")
        Try
            Dim second As TelviRel.SYSAFENForm = Nothing
            Dim boxes As List(Of String) = Run(Sub()
                                                   ' A second main window is built and shown so its
                                                   ' start runs again without the table; the one
                                                   ' message box this raises is collected.
                                                   second = New TelviRel.SYSAFENForm()
                                                   second.Show()
                                               End Sub)
            Run(Sub() second.Close())
            Assert.Equal({"EU_COUNTRY.TXT nicht vorhanden!"}, boxes)
        Finally
            IO.File.Move(table & ".weg", table)
        End Try
    End Sub

    <Fact>
    Public Sub EndeClosesTheProgram()
        Dim before As String() = MainWindows()
        ' The program runs in its own mono process, so ending it leaves the test's window
        ' untouched.
        Dim program As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(ProgramFolder, "TelviRel.exe") & """") With {.UseShellExecute = False})
        Try
            Dim window As String = Nothing
            ' Waits up to 300 × 100 ms = 30 s for a window with the start title that was not there
            ' before.
            For n As Integer = 1 To 300
                window = MainWindows().Except(before).FirstOrDefault()
                If window IsNot Nothing Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.NotNull(window)
            For n As Integer = 1 To 10
                ' Ctrl+X is sent up to ten times, each followed by up to 2 s for the program to
                ' exit, so about 20 s in all.
                Process.Start("xdotool", "key --window " & window & " ctrl+x").WaitForExit()
                If program.WaitForExit(2000) Then Exit For
            Next
            Assert.True(program.HasExited, "the program did not end")
        Finally
            ' A program that is still running is killed so it does not outlive the test.
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    ''' <summary>The X windows titled as the main window is at its start.</summary>
    Private Shared Function MainWindows() As String()
        ' The anchored pattern matches only the exact start title, so a window showing a loaded
        ' log's longer title is not found.
        Dim search As Process = Process.Start(New ProcessStartInfo("xdotool", "search --onlyvisible --name ""^SYSAFEN Log$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' xdotool prints one window id per line; the empty entry after the last line break is
        ' dropped.
        Dim found As String() = search.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        search.WaitForExit()
        Return found
    End Function
End Class
