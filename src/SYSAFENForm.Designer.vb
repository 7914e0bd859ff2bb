Option Strict Off
Option Explicit On
Partial Public Class SYSAFENForm
	Inherits System.Windows.Forms.Form


	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SYSAFENForm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.dateierw = New System.Windows.Forms.TextBox
		Me.SYSAFENSekt1 = New System.Windows.Forms.TextBox
		Me.BBTODXkm = New System.Windows.Forms.TextBox
		Me.BBTODXCall = New System.Windows.Forms.TextBox
		Me.SYSAFENKombi = New System.Windows.Forms.TextBox
		Me.SYSAFENTelefon = New System.Windows.Forms.TextBox
		Me._SYSAFENLand_6 = New System.Windows.Forms.TextBox
		Me._SYSAFENLand_5 = New System.Windows.Forms.TextBox
		Me._SYSAFENLand_4 = New System.Windows.Forms.TextBox
		Me._SYSAFENLand_3 = New System.Windows.Forms.TextBox
		Me._SYSAFENLand_2 = New System.Windows.Forms.TextBox
		Me._SYSAFENLand_1 = New System.Windows.Forms.TextBox
		Me._SYSAFENLand_0 = New System.Windows.Forms.TextBox
		Me.Drucken = New System.Windows.Forms.Button
		Me.BBTODXLoc = New System.Windows.Forms.TextBox
		Me.Anzeigen = New System.Windows.Forms.Button
		Me.Schreiben = New System.Windows.Forms.Button
		Me.SYSAFENSekt = New System.Windows.Forms.TextBox
		Me._rkg_3 = New System.Windows.Forms.TextBox
		Me._rkg_2 = New System.Windows.Forms.TextBox
		Me._tkg_2 = New System.Windows.Forms.TextBox
		Me._rkg_1 = New System.Windows.Forms.TextBox
		Me._tkg_1 = New System.Windows.Forms.TextBox
		Me._rkg_0 = New System.Windows.Forms.TextBox
		Me._tkg_0 = New System.Windows.Forms.TextBox
		Me.SYSAFENAnt = New System.Windows.Forms.TextBox
		Me.BBTHFreq = New System.Windows.Forms.TextBox
		Me.BBTQTH = New System.Windows.Forms.TextBox
		Me.BBTDOK = New System.Windows.Forms.TextBox
		Me.SYSAFENCall = New System.Windows.Forms.TextBox
		Me.drive = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
		Me.pfad = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
		Me.datei = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
		Me.Antcode = New System.Windows.Forms.Label
		Me.Telefoninfo = New System.Windows.Forms.Label
		Me.Telefon = New System.Windows.Forms.Label
		Me.Laenderanz = New System.Windows.Forms.Label
		Me.Land = New System.Windows.Forms.Label
		Me.SSBFM = New System.Windows.Forms.Label
		Me.ODXL = New System.Windows.Forms.Label
		Me.ODXkm = New System.Windows.Forms.Label
		Me.OdxC = New System.Windows.Forms.Label
		Me.Sektion = New System.Windows.Forms.Label
		Me.lkg2 = New System.Windows.Forms.Label
		Me.lkg1 = New System.Windows.Forms.Label
		Me.Ant = New System.Windows.Forms.Label
		Me.HighFreq = New System.Windows.Forms.Label
		Me.JaNein = New System.Windows.Forms.Label
		Me.Kombi = New System.Windows.Forms.Label
		Me.QTH = New System.Windows.Forms.Label
		Me.DOK = New System.Windows.Forms.Label
		Me.call_Renamed = New System.Windows.Forms.Label
		Me.Kopf1 = New System.Windows.Forms.Label
		Me.SYSAFENLand = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.RALNOFEN = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
		Me.Menue1 = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
		Me.Menue2 = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
		Me.Menue3 = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
		Me.bergtag = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
		Me.nix = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
		Me.rkg = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.tkg = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me._Menue1_1 = New System.Windows.Forms.ToolStripMenuItem
		Me.Menue11 = New System.Windows.Forms.ToolStripMenuItem
		Me.Menue12 = New System.Windows.Forms.ToolStripMenuItem
		Me.Menue13 = New System.Windows.Forms.ToolStripMenuItem
		Me.Menue14 = New System.Windows.Forms.ToolStripMenuItem
		Me._Menue2_2 = New System.Windows.Forms.ToolStripMenuItem
		Me.Menue21 = New System.Windows.Forms.ToolStripMenuItem
		Me.Menue22 = New System.Windows.Forms.ToolStripMenuItem
		Me.Menue23 = New System.Windows.Forms.ToolStripMenuItem
		Me.Email = New System.Windows.Forms.ToolStripMenuItem
		Me.Emaildat = New System.Windows.Forms.ToolStripMenuItem
		Me.Emailsend = New System.Windows.Forms.ToolStripMenuItem
		Me._Menue3_3 = New System.Windows.Forms.ToolStripMenuItem
		Me.Menue31 = New System.Windows.Forms.ToolStripMenuItem
		Me.Menue32 = New System.Windows.Forms.ToolStripMenuItem
		Me.bergtag1 = New System.Windows.Forms.ToolStripMenuItem
		Me.ralnofen1 = New System.Windows.Forms.ToolStripMenuItem
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
		Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox
		Me.SYSAFENDatei1 = New System.Windows.Forms.Label
		Me.SYSAFENDatei0 = New System.Windows.Forms.Label
		Me.T_Darc = New System.Windows.Forms.Label
		Me.T_SYSAFEN = New System.Windows.Forms.Label
		Me._tkg3 = New System.Windows.Forms.Label
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.Logblatt = New System.Windows.Forms.CheckBox
		Me.Deckblatt = New System.Windows.Forms.CheckBox
		Me.Contestname = New System.Windows.Forms.Label
		Me.ContestBez = New System.Windows.Forms.TextBox
		CType(Me.SYSAFENLand, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RALNOFEN, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Menue1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Menue2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Menue3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.bergtag, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nix, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.rkg, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tkg, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MainMenu1.SuspendLayout()
		Me.SuspendLayout()
		'
		'dateierw
		'
		Me.dateierw.AcceptsReturn = True
		Me.dateierw.BackColor = System.Drawing.Color.WhiteSmoke
		Me.dateierw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.dateierw.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.dateierw.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.dateierw.ForeColor = System.Drawing.SystemColors.WindowText
		Me.dateierw.Location = New System.Drawing.Point(14, 403)
		Me.dateierw.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.dateierw.MaxLength = 0
		Me.dateierw.Name = "dateierw"
		Me.dateierw.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.dateierw.Size = New System.Drawing.Size(169, 20)
		Me.dateierw.TabIndex = 4
		Me.dateierw.TabStop = False
		Me.dateierw.Text = "*.edi"
		Me.ToolTip1.SetToolTip(Me.dateierw, "Anzeige alle Dateien *.*")
		'
		'SYSAFENSekt1
		'
		Me.SYSAFENSekt1.AcceptsReturn = True
		Me.SYSAFENSekt1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.SYSAFENSekt1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.SYSAFENSekt1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SYSAFENSekt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SYSAFENSekt1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SYSAFENSekt1.Location = New System.Drawing.Point(336, 113)
		Me.SYSAFENSekt1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.SYSAFENSekt1.MaxLength = 3
		Me.SYSAFENSekt1.Name = "SYSAFENSekt1"
		Me.SYSAFENSekt1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SYSAFENSekt1.Size = New System.Drawing.Size(26, 14)
		Me.SYSAFENSekt1.TabIndex = 51
		Me.SYSAFENSekt1.TabStop = False
		Me.SYSAFENSekt1.Text = "SSB"
		Me.ToolTip1.SetToolTip(Me.SYSAFENSekt1, "Hier SSB oder FM eingeben")
		Me.SYSAFENSekt1.Visible = False
		'
		'BBTODXkm
		'
		Me.BBTODXkm.AcceptsReturn = True
		Me.BBTODXkm.BackColor = System.Drawing.Color.WhiteSmoke
		Me.BBTODXkm.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.BBTODXkm.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.BBTODXkm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BBTODXkm.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BBTODXkm.Location = New System.Drawing.Point(415, 232)
		Me.BBTODXkm.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.BBTODXkm.MaxLength = 4
		Me.BBTODXkm.Name = "BBTODXkm"
		Me.BBTODXkm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BBTODXkm.Size = New System.Drawing.Size(66, 14)
		Me.BBTODXkm.TabIndex = 13
		Me.BBTODXkm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ToolTip1.SetToolTip(Me.BBTODXkm, "ODX km")
		'
		'BBTODXCall
		'
		Me.BBTODXCall.AcceptsReturn = True
		Me.BBTODXCall.BackColor = System.Drawing.Color.WhiteSmoke
		Me.BBTODXCall.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.BBTODXCall.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.BBTODXCall.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BBTODXCall.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BBTODXCall.Location = New System.Drawing.Point(305, 232)
		Me.BBTODXCall.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.BBTODXCall.MaxLength = 12
		Me.BBTODXCall.Name = "BBTODXCall"
		Me.BBTODXCall.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BBTODXCall.Size = New System.Drawing.Size(98, 14)
		Me.BBTODXCall.TabIndex = 12
		Me.ToolTip1.SetToolTip(Me.BBTODXCall, "Call")
		'
		'SYSAFENKombi
		'
		Me.SYSAFENKombi.AcceptsReturn = True
		Me.SYSAFENKombi.BackColor = System.Drawing.Color.WhiteSmoke
		Me.SYSAFENKombi.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.SYSAFENKombi.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SYSAFENKombi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SYSAFENKombi.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SYSAFENKombi.Location = New System.Drawing.Point(305, 159)
		Me.SYSAFENKombi.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.SYSAFENKombi.MaxLength = 1
		Me.SYSAFENKombi.Name = "SYSAFENKombi"
		Me.SYSAFENKombi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SYSAFENKombi.Size = New System.Drawing.Size(18, 14)
		Me.SYSAFENKombi.TabIndex = 9
		Me.ToolTip1.SetToolTip(Me.SYSAFENKombi, "Nur Eingabe J oder N möglich")
		'
		'SYSAFENTelefon
		'
		Me.SYSAFENTelefon.AcceptsReturn = True
		Me.SYSAFENTelefon.BackColor = System.Drawing.Color.WhiteSmoke
		Me.SYSAFENTelefon.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.SYSAFENTelefon.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SYSAFENTelefon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SYSAFENTelefon.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SYSAFENTelefon.Location = New System.Drawing.Point(305, 430)
		Me.SYSAFENTelefon.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.SYSAFENTelefon.MaxLength = 0
		Me.SYSAFENTelefon.Name = "SYSAFENTelefon"
		Me.SYSAFENTelefon.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SYSAFENTelefon.Size = New System.Drawing.Size(120, 14)
		Me.SYSAFENTelefon.TabIndex = 29
		'
		'_SYSAFENLand_6
		'
		Me._SYSAFENLand_6.AcceptsReturn = True
		Me._SYSAFENLand_6.BackColor = System.Drawing.Color.WhiteSmoke
		Me._SYSAFENLand_6.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._SYSAFENLand_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._SYSAFENLand_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._SYSAFENLand_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SYSAFENLand.SetIndex(Me._SYSAFENLand_6, CType(6, Short))
		Me._SYSAFENLand_6.Location = New System.Drawing.Point(551, 278)
		Me._SYSAFENLand_6.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._SYSAFENLand_6.MaxLength = 3
		Me._SYSAFENLand_6.Name = "_SYSAFENLand_6"
		Me._SYSAFENLand_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._SYSAFENLand_6.Size = New System.Drawing.Size(38, 14)
		Me._SYSAFENLand_6.TabIndex = 21
		Me._SYSAFENLand_6.Visible = False
		'
		'_SYSAFENLand_5
		'
		Me._SYSAFENLand_5.AcceptsReturn = True
		Me._SYSAFENLand_5.BackColor = System.Drawing.Color.WhiteSmoke
		Me._SYSAFENLand_5.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._SYSAFENLand_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._SYSAFENLand_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._SYSAFENLand_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SYSAFENLand.SetIndex(Me._SYSAFENLand_5, CType(5, Short))
		Me._SYSAFENLand_5.Location = New System.Drawing.Point(510, 278)
		Me._SYSAFENLand_5.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._SYSAFENLand_5.MaxLength = 3
		Me._SYSAFENLand_5.Name = "_SYSAFENLand_5"
		Me._SYSAFENLand_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._SYSAFENLand_5.Size = New System.Drawing.Size(38, 14)
		Me._SYSAFENLand_5.TabIndex = 20
		Me._SYSAFENLand_5.Visible = False
		'
		'_SYSAFENLand_4
		'
		Me._SYSAFENLand_4.AcceptsReturn = True
		Me._SYSAFENLand_4.BackColor = System.Drawing.Color.WhiteSmoke
		Me._SYSAFENLand_4.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._SYSAFENLand_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._SYSAFENLand_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._SYSAFENLand_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SYSAFENLand.SetIndex(Me._SYSAFENLand_4, CType(4, Short))
		Me._SYSAFENLand_4.Location = New System.Drawing.Point(469, 278)
		Me._SYSAFENLand_4.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._SYSAFENLand_4.MaxLength = 3
		Me._SYSAFENLand_4.Name = "_SYSAFENLand_4"
		Me._SYSAFENLand_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._SYSAFENLand_4.Size = New System.Drawing.Size(38, 14)
		Me._SYSAFENLand_4.TabIndex = 19
		Me._SYSAFENLand_4.Visible = False
		'
		'_SYSAFENLand_3
		'
		Me._SYSAFENLand_3.AcceptsReturn = True
		Me._SYSAFENLand_3.BackColor = System.Drawing.Color.WhiteSmoke
		Me._SYSAFENLand_3.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._SYSAFENLand_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._SYSAFENLand_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._SYSAFENLand_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SYSAFENLand.SetIndex(Me._SYSAFENLand_3, CType(3, Short))
		Me._SYSAFENLand_3.Location = New System.Drawing.Point(428, 278)
		Me._SYSAFENLand_3.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._SYSAFENLand_3.MaxLength = 3
		Me._SYSAFENLand_3.Name = "_SYSAFENLand_3"
		Me._SYSAFENLand_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._SYSAFENLand_3.Size = New System.Drawing.Size(38, 14)
		Me._SYSAFENLand_3.TabIndex = 18
		Me._SYSAFENLand_3.Visible = False
		'
		'_SYSAFENLand_2
		'
		Me._SYSAFENLand_2.AcceptsReturn = True
		Me._SYSAFENLand_2.BackColor = System.Drawing.Color.WhiteSmoke
		Me._SYSAFENLand_2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._SYSAFENLand_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._SYSAFENLand_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._SYSAFENLand_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SYSAFENLand.SetIndex(Me._SYSAFENLand_2, CType(2, Short))
		Me._SYSAFENLand_2.Location = New System.Drawing.Point(387, 278)
		Me._SYSAFENLand_2.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._SYSAFENLand_2.MaxLength = 3
		Me._SYSAFENLand_2.Name = "_SYSAFENLand_2"
		Me._SYSAFENLand_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._SYSAFENLand_2.Size = New System.Drawing.Size(38, 14)
		Me._SYSAFENLand_2.TabIndex = 17
		Me._SYSAFENLand_2.Visible = False
		'
		'_SYSAFENLand_1
		'
		Me._SYSAFENLand_1.AcceptsReturn = True
		Me._SYSAFENLand_1.BackColor = System.Drawing.Color.WhiteSmoke
		Me._SYSAFENLand_1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._SYSAFENLand_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._SYSAFENLand_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._SYSAFENLand_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SYSAFENLand.SetIndex(Me._SYSAFENLand_1, CType(1, Short))
		Me._SYSAFENLand_1.Location = New System.Drawing.Point(346, 278)
		Me._SYSAFENLand_1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._SYSAFENLand_1.MaxLength = 3
		Me._SYSAFENLand_1.Name = "_SYSAFENLand_1"
		Me._SYSAFENLand_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._SYSAFENLand_1.Size = New System.Drawing.Size(38, 14)
		Me._SYSAFENLand_1.TabIndex = 16
		Me._SYSAFENLand_1.Visible = False
		'
		'_SYSAFENLand_0
		'
		Me._SYSAFENLand_0.AcceptsReturn = True
		Me._SYSAFENLand_0.BackColor = System.Drawing.Color.WhiteSmoke
		Me._SYSAFENLand_0.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._SYSAFENLand_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._SYSAFENLand_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._SYSAFENLand_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SYSAFENLand.SetIndex(Me._SYSAFENLand_0, CType(0, Short))
		Me._SYSAFENLand_0.Location = New System.Drawing.Point(305, 278)
		Me._SYSAFENLand_0.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._SYSAFENLand_0.MaxLength = 3
		Me._SYSAFENLand_0.Name = "_SYSAFENLand_0"
		Me._SYSAFENLand_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._SYSAFENLand_0.Size = New System.Drawing.Size(38, 14)
		Me._SYSAFENLand_0.TabIndex = 15
		'
		'Drucken
		'
		Me.Drucken.AutoSize = True
		Me.Drucken.BackColor = System.Drawing.SystemColors.Control
		Me.Drucken.Cursor = System.Windows.Forms.Cursors.Default
		Me.Drucken.Enabled = False
		Me.Drucken.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Drucken.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Drucken.Location = New System.Drawing.Point(460, 458)
		Me.Drucken.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.Drucken.Name = "Drucken"
		Me.Drucken.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Drucken.Size = New System.Drawing.Size(129, 25)
		Me.Drucken.TabIndex = 32
		Me.Drucken.Text = "Mit Wordpad drucken"
		Me.Drucken.UseVisualStyleBackColor = False
		'
		'BBTODXLoc
		'
		Me.BBTODXLoc.AcceptsReturn = True
		Me.BBTODXLoc.BackColor = System.Drawing.Color.WhiteSmoke
		Me.BBTODXLoc.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.BBTODXLoc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.BBTODXLoc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BBTODXLoc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BBTODXLoc.Location = New System.Drawing.Point(305, 256)
		Me.BBTODXLoc.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.BBTODXLoc.MaxLength = 6
		Me.BBTODXLoc.Name = "BBTODXLoc"
		Me.BBTODXLoc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BBTODXLoc.Size = New System.Drawing.Size(98, 14)
		Me.BBTODXLoc.TabIndex = 14
		'
		'Anzeigen
		'
		Me.Anzeigen.AutoSize = True
		Me.Anzeigen.BackColor = System.Drawing.SystemColors.Control
		Me.Anzeigen.Cursor = System.Windows.Forms.Cursors.Default
		Me.Anzeigen.Enabled = False
		Me.Anzeigen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Anzeigen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Anzeigen.Location = New System.Drawing.Point(326, 458)
		Me.Anzeigen.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.Anzeigen.Name = "Anzeigen"
		Me.Anzeigen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Anzeigen.Size = New System.Drawing.Size(129, 25)
		Me.Anzeigen.TabIndex = 31
		Me.Anzeigen.Text = "Deckblatt anzeigen"
		Me.Anzeigen.UseVisualStyleBackColor = False
		'
		'Schreiben
		'
		Me.Schreiben.AutoSize = True
		Me.Schreiben.BackColor = System.Drawing.SystemColors.Control
		Me.Schreiben.Cursor = System.Windows.Forms.Cursors.Default
		Me.Schreiben.Enabled = False
		Me.Schreiben.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Schreiben.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Schreiben.Location = New System.Drawing.Point(190, 458)
		Me.Schreiben.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.Schreiben.Name = "Schreiben"
		Me.Schreiben.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Schreiben.Size = New System.Drawing.Size(129, 25)
		Me.Schreiben.TabIndex = 30
		Me.Schreiben.Text = "Deckblatt+Log erstellen"
		Me.Schreiben.UseVisualStyleBackColor = False
		'
		'SYSAFENSekt
		'
		Me.SYSAFENSekt.AcceptsReturn = True
		Me.SYSAFENSekt.BackColor = System.Drawing.Color.WhiteSmoke
		Me.SYSAFENSekt.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.SYSAFENSekt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SYSAFENSekt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SYSAFENSekt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SYSAFENSekt.Location = New System.Drawing.Point(305, 113)
		Me.SYSAFENSekt.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.SYSAFENSekt.MaxLength = 1
		Me.SYSAFENSekt.Name = "SYSAFENSekt"
		Me.SYSAFENSekt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SYSAFENSekt.Size = New System.Drawing.Size(18, 14)
		Me.SYSAFENSekt.TabIndex = 7
		'
		'_rkg_3
		'
		Me._rkg_3.AcceptsReturn = True
		Me._rkg_3.BackColor = System.Drawing.Color.WhiteSmoke
		Me._rkg_3.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._rkg_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._rkg_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._rkg_3.ForeColor = System.Drawing.Color.Black
		Me.rkg.SetIndex(Me._rkg_3, CType(3, Short))
		Me._rkg_3.Location = New System.Drawing.Point(539, 408)
		Me._rkg_3.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._rkg_3.MaxLength = 5
		Me._rkg_3.Name = "_rkg_3"
		Me._rkg_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._rkg_3.Size = New System.Drawing.Size(50, 14)
		Me._rkg_3.TabIndex = 28
		Me._rkg_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_rkg_2
		'
		Me._rkg_2.AcceptsReturn = True
		Me._rkg_2.BackColor = System.Drawing.Color.WhiteSmoke
		Me._rkg_2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._rkg_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._rkg_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._rkg_2.ForeColor = System.Drawing.Color.Black
		Me.rkg.SetIndex(Me._rkg_2, CType(2, Short))
		Me._rkg_2.Location = New System.Drawing.Point(539, 375)
		Me._rkg_2.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._rkg_2.MaxLength = 5
		Me._rkg_2.Name = "_rkg_2"
		Me._rkg_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._rkg_2.Size = New System.Drawing.Size(50, 14)
		Me._rkg_2.TabIndex = 27
		Me._rkg_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_tkg_2
		'
		Me._tkg_2.AcceptsReturn = True
		Me._tkg_2.BackColor = System.Drawing.Color.WhiteSmoke
		Me._tkg_2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._tkg_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._tkg_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._tkg_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.tkg.SetIndex(Me._tkg_2, CType(2, Short))
		Me._tkg_2.Location = New System.Drawing.Point(190, 375)
		Me._tkg_2.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._tkg_2.MaxLength = 29
		Me._tkg_2.Name = "_tkg_2"
		Me._tkg_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._tkg_2.Size = New System.Drawing.Size(321, 14)
		Me._tkg_2.TabIndex = 26
		'
		'_rkg_1
		'
		Me._rkg_1.AcceptsReturn = True
		Me._rkg_1.BackColor = System.Drawing.Color.WhiteSmoke
		Me._rkg_1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._rkg_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._rkg_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._rkg_1.ForeColor = System.Drawing.Color.Black
		Me.rkg.SetIndex(Me._rkg_1, CType(1, Short))
		Me._rkg_1.Location = New System.Drawing.Point(539, 351)
		Me._rkg_1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._rkg_1.MaxLength = 5
		Me._rkg_1.Name = "_rkg_1"
		Me._rkg_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._rkg_1.Size = New System.Drawing.Size(50, 14)
		Me._rkg_1.TabIndex = 25
		Me._rkg_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_tkg_1
		'
		Me._tkg_1.AcceptsReturn = True
		Me._tkg_1.BackColor = System.Drawing.Color.WhiteSmoke
		Me._tkg_1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._tkg_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._tkg_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._tkg_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.tkg.SetIndex(Me._tkg_1, CType(1, Short))
		Me._tkg_1.Location = New System.Drawing.Point(190, 351)
		Me._tkg_1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._tkg_1.MaxLength = 29
		Me._tkg_1.Name = "_tkg_1"
		Me._tkg_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._tkg_1.Size = New System.Drawing.Size(321, 14)
		Me._tkg_1.TabIndex = 24
		'
		'_rkg_0
		'
		Me._rkg_0.AcceptsReturn = True
		Me._rkg_0.BackColor = System.Drawing.Color.WhiteSmoke
		Me._rkg_0.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._rkg_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._rkg_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._rkg_0.ForeColor = System.Drawing.Color.Black
		Me.rkg.SetIndex(Me._rkg_0, CType(0, Short))
		Me._rkg_0.Location = New System.Drawing.Point(539, 328)
		Me._rkg_0.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._rkg_0.MaxLength = 5
		Me._rkg_0.Name = "_rkg_0"
		Me._rkg_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._rkg_0.Size = New System.Drawing.Size(50, 14)
		Me._rkg_0.TabIndex = 23
		Me._rkg_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_tkg_0
		'
		Me._tkg_0.AcceptsReturn = True
		Me._tkg_0.BackColor = System.Drawing.Color.WhiteSmoke
		Me._tkg_0.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._tkg_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._tkg_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._tkg_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.tkg.SetIndex(Me._tkg_0, CType(0, Short))
		Me._tkg_0.Location = New System.Drawing.Point(190, 328)
		Me._tkg_0.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me._tkg_0.MaxLength = 29
		Me._tkg_0.Name = "_tkg_0"
		Me._tkg_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._tkg_0.Size = New System.Drawing.Size(321, 14)
		Me._tkg_0.TabIndex = 22
		'
		'SYSAFENAnt
		'
		Me.SYSAFENAnt.AcceptsReturn = True
		Me.SYSAFENAnt.BackColor = System.Drawing.Color.WhiteSmoke
		Me.SYSAFENAnt.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.SYSAFENAnt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SYSAFENAnt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SYSAFENAnt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SYSAFENAnt.Location = New System.Drawing.Point(305, 208)
		Me.SYSAFENAnt.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.SYSAFENAnt.MaxLength = 6
		Me.SYSAFENAnt.Name = "SYSAFENAnt"
		Me.SYSAFENAnt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SYSAFENAnt.Size = New System.Drawing.Size(50, 14)
		Me.SYSAFENAnt.TabIndex = 11
		'
		'BBTHFreq
		'
		Me.BBTHFreq.AcceptsReturn = True
		Me.BBTHFreq.BackColor = System.Drawing.Color.WhiteSmoke
		Me.BBTHFreq.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.BBTHFreq.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.BBTHFreq.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BBTHFreq.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BBTHFreq.Location = New System.Drawing.Point(305, 188)
		Me.BBTHFreq.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.BBTHFreq.MaxLength = 8
		Me.BBTHFreq.Name = "BBTHFreq"
		Me.BBTHFreq.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BBTHFreq.Size = New System.Drawing.Size(72, 14)
		Me.BBTHFreq.TabIndex = 10
		'
		'BBTQTH
		'
		Me.BBTQTH.AcceptsReturn = True
		Me.BBTQTH.BackColor = System.Drawing.Color.WhiteSmoke
		Me.BBTQTH.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.BBTQTH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.BBTQTH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BBTQTH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BBTQTH.Location = New System.Drawing.Point(305, 136)
		Me.BBTQTH.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.BBTQTH.MaxLength = 35
		Me.BBTQTH.Name = "BBTQTH"
		Me.BBTQTH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BBTQTH.Size = New System.Drawing.Size(284, 14)
		Me.BBTQTH.TabIndex = 8
		'
		'BBTDOK
		'
		Me.BBTDOK.AcceptsReturn = True
		Me.BBTDOK.BackColor = System.Drawing.Color.WhiteSmoke
		Me.BBTDOK.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.BBTDOK.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.BBTDOK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BBTDOK.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BBTDOK.Location = New System.Drawing.Point(305, 89)
		Me.BBTDOK.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.BBTDOK.MaxLength = 4
		Me.BBTDOK.Name = "BBTDOK"
		Me.BBTDOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BBTDOK.Size = New System.Drawing.Size(50, 14)
		Me.BBTDOK.TabIndex = 6
		'
		'SYSAFENCall
		'
		Me.SYSAFENCall.AcceptsReturn = True
		Me.SYSAFENCall.BackColor = System.Drawing.Color.WhiteSmoke
		Me.SYSAFENCall.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.SYSAFENCall.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.SYSAFENCall.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SYSAFENCall.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SYSAFENCall.Location = New System.Drawing.Point(305, 61)
		Me.SYSAFENCall.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.SYSAFENCall.MaxLength = 12
		Me.SYSAFENCall.Name = "SYSAFENCall"
		Me.SYSAFENCall.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SYSAFENCall.Size = New System.Drawing.Size(160, 14)
		Me.SYSAFENCall.TabIndex = 5
		'
		'drive
		'
		Me.drive.BackColor = System.Drawing.Color.Gainsboro
		Me.drive.Cursor = System.Windows.Forms.Cursors.Default
		Me.drive.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.drive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.drive.ForeColor = System.Drawing.SystemColors.WindowText
		Me.drive.FormattingEnabled = True
		Me.drive.Location = New System.Drawing.Point(14, 63)
		Me.drive.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.drive.Name = "drive"
		Me.drive.Size = New System.Drawing.Size(170, 21)
		Me.drive.TabIndex = 1
		'
		'pfad
		'
		Me.pfad.BackColor = System.Drawing.Color.Gainsboro
		Me.pfad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pfad.Cursor = System.Windows.Forms.Cursors.Default
		Me.pfad.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.pfad.ForeColor = System.Drawing.SystemColors.WindowText
		Me.pfad.FormattingEnabled = True
		Me.pfad.IntegralHeight = False
		Me.pfad.Location = New System.Drawing.Point(14, 85)
		Me.pfad.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.pfad.Name = "pfad"
		Me.pfad.Size = New System.Drawing.Size(169, 105)
		Me.pfad.TabIndex = 2
		'
		'datei
		'
		Me.datei.BackColor = System.Drawing.Color.Gainsboro
		Me.datei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.datei.Cursor = System.Windows.Forms.Cursors.Default
		Me.datei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.datei.ForeColor = System.Drawing.SystemColors.WindowText
		Me.datei.FormattingEnabled = True
		Me.datei.Location = New System.Drawing.Point(14, 191)
		Me.datei.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.datei.Name = "datei"
		Me.datei.Pattern = "*.edi"
		Me.datei.Size = New System.Drawing.Size(169, 198)
		Me.datei.TabIndex = 3
		'
		'Antcode
		'
		Me.Antcode.BackColor = System.Drawing.Color.LightGray
		Me.Antcode.Cursor = System.Windows.Forms.Cursors.Default
		Me.Antcode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Antcode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Antcode.Location = New System.Drawing.Point(368, 208)
		Me.Antcode.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.Antcode.Name = "Antcode"
		Me.Antcode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Antcode.Size = New System.Drawing.Size(170, 16)
		Me.Antcode.TabIndex = 56
		Me.Antcode.Text = "F1 = Antennencodes"
		'
		'Telefoninfo
		'
		Me.Telefoninfo.BackColor = System.Drawing.Color.LightGray
		Me.Telefoninfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.Telefoninfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Telefoninfo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Telefoninfo.Location = New System.Drawing.Point(425, 430)
		Me.Telefoninfo.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.Telefoninfo.Name = "Telefoninfo"
		Me.Telefoninfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Telefoninfo.Size = New System.Drawing.Size(164, 15)
		Me.Telefoninfo.TabIndex = 55
		Me.Telefoninfo.Text = " für event. Rückfragen"
		'
		'Telefon
		'
		Me.Telefon.BackColor = System.Drawing.Color.Silver
		Me.Telefon.Cursor = System.Windows.Forms.Cursors.Default
		Me.Telefon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Telefon.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Telefon.Location = New System.Drawing.Point(188, 429)
		Me.Telefon.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.Telefon.Name = "Telefon"
		Me.Telefon.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Telefon.Size = New System.Drawing.Size(110, 16)
		Me.Telefon.TabIndex = 54
		Me.Telefon.Text = "Telefon-Nummer"
		'
		'Laenderanz
		'
		Me.Laenderanz.BackColor = System.Drawing.Color.Silver
		Me.Laenderanz.Cursor = System.Windows.Forms.Cursors.Default
		Me.Laenderanz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Laenderanz.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Laenderanz.Location = New System.Drawing.Point(258, 278)
		Me.Laenderanz.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.Laenderanz.Name = "Laenderanz"
		Me.Laenderanz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Laenderanz.Size = New System.Drawing.Size(37, 16)
		Me.Laenderanz.TabIndex = 53
		'
		'Land
		'
		Me.Land.BackColor = System.Drawing.Color.Silver
		Me.Land.Cursor = System.Windows.Forms.Cursors.Default
		Me.Land.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Land.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Land.Location = New System.Drawing.Point(190, 278)
		Me.Land.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.Land.Name = "Land"
		Me.Land.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Land.Size = New System.Drawing.Size(66, 16)
		Me.Land.TabIndex = 52
		Me.Land.Text = "Länder:"
		'
		'SSBFM
		'
		Me.SSBFM.BackColor = System.Drawing.Color.LightGray
		Me.SSBFM.Cursor = System.Windows.Forms.Cursors.Default
		Me.SSBFM.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSBFM.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SSBFM.Location = New System.Drawing.Point(384, 113)
		Me.SSBFM.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.SSBFM.Name = "SSBFM"
		Me.SSBFM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SSBFM.Size = New System.Drawing.Size(78, 16)
		Me.SSBFM.TabIndex = 50
		Me.SSBFM.Text = "SSB/FM"
		Me.SSBFM.Visible = False
		'
		'ODXL
		'
		Me.ODXL.BackColor = System.Drawing.Color.Silver
		Me.ODXL.Cursor = System.Windows.Forms.Cursors.Default
		Me.ODXL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ODXL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ODXL.Location = New System.Drawing.Point(190, 256)
		Me.ODXL.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.ODXL.Name = "ODXL"
		Me.ODXL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ODXL.Size = New System.Drawing.Size(105, 16)
		Me.ODXL.TabIndex = 49
		Me.ODXL.Text = "ODX Locator:"
		'
		'ODXkm
		'
		Me.ODXkm.BackColor = System.Drawing.Color.LightGray
		Me.ODXkm.Cursor = System.Windows.Forms.Cursors.Default
		Me.ODXkm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ODXkm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ODXkm.Location = New System.Drawing.Point(498, 232)
		Me.ODXkm.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.ODXkm.Name = "ODXkm"
		Me.ODXkm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ODXkm.Size = New System.Drawing.Size(30, 16)
		Me.ODXkm.TabIndex = 48
		Me.ODXkm.Text = "km"
		'
		'OdxC
		'
		Me.OdxC.BackColor = System.Drawing.Color.Silver
		Me.OdxC.Cursor = System.Windows.Forms.Cursors.Default
		Me.OdxC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OdxC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OdxC.Location = New System.Drawing.Point(190, 232)
		Me.OdxC.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.OdxC.Name = "OdxC"
		Me.OdxC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OdxC.Size = New System.Drawing.Size(105, 16)
		Me.OdxC.TabIndex = 47
		Me.OdxC.Text = "ODX Call:"
		'
		'Sektion
		'
		Me.Sektion.BackColor = System.Drawing.Color.Silver
		Me.Sektion.Cursor = System.Windows.Forms.Cursors.Default
		Me.Sektion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Sektion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Sektion.Location = New System.Drawing.Point(190, 113)
		Me.Sektion.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.Sektion.Name = "Sektion"
		Me.Sektion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Sektion.Size = New System.Drawing.Size(105, 16)
		Me.Sektion.TabIndex = 44
		Me.Sektion.Text = "Sektion:"
		'
		'lkg2
		'
		Me.lkg2.BackColor = System.Drawing.Color.Silver
		Me.lkg2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lkg2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lkg2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lkg2.Location = New System.Drawing.Point(539, 305)
		Me.lkg2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.lkg2.Name = "lkg2"
		Me.lkg2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lkg2.Size = New System.Drawing.Size(50, 16)
		Me.lkg2.TabIndex = 42
		Me.lkg2.Text = "   kg"
		'
		'lkg1
		'
		Me.lkg1.BackColor = System.Drawing.Color.Silver
		Me.lkg1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lkg1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lkg1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lkg1.Location = New System.Drawing.Point(190, 305)
		Me.lkg1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.lkg1.Name = "lkg1"
		Me.lkg1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lkg1.Size = New System.Drawing.Size(321, 16)
		Me.lkg1.TabIndex = 41
		Me.lkg1.Text = "Beschreibung Gewichtsaufteilung"
		'
		'Ant
		'
		Me.Ant.BackColor = System.Drawing.Color.Silver
		Me.Ant.Cursor = System.Windows.Forms.Cursors.Default
		Me.Ant.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Ant.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Ant.Location = New System.Drawing.Point(190, 208)
		Me.Ant.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.Ant.Name = "Ant"
		Me.Ant.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Ant.Size = New System.Drawing.Size(105, 16)
		Me.Ant.TabIndex = 40
		Me.Ant.Text = "Antennencode:"
		'
		'HighFreq
		'
		Me.HighFreq.BackColor = System.Drawing.Color.Silver
		Me.HighFreq.Cursor = System.Windows.Forms.Cursors.Default
		Me.HighFreq.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.HighFreq.ForeColor = System.Drawing.SystemColors.ControlText
		Me.HighFreq.Location = New System.Drawing.Point(190, 186)
		Me.HighFreq.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.HighFreq.Name = "HighFreq"
		Me.HighFreq.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HighFreq.Size = New System.Drawing.Size(105, 16)
		Me.HighFreq.TabIndex = 39
		Me.HighFreq.Text = "Höchst.Freq.:"
		'
		'JaNein
		'
		Me.JaNein.BackColor = System.Drawing.Color.LightGray
		Me.JaNein.Cursor = System.Windows.Forms.Cursors.Default
		Me.JaNein.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JaNein.ForeColor = System.Drawing.SystemColors.ControlText
		Me.JaNein.Location = New System.Drawing.Point(336, 159)
		Me.JaNein.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.JaNein.Name = "JaNein"
		Me.JaNein.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.JaNein.Size = New System.Drawing.Size(175, 16)
		Me.JaNein.TabIndex = 38
		Me.JaNein.Text = "J = ja oder N = nein"
		'
		'Kombi
		'
		Me.Kombi.BackColor = System.Drawing.Color.Silver
		Me.Kombi.Cursor = System.Windows.Forms.Cursors.Default
		Me.Kombi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Kombi.ForeColor = System.Drawing.Color.Black
		Me.Kombi.Location = New System.Drawing.Point(190, 159)
		Me.Kombi.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.Kombi.Name = "Kombi"
		Me.Kombi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Kombi.Size = New System.Drawing.Size(105, 16)
		Me.Kombi.TabIndex = 37
		Me.Kombi.Text = "Kombistation:"
		'
		'QTH
		'
		Me.QTH.BackColor = System.Drawing.Color.Silver
		Me.QTH.Cursor = System.Windows.Forms.Cursors.Default
		Me.QTH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.QTH.ForeColor = System.Drawing.SystemColors.ControlText
		Me.QTH.Location = New System.Drawing.Point(190, 136)
		Me.QTH.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.QTH.Name = "QTH"
		Me.QTH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.QTH.Size = New System.Drawing.Size(105, 16)
		Me.QTH.TabIndex = 36
		Me.QTH.Text = "QTH:"
		'
		'DOK
		'
		Me.DOK.BackColor = System.Drawing.Color.Silver
		Me.DOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.DOK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DOK.Location = New System.Drawing.Point(190, 89)
		Me.DOK.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.DOK.Name = "DOK"
		Me.DOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DOK.Size = New System.Drawing.Size(105, 16)
		Me.DOK.TabIndex = 35
		Me.DOK.Text = "DOK:"
		'
		'call_Renamed
		'
		Me.call_Renamed.BackColor = System.Drawing.Color.Silver
		Me.call_Renamed.Cursor = System.Windows.Forms.Cursors.Default
		Me.call_Renamed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.call_Renamed.ForeColor = System.Drawing.SystemColors.WindowText
		Me.call_Renamed.Location = New System.Drawing.Point(191, 61)
		Me.call_Renamed.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.call_Renamed.Name = "call_Renamed"
		Me.call_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.call_Renamed.Size = New System.Drawing.Size(105, 16)
		Me.call_Renamed.TabIndex = 34
		Me.call_Renamed.Text = "Call:"
		'
		'Kopf1
		'
		Me.Kopf1.BackColor = System.Drawing.Color.LightGray
		Me.Kopf1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Kopf1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.Kopf1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Kopf1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.Kopf1.Location = New System.Drawing.Point(14, 26)
		Me.Kopf1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.Kopf1.Name = "Kopf1"
		Me.Kopf1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Kopf1.Size = New System.Drawing.Size(170, 33)
		Me.Kopf1.TabIndex = 0
		Me.Kopf1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Menue1_1
		'
		Me._Menue1_1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menue11, Me.Menue12, Me.Menue13, Me.Menue14})
		Me._Menue1_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Menue1_1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me._Menue1_1.Name = "_Menue1_1"
		Me._Menue1_1.Size = New System.Drawing.Size(43, 22)
		Me._Menue1_1.Text = "Datei"
		'
		'Menue11
		'
		Me.Menue11.Enabled = False
		Me.Menue11.Name = "Menue11"
		Me.Menue11.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
		Me.Menue11.Size = New System.Drawing.Size(162, 22)
		Me.Menue11.Text = "laden"
		'
		'Menue12
		'
		Me.Menue12.Enabled = False
		Me.Menue12.Name = "Menue12"
		Me.Menue12.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
		Me.Menue12.Size = New System.Drawing.Size(162, 22)
		Me.Menue12.Text = "speichern"
		'
		'Menue13
		'
		Me.Menue13.Enabled = False
		Me.Menue13.Name = "Menue13"
		Me.Menue13.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
		Me.Menue13.Size = New System.Drawing.Size(162, 22)
		Me.Menue13.Text = "anzeigen"
		'
		'Menue14
		'
		Me.Menue14.Name = "Menue14"
		Me.Menue14.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
		Me.Menue14.Size = New System.Drawing.Size(162, 22)
		Me.Menue14.Text = "Ende"
		'
		'_Menue2_2
		'
		Me._Menue2_2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menue21, Me.Menue22, Me.Menue23, Me.Email})
		Me._Menue2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Menue2_2.Name = "_Menue2_2"
		Me._Menue2_2.Size = New System.Drawing.Size(71, 22)
		Me._Menue2_2.Text = "Bearbeiten"
		'
		'Menue21
		'
		Me.Menue21.Name = "Menue21"
		Me.Menue21.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
		Me.Menue21.Size = New System.Drawing.Size(182, 22)
		Me.Menue21.Text = "Löschen"
		'
		'Menue22
		'
		Me.Menue22.Enabled = False
		Me.Menue22.Name = "Menue22"
		Me.Menue22.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
		Me.Menue22.Size = New System.Drawing.Size(182, 22)
		Me.Menue22.Text = "Datei erstellen"
		'
		'Menue23
		'
		Me.Menue23.Enabled = False
		Me.Menue23.Name = "Menue23"
		Me.Menue23.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
		Me.Menue23.Size = New System.Drawing.Size(182, 22)
		Me.Menue23.Text = "Datei drucken"
		'
		'Email
		'
		Me.Email.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Emaildat, Me.Emailsend})
		Me.Email.Name = "Email"
		Me.Email.Size = New System.Drawing.Size(182, 22)
		Me.Email.Text = "Email"
		'
		'Emaildat
		'
		Me.Emaildat.Enabled = False
		Me.Emaildat.Name = "Emaildat"
		Me.Emaildat.Size = New System.Drawing.Size(137, 22)
		Me.Emaildat.Text = "Email Daten"
		'
		'Emailsend
		'
		Me.Emailsend.Enabled = False
		Me.Emailsend.Name = "Emailsend"
		Me.Emailsend.Size = New System.Drawing.Size(137, 22)
		Me.Emailsend.Text = "Email senden"
		'
		'_Menue3_3
		'
		Me._Menue3_3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menue31, Me.Menue32})
		Me._Menue3_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Menue3_3.Name = "_Menue3_3"
		Me._Menue3_3.Size = New System.Drawing.Size(40, 22)
		Me._Menue3_3.Text = "Hilfe"
		'
		'Menue31
		'
		Me.Menue31.Name = "Menue31"
		Me.Menue31.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
		Me.Menue31.Size = New System.Drawing.Size(152, 22)
		Me.Menue31.Text = "Hilfe"
		'
		'Menue32
		'
		Me.Menue32.Name = "Menue32"
		Me.Menue32.Size = New System.Drawing.Size(152, 22)
		Me.Menue32.Text = "Info"
		'
		'bergtag1
		'
		Me.bergtag1.AutoSize = False
		Me.bergtag1.AutoToolTip = True
		Me.bergtag1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.bergtag1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bergtag1.Name = "bergtag1"
		Me.bergtag1.Size = New System.Drawing.Size(94, 22)
		Me.bergtag1.Text = "www.bergtag.de"
		Me.bergtag1.ToolTipText = "Bergtag Homepage "
		'
		'ralnofen1
		'
		Me.ralnofen1.AutoSize = False
		Me.ralnofen1.AutoToolTip = True
		Me.ralnofen1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ralnofen1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ralnofen1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ralnofen1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.ralnofen1.Name = "ralnofen1"
		Me.ralnofen1.Size = New System.Drawing.Size(110, 20)
		Me.ralnofen1.Text = "ralnofen.example"
		Me.ralnofen1.ToolTipText = "nach updates suchen"
		'
		'MainMenu1
		'
		Me.MainMenu1.BackColor = System.Drawing.Color.LightGray
		Me.MainMenu1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.MainMenu1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._Menue1_1, Me._Menue2_2, Me._Menue3_3, Me.ToolStripTextBox1, Me.bergtag1, Me.ToolStripTextBox2, Me.ralnofen1})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
		Me.MainMenu1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MainMenu1.Size = New System.Drawing.Size(600, 26)
		Me.MainMenu1.Stretch = False
		Me.MainMenu1.TabIndex = 57
		'
		'ToolStripTextBox1
		'
		Me.ToolStripTextBox1.AutoSize = False
		Me.ToolStripTextBox1.BackColor = System.Drawing.Color.LightGray
		Me.ToolStripTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.ToolStripTextBox1.Margin = New System.Windows.Forms.Padding(0)
		Me.ToolStripTextBox1.MaxLength = 0
		Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
		Me.ToolStripTextBox1.Size = New System.Drawing.Size(150, 14)
		'
		'ToolStripTextBox2
		'
		Me.ToolStripTextBox2.AutoSize = False
		Me.ToolStripTextBox2.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.ToolStripTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.ToolStripTextBox2.Margin = New System.Windows.Forms.Padding(0)
		Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
		Me.ToolStripTextBox2.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.ToolStripTextBox2.Size = New System.Drawing.Size(0, 14)
		Me.ToolStripTextBox2.Text = "oder"
		Me.ToolStripTextBox2.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'SYSAFENDatei1
		'
		Me.SYSAFENDatei1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SYSAFENDatei1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SYSAFENDatei1.ForeColor = System.Drawing.Color.Green
		Me.SYSAFENDatei1.Location = New System.Drawing.Point(56, 458)
		Me.SYSAFENDatei1.Name = "SYSAFENDatei1"
		Me.SYSAFENDatei1.Size = New System.Drawing.Size(126, 22)
		Me.SYSAFENDatei1.TabIndex = 59
		Me.SYSAFENDatei1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'SYSAFENDatei0
		'
		Me.SYSAFENDatei0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SYSAFENDatei0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SYSAFENDatei0.ForeColor = System.Drawing.Color.Red
		Me.SYSAFENDatei0.Location = New System.Drawing.Point(56, 430)
		Me.SYSAFENDatei0.Name = "SYSAFENDatei0"
		Me.SYSAFENDatei0.Size = New System.Drawing.Size(126, 22)
		Me.SYSAFENDatei0.TabIndex = 60
		Me.SYSAFENDatei0.Text = "keine Datei gewählt"
		Me.SYSAFENDatei0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'T_Darc
		'
		Me.T_Darc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Darc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T_Darc.Location = New System.Drawing.Point(14, 430)
		Me.T_Darc.Name = "T_Darc"
		Me.T_Darc.Size = New System.Drawing.Size(43, 22)
		Me.T_Darc.TabIndex = 61
		Me.T_Darc.Text = "DARC:"
		Me.T_Darc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'T_SYSAFEN
		'
		Me.T_SYSAFEN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_SYSAFEN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T_SYSAFEN.Location = New System.Drawing.Point(14, 458)
		Me.T_SYSAFEN.Name = "T_SYSAFEN"
		Me.T_SYSAFEN.Size = New System.Drawing.Size(43, 22)
		Me.T_SYSAFEN.TabIndex = 62
		Me.T_SYSAFEN.Text = "SYSAFEN:"
		Me.T_SYSAFEN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_tkg3
		'
		Me._tkg3.BackColor = System.Drawing.Color.Silver
		Me._tkg3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._tkg3.Location = New System.Drawing.Point(190, 405)
		Me._tkg3.Name = "_tkg3"
		Me._tkg3.Size = New System.Drawing.Size(108, 15)
		Me._tkg3.TabIndex = 63
		Me._tkg3.Text = "Gesamtgewicht"
		'
		'PrintDialog1
		'
		Me.PrintDialog1.UseEXDialog = True
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'Logblatt
		'
		Me.Logblatt.AutoSize = True
		Me.Logblatt.Checked = True
		Me.Logblatt.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Logblatt.Location = New System.Drawing.Point(120, 26)
		Me.Logblatt.Name = "Logblatt"
		Me.Logblatt.Size = New System.Drawing.Size(50, 19)
		Me.Logblatt.TabIndex = 64
		Me.Logblatt.TabStop = False
		Me.Logblatt.Text = "Log "
		Me.Logblatt.UseVisualStyleBackColor = True
		'
		'Deckblatt
		'
		Me.Deckblatt.AutoSize = True
		Me.Deckblatt.Checked = True
		Me.Deckblatt.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Deckblatt.Location = New System.Drawing.Point(18, 26)
		Me.Deckblatt.Name = "Deckblatt"
		Me.Deckblatt.Size = New System.Drawing.Size(80, 19)
		Me.Deckblatt.TabIndex = 65
		Me.Deckblatt.TabStop = False
		Me.Deckblatt.Text = "Deckblatt"
		Me.Deckblatt.UseVisualStyleBackColor = True
		'
		'Contestname
		'
		Me.Contestname.BackColor = System.Drawing.Color.Silver
		Me.Contestname.Location = New System.Drawing.Point(190, 31)
		Me.Contestname.Name = "Contestname"
		Me.Contestname.Size = New System.Drawing.Size(104, 13)
		Me.Contestname.TabIndex = 66
		Me.Contestname.Text = "Kontestname:"
		'
		'ContestBez
		'
		Me.ContestBez.AcceptsReturn = True
		Me.ContestBez.BackColor = System.Drawing.Color.WhiteSmoke
		Me.ContestBez.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.ContestBez.Location = New System.Drawing.Point(305, 31)
		Me.ContestBez.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.ContestBez.MaxLength = 21
		Me.ContestBez.Name = "ContestBez"
		Me.ContestBez.Size = New System.Drawing.Size(160, 14)
		Me.ContestBez.TabIndex = 4
		'
		'SYSAFENForm
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.Color.LightGray
		Me.ClientSize = New System.Drawing.Size(600, 489)
		Me.Controls.Add(Me.ContestBez)
		Me.Controls.Add(Me.Contestname)
		Me.Controls.Add(Me.Deckblatt)
		Me.Controls.Add(Me.Logblatt)
		Me.Controls.Add(Me._tkg3)
		Me.Controls.Add(Me.T_SYSAFEN)
		Me.Controls.Add(Me.T_Darc)
		Me.Controls.Add(Me.SYSAFENDatei0)
		Me.Controls.Add(Me.SYSAFENDatei1)
		Me.Controls.Add(Me.dateierw)
		Me.Controls.Add(Me.SYSAFENTelefon)
		Me.Controls.Add(Me._SYSAFENLand_6)
		Me.Controls.Add(Me._SYSAFENLand_5)
		Me.Controls.Add(Me._SYSAFENLand_4)
		Me.Controls.Add(Me._SYSAFENLand_3)
		Me.Controls.Add(Me._SYSAFENLand_2)
		Me.Controls.Add(Me._SYSAFENLand_1)
		Me.Controls.Add(Me._SYSAFENLand_0)
		Me.Controls.Add(Me.Drucken)
		Me.Controls.Add(Me.SYSAFENSekt1)
		Me.Controls.Add(Me.BBTODXLoc)
		Me.Controls.Add(Me.Anzeigen)
		Me.Controls.Add(Me.BBTODXkm)
		Me.Controls.Add(Me.BBTODXCall)
		Me.Controls.Add(Me.Schreiben)
		Me.Controls.Add(Me.SYSAFENSekt)
		Me.Controls.Add(Me._rkg_3)
		Me.Controls.Add(Me._rkg_2)
		Me.Controls.Add(Me._tkg_2)
		Me.Controls.Add(Me._rkg_1)
		Me.Controls.Add(Me._tkg_1)
		Me.Controls.Add(Me._rkg_0)
		Me.Controls.Add(Me._tkg_0)
		Me.Controls.Add(Me.SYSAFENAnt)
		Me.Controls.Add(Me.BBTHFreq)
		Me.Controls.Add(Me.SYSAFENKombi)
		Me.Controls.Add(Me.BBTQTH)
		Me.Controls.Add(Me.BBTDOK)
		Me.Controls.Add(Me.SYSAFENCall)
		Me.Controls.Add(Me.drive)
		Me.Controls.Add(Me.pfad)
		Me.Controls.Add(Me.datei)
		Me.Controls.Add(Me.Antcode)
		Me.Controls.Add(Me.Telefoninfo)
		Me.Controls.Add(Me.Telefon)
		Me.Controls.Add(Me.Laenderanz)
		Me.Controls.Add(Me.Land)
		Me.Controls.Add(Me.SSBFM)
		Me.Controls.Add(Me.ODXL)
		Me.Controls.Add(Me.ODXkm)
		Me.Controls.Add(Me.OdxC)
		Me.Controls.Add(Me.Sektion)
		Me.Controls.Add(Me.lkg2)
		Me.Controls.Add(Me.lkg1)
		Me.Controls.Add(Me.Ant)
		Me.Controls.Add(Me.HighFreq)
		Me.Controls.Add(Me.JaNein)
		Me.Controls.Add(Me.Kombi)
		Me.Controls.Add(Me.QTH)
		Me.Controls.Add(Me.DOK)
		Me.Controls.Add(Me.call_Renamed)
		Me.Controls.Add(Me.Kopf1)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(10, 50)
		Me.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "SYSAFENForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "SYSAFEN Log"
		CType(Me.SYSAFENLand, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RALNOFEN, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Menue1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Menue2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Menue3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.bergtag, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nix, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.rkg, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tkg, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
