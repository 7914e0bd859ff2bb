<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SYSAFENForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Releases the designer's component container only on an explicit Dispose (Disposing = True),
    ''' because other managed objects must not be touched from the finalizer path; the Nothing check
    ''' covers a form that never created the container.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base Form call runs on both paths, so the form's own window resources are released
        ' even when the container is absent or Disposing is False.
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' Container that Dispose above empties; it can still be Nothing when Dispose runs, which is
    ''' why that method checks it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents means any handler bound with Handles to one of these fields is unhooked from the
    ''' old control and hooked to the new one whenever the field is reassigned.
    ''' </summary>
    Public WithEvents dateierw As System.Windows.Forms.TextBox
    Public WithEvents SYSAFENTelefon As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Seven numbered boxes, _SYSAFENLand_0 to _SYSAFENLand_6, are declared from here on.
    ''' </summary>
    Public WithEvents _SYSAFENLand_6 As System.Windows.Forms.TextBox
    Public WithEvents _SYSAFENLand_5 As System.Windows.Forms.TextBox
    Public WithEvents _SYSAFENLand_4 As System.Windows.Forms.TextBox
    Public WithEvents _SYSAFENLand_3 As System.Windows.Forms.TextBox
    Public WithEvents _SYSAFENLand_2 As System.Windows.Forms.TextBox
    Public WithEvents _SYSAFENLand_1 As System.Windows.Forms.TextBox
    Public WithEvents _SYSAFENLand_0 As System.Windows.Forms.TextBox
    Public WithEvents Drucken As System.Windows.Forms.Button
    Public WithEvents SYSAFENSekt1 As System.Windows.Forms.TextBox
    Public WithEvents BBTODXLoc As System.Windows.Forms.TextBox
    Public WithEvents Anzeigen As System.Windows.Forms.Button
    Public WithEvents BBTODXkm As System.Windows.Forms.TextBox
    Public WithEvents BBTODXCall As System.Windows.Forms.TextBox
    Public WithEvents Schreiben As System.Windows.Forms.Button
    Public WithEvents SYSAFENSekt As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Four _rkg boxes (indexes 0 to 3) but only three _tkg boxes (0 to 2) are declared.
    ''' </summary>
    Public WithEvents _rkg_3 As System.Windows.Forms.TextBox
    Public WithEvents _rkg_2 As System.Windows.Forms.TextBox
    Public WithEvents _tkg_2 As System.Windows.Forms.TextBox
    Public WithEvents _rkg_1 As System.Windows.Forms.TextBox
    Public WithEvents _tkg_1 As System.Windows.Forms.TextBox
    Public WithEvents _rkg_0 As System.Windows.Forms.TextBox
    Public WithEvents _tkg_0 As System.Windows.Forms.TextBox
    Public WithEvents SYSAFENAnt As System.Windows.Forms.TextBox
    Public WithEvents BBTHFreq As System.Windows.Forms.TextBox
    Public WithEvents SYSAFENKombi As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents SYSAFENDatei1 As System.Windows.Forms.Label
    Friend WithEvents SYSAFENDatei0 As System.Windows.Forms.Label
    Friend WithEvents T_Darc As System.Windows.Forms.Label
    Friend WithEvents T_SYSAFEN As System.Windows.Forms.Label
    Friend WithEvents Email As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Emaildat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Emailsend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menue13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tkg3 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Logblatt As System.Windows.Forms.CheckBox
    Friend WithEvents Deckblatt As System.Windows.Forms.CheckBox

#End Region

#Region "Deklarationen"
    Private versionstr As String = "Version 3.0.8-080323"
    Private contest32 As String

    'Datenbankdeklarationen
    Private db_rx As String
    Private db_tx As String
    Private db_str As String
    Private db_call As String
    Friend db_call1 As String
    Private db_dok As String
    Private db_wg As String
    Private db_z1 As String
    Private db_name As String
    Private db_ort As String
    Private db_pw As String
    Private db_est As String
    Private db_anz As String
    Private db_pkt As String
    Private db_loc As String
    Private db_anth As String
    Private db_ant As String
    Private db_antNN As String
    Private db_la As String
    Private db_pktges As String
    Private db_odx As String
    Private db_datei As String
    Private bbtdatum As String ' Datum des Contests, TT.MM.JJJJ
    Private db_contest As String

    Private SYSAFENCallR As String
    Private SYSAFENDateiL As String
    Private zeile As String
    Private SYSAFENHeader As String
    Private bbtin As String
    Private bbtout As String
    Private bbtdateiout As String
    Private log As String
    Private konstdatei As String
    Private vorspann As String
    Private maildaten As String
    ''' <summary>
    ''' VB array bounds are upper indexes, so Konst(10) holds 11 strings, Konst(0) through
    ''' Konst(10), all Nothing until assigned.
    ''' </summary>
    Private Konst(10) As String
    Private asatz() As String
    ''' <summary>
    ''' Unlike older VB, the As String at the end types every name in the list, so aufk1 to aufk4
    ''' are all String.
    ''' </summary>
    Private aufk1, aufk2, aufk3, aufk4 As String
    Private auft1, auft2, auft3 As String
    Private kg3 As Double
    ''' <summary>
    ''' These loop counters are class fields, not locals, so every method that uses them shares one
    ''' value; a method that calls another which also uses i will find i changed on return.
    ''' </summary>
    Private i, i1, i2, j As Integer


    'Laenderliste
    Private laender(300, 2) As String
    Private laender1(10) As String

    Private Abs As String
    Private Empf As String
    Private Betr As String
    Private Inh As String
    Private Host As String
    Private User As String
    Private Pwd As String
    Private db_name1 As String
    Private versionb As Boolean

    ''' <summary>
    ''' The HtmlHelpA alias selects the ANSI entry point, so the String argument is marshalled as
    ''' ANSI text and the window handle is passed as a 32-bit Integer.
    ''' </summary>
    Private Declare Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" ( _
          ByVal hwndCaller As Integer, _
          ByVal pszFile As String, _
          ByVal uCommand As Integer, _
          ByVal dwData As Integer _
        ) As Integer

    ''' <summary>
    ''' The Short constant 0 widens to Integer when it is passed as the uCommand argument.
    ''' </summary>
    Private Const HH_DISPLAY_TOPIC As Short = &H0S

    Private printFont As System.Drawing.Font
    ''' <summary>
    ''' Held as fields so the font, reader and file name persist between separate method calls
    ''' instead of ending with one call.
    ''' </summary>
    Private streamToPrint As System.IO.StreamReader
    Private fileToPrint As String
    ''' <summary>
    ''' Both counters start at 0 until code assigns them.
    ''' </summary>
    Private LSeite As Integer
    Private LZeile As Integer

#End Region


    ''' <summary>
    ''' These Doubles start at 0.
    ''' </summary>
    Private km As Double
    Private kmzwisu As Double
    Private kmsu As Double

End Class
