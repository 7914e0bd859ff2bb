<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Antennencode
#Region "Windows Form Designer generated code "	
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents CodeCommand As System.Windows.Forms.Button
	Public WithEvents code As System.Windows.Forms.ComboBox
	Public WithEvents CodeLabel As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Antennencode))
        Me.code = New System.Windows.Forms.ComboBox
        Me.CodeCommand = New System.Windows.Forms.Button
        Me.CodeLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'code
        '
        Me.code.AllowDrop = True
        Me.code.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.code.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.code.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.code.Cursor = System.Windows.Forms.Cursors.Default
        Me.code.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.code.Font = New System.Drawing.Font("Courier New", 10.02!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.code.ForeColor = System.Drawing.SystemColors.WindowText
        Me.code.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.code.Location = New System.Drawing.Point(0, 17)
        Me.code.Name = "code"
        Me.code.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.code.Size = New System.Drawing.Size(252, 24)
        Me.code.TabIndex = 0
        '
        'CodeCommand
        '
        Me.CodeCommand.BackColor = System.Drawing.SystemColors.Control
        Me.CodeCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.CodeCommand.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeCommand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CodeCommand.Location = New System.Drawing.Point(0, 186)
        Me.CodeCommand.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.CodeCommand.Name = "CodeCommand"
        Me.CodeCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodeCommand.Size = New System.Drawing.Size(253, 26)
        Me.CodeCommand.TabIndex = 2
        Me.CodeCommand.Text = "Übernehmen"
        Me.CodeCommand.UseVisualStyleBackColor = False
        '
        'CodeLabel
        '
        Me.CodeLabel.BackColor = System.Drawing.SystemColors.Menu
        Me.CodeLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CodeLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CodeLabel.Font = New System.Drawing.Font("Courier New", 10.02!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CodeLabel.Location = New System.Drawing.Point(0, 0)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodeLabel.Size = New System.Drawing.Size(253, 18)
        Me.CodeLabel.TabIndex = 1
        Me.CodeLabel.Text = "Beschreibung     Ant-Code"
        '
        'Antennencode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(253, 216)
        Me.Controls.Add(Me.CodeCommand)
        Me.Controls.Add(Me.code)
        Me.Controls.Add(Me.CodeLabel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(537, 156)
        Me.Name = "Antennencode"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Antennencode"
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
