Imports System.Threading

''' <summary>
''' Runs the program's forms on one UI thread, as the program does, with the main window as the
''' program's default instance, and closes the modal windows they open.
''' </summary>
Public Module Ui
    Private ReadOnly shown As New ManualResetEvent(False)
    Private main As TelviRel.SYSAFENForm

    ''' <summary>The main window, shown on the UI thread on first use.</summary>
    Public ReadOnly Property F As TelviRel.SYSAFENForm
        Get
            SyncLock shown
                If main Is Nothing Then
                    Dim t As New Thread(Sub()
                                            main = TelviRel.My.MyProject.Forms.SYSAFENForm
                                            main.Show()
                                            shown.Set()
                                            Application.Run()
                                        End Sub)
                    t.SetApartmentState(ApartmentState.STA)
                    t.IsBackground = True
                    t.Start()
                    shown.WaitOne()
                End If
            End SyncLock
            Return main
        End Get
    End Property

    ''' <summary>The program's folder, where it reads its tables and keeps the station files.</summary>
    Public ReadOnly Property ProgramFolder As String = Path.GetDirectoryName(GetType(TelviRel.SYSAFENForm).Assembly.Location)

    ''' <summary>
    ''' Runs action on the UI thread. Each modal window opened meanwhile is passed to reply (on the
    ''' UI thread), whose answer closes it; without reply it is cancelled. Returns their captions.
    ''' </summary>
    Public Function Run(ByVal action As Action, Optional ByVal reply As Func(Of Form, DialogResult) = Nothing) As List(Of String)
        Dim captions As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Dim failure As Exception = Nothing
        Dim done As IAsyncResult = F.BeginInvoke(Sub()
                                                     Try
                                                         action()
                                                     Catch ex As Exception
                                                         failure = ex
                                                     End Try
                                                 End Sub)
        Dim deadline As Date = Now.AddSeconds(60)
        Do Until done.IsCompleted
            If Now > deadline Then Throw New TimeoutException("UI action did not finish")
            Thread.Sleep(50)
            F.Invoke(Sub()
                         For Each w As Form In Application.OpenForms.Cast(Of Form).ToList()
                             If w.Modal AndAlso w.Visible AndAlso handled.Add(w) Then
                                 captions.Add(w.Text)
                                 w.DialogResult = If(reply Is Nothing, DialogResult.Cancel, reply(w))
                             End If
                         Next
                     End Sub)
        Loop
        If failure IsNot Nothing Then Throw New Exception("UI action failed", failure)
        Return captions
    End Function

    ''' <summary>Reads a value on the UI thread.</summary>
    Public Function Read(Of T)(ByVal getter As Func(Of T)) As T
        Return CType(F.Invoke(getter), T)
    End Function

    ''' <summary>Copies the test logs into a new folder and returns it.</summary>
    Public Function NewLogFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "telvirel-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For Each file As String In Directory.GetFiles(Path.Combine(ProgramFolder, "data"))
            IO.File.Copy(file, Path.Combine(folder, Path.GetFileName(file)))
        Next
        Return folder
    End Function

    ''' <summary>
    ''' Chooses folder and file in the main window as a user does and returns the captions of the
    ''' boxes that came up, answered by reply.
    ''' </summary>
    Public Function OpenLog(ByVal folder As String, ByVal name As String, Optional ByVal reply As Func(Of Form, DialogResult) = Nothing) As List(Of String)
        Return Run(Sub()
                       F.pfad.Path = folder
                       F.datei.SelectedIndex = F.datei.Items.IndexOf(name)
                   End Sub, reply)
    End Function
End Module

''' <summary>What the tests do to controls as a user does, and the files and commands they look at.</summary>
Public Module Helpers
    ''' <summary>The station file of the test log's call, beside the program.</summary>
    Public ReadOnly Property StationFile As String = Path.Combine(ProgramFolder, "DL1ABC.SYSAFEN")

    ''' <summary>Raises the control's event (Leave, Click, KeyDown ...) as the control itself does.</summary>
    Public Sub Raise(ByVal c As Control, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        GetType(Control).GetMethod("On" & name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Puts a command of the given name first on PATH that writes its arguments into the file it
    ''' returns, so a test sees what the program hands to an outside program.
    ''' </summary>
    Public Function RecordingCommand(ByVal name As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "telvirel-cmd-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim record As String = Path.Combine(folder, "args")
        Dim script As String = Path.Combine(folder, name)
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "printf '%s\n' ""$@"" > '" & record & "'" & vbLf)
        Process.Start("chmod", "+x '" & script & "'").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return record
    End Function

    ''' <summary>Waits up to ten seconds for a file and returns its text.</summary>
    Public Function WaitForFile(ByVal file As String) As String
        For n As Integer = 1 To 100
            If IO.File.Exists(file) AndAlso New FileInfo(file).Length > 0 Then Return IO.File.ReadAllText(file)
            Threading.Thread.Sleep(100)
        Next
        Throw New FileNotFoundException(file)
    End Function
End Module
