' Stands in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility): the folder list.
' It lists the chain of folders from the root down to Path, then Path's subfolders.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' Setting Path rebuilds the rows: parent folders down to Path, indented two spaces per level,
    ''' then Path's subfolders sorted. Path is selected and Change raised. Double-clicking a row
    ''' makes it Path.
    ''' </summary>
    Public Class DirListBox
        Inherits ListBox

        Private current As String
        Private ReadOnly folders As New Collections.Generic.List(Of String)

        Public Event Change(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub New()
            Path = IO.Directory.GetCurrentDirectory()
        End Sub

        Public Property Path() As String
            Get
                Return current
            End Get
            Set(ByVal value As String)
                value = IO.Path.GetFullPath(value)
                If Not IO.Directory.Exists(value) Then Throw New IO.DirectoryNotFoundException(value)
                current = value
                folders.Clear()
                Items.Clear()
                Dim chain As New Collections.Generic.List(Of String)
                Dim d As IO.DirectoryInfo = New IO.DirectoryInfo(value)
                Do While d IsNot Nothing
                    chain.Insert(0, d.FullName)
                    d = d.Parent
                Loop
                For level As Integer = 0 To chain.Count - 1
                    Add(chain(level), level)
                Next
                Dim subs As String() = IO.Directory.GetDirectories(value)
                Array.Sort(subs, StringComparer.OrdinalIgnoreCase)
                For Each s As String In subs
                    Add(s, chain.Count)
                Next
                SelectedIndex = chain.Count - 1
                RaiseEvent Change(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub Add(ByVal folder As String, ByVal level As Integer)
            Dim name As String = IO.Path.GetFileName(folder)
            If name = "" Then name = folder
            folders.Add(folder)
            Items.Add(New String(" "c, 2 * level) & name)
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If SelectedIndex >= 0 Then Path = folders(SelectedIndex)
        End Sub

    End Class

End Namespace
