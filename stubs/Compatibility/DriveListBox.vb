' Stands in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility): the drive list.
' The drives of this machine are its mount points; the one holding the current folder is chosen.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            Dim here As String = IO.Directory.GetCurrentDirectory()
            Dim best As Integer = -1
            For Each d As IO.DriveInfo In IO.DriveInfo.GetDrives()
                If d.DriveType = IO.DriveType.Fixed OrElse d.DriveType = IO.DriveType.Network Then
                    Dim n As Integer = Items.Add(d.Name)
                    If here.StartsWith(d.Name) AndAlso (best < 0 OrElse Len(d.Name) > Len(Items(best))) Then best = n
                End If
            Next
            If best >= 0 Then SelectedIndex = best
        End Sub

        Public ReadOnly Property Drive() As String
            Get
                Return Text
            End Get
        End Property

    End Class

End Namespace
