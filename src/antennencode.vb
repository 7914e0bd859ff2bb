''' <summary>
''' Fills the code combo box with every line of antcode.txt from the application folder and opens it
''' dropped down. Changing the selection updates the button caption. Clicking the button copies six
''' characters of the chosen line into SYSAFENAnt on SYSAFENForm and closes; losing focus also
''' closes.
''' </summary>
Friend Class Antennencode
	Inherits System.Windows.Forms.Form
	
    Public Declare Function Sendmessage Lib "user32" Alias "SendmessageA" (ByVal hwnd As Long, ByVal wMsg As Long, ByVal wParam As Long, ByVal lParam As Long) As Long
	
	Private Sub CodeCommand_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CodeCommand.Click
		
        ' Mid is 1-based, so this takes characters 20–25; shorter lines give shorter or empty
        ' text.
        My.Forms.SYSAFENForm.SYSAFENAnt.Text = Mid(code.Text, 20, 6)
        CodeCommand.Text = Mid(code.Text, 20, 6) & " übernehmen"
		
		Me.Close()
		
	End Sub
	
	
	Private Sub Antennencode_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim path As String

        path = My.Application.Info.DirectoryPath & "\antcode.txt"
        FileOpen(5, path, OpenMode.Input)
        While Not EOF(5)
            code.Items.Add(LineInput(5))
        End While

        ' Index 1 is the second line, so a file with fewer than two lines throws here.
        code.SelectedIndex = 1
        FileClose(5)
        code.DroppedDown = True
		
	End Sub
	
	
	Private Sub Antennencode_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.LostFocus
		
		Me.Close()
		
	End Sub
	
	
	Private Sub code_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles code.SelectedIndexChanged
        CodeCommand.Text = Mid(code.Text, 20, 6) & " in's Log übernehmen?"
		
	End Sub
End Class
