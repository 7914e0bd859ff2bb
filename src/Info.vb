''' <summary>
''' Has no members of its own; Menue32_Click fills its version label and then shows it.
''' </summary>
Class Info
End Class
