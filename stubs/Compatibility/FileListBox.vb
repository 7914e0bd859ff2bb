' Stands in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility): the file list.
' It lists the files of Path that fit Pattern (";"-separated, case ignored, as on Windows).
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class FileListBox
        Inherits ListBox

        Private folder As String = IO.Directory.GetCurrentDirectory()
        Private patterns As String = "*.*"

        Public Sub New()
            Fill()
        End Sub

        Public Property Path() As String
            Get
                Return folder
            End Get
            Set(ByVal value As String)
                folder = value
                Fill()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return patterns
            End Get
            Set(ByVal value As String)
                patterns = value
                Fill()
            End Set
        End Property

        Public ReadOnly Property FileName() As String
            Get
                If SelectedIndex < 0 Then Return ""
                Return CStr(SelectedItem)
            End Get
        End Property

        Private Sub Fill()
            Items.Clear()
            If Not IO.Directory.Exists(folder) Then Exit Sub
            Dim names As New Collections.Generic.List(Of String)
            ' Every file of the folder is tested, hidden and system files too; the compatibility
            ' FileListBox leaves those out unless its Hidden or System property is set.
            For Each f As String In IO.Directory.GetFiles(folder)
                Dim name As String = IO.Path.GetFileName(f)
                For Each p As String In patterns.Split(";"c)
                    p = LCase(Trim(p))
                    If p = "*.*" Then p = "*"
                    If p <> "" AndAlso LCase(name) Like p Then
                        names.Add(name)
                        Exit For
                    End If
                Next
            Next
            names.Sort(StringComparer.OrdinalIgnoreCase)
            Items.AddRange(names.ToArray())
        End Sub

    End Class

End Namespace
