Partial Public Class SYSAFENForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' textdatei pads this text to 37 characters in place, and konstlesen loads it from the section
    ''' record, skipping the letter and the space after it.
    ''' </summary>
    Public WithEvents BBTQTH As System.Windows.Forms.TextBox
    Public WithEvents BBTDOK As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Printed on the cover sheet and in every page header that kopf writes.
    ''' </summary>
    Public WithEvents SYSAFENCall As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Choosing a drive moves pfad to it, and a drive that fails shows a message instead.
    ''' </summary>
    Public WithEvents drive As Compatibility.VB6.DriveListBox
    ''' <summary>
    ''' Folder of the written text file and of the attached log; each change is passed on to datei.
    ''' </summary>
    Public WithEvents pfad As Compatibility.VB6.DirListBox
    Public WithEvents datei As Compatibility.VB6.FileListBox
    Public WithEvents Antcode As System.Windows.Forms.Label
    Public WithEvents Telefoninfo As System.Windows.Forms.Label
    Public WithEvents Telefon As System.Windows.Forms.Label
    Public WithEvents Laenderanz As System.Windows.Forms.Label
    Public WithEvents Land As System.Windows.Forms.Label
    Public WithEvents SSBFM As System.Windows.Forms.Label
    Public WithEvents ODXL As System.Windows.Forms.Label
    Public WithEvents ODXkm As System.Windows.Forms.Label
    Public WithEvents OdxC As System.Windows.Forms.Label
    Public WithEvents Sektion As System.Windows.Forms.Label
    Public WithEvents lkg2 As System.Windows.Forms.Label
    Public WithEvents lkg1 As System.Windows.Forms.Label
    Public WithEvents Ant As System.Windows.Forms.Label
    Public WithEvents HighFreq As System.Windows.Forms.Label
    Public WithEvents JaNein As System.Windows.Forms.Label
    Public WithEvents Kombi As System.Windows.Forms.Label
    Public WithEvents QTH As System.Windows.Forms.Label
    Public WithEvents DOK As System.Windows.Forms.Label
    Public WithEvents call_Renamed As System.Windows.Forms.Label
    Public WithEvents Kopf1 As System.Windows.Forms.Label
    ''' <summary>
    ''' countrys fills these entries from index 0, at most seven, and loeschen hides entries 1 to 6.
    ''' </summary>
    Public WithEvents SYSAFENLand As Compatibility.VB6.TextBoxArray
    Public WithEvents RALNOFEN As Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents Menue1 As Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents Menue2 As Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents Menue3 As Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents bergtag As Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents nix As Compatibility.VB6.ToolStripMenuItemArray
    ''' <summary>
    ''' Indexes 0 to 2 hold weights, and rkg_Leave writes their sum into index 3.
    ''' </summary>
    Public WithEvents rkg As Compatibility.VB6.TextBoxArray
    ''' <summary>
    ''' Three weight descriptions, padded to 29 characters when they are saved and printed.
    ''' </summary>
    Public WithEvents tkg As Compatibility.VB6.TextBoxArray
End Class
