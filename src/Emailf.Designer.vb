<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Emailf
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.abs = New System.Windows.Forms.Label()
        Me.absmail = New System.Windows.Forms.TextBox()
        Me.empf = New System.Windows.Forms.Label()
        Me.empfmail = New System.Windows.Forms.TextBox()
        Me.betr = New System.Windows.Forms.Label()
        Me.betrmail = New System.Windows.Forms.TextBox()
        Me.host = New System.Windows.Forms.Label()
        Me.hostmail = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.usermail = New System.Windows.Forms.TextBox()
        Me.pwd = New System.Windows.Forms.Label()
        Me.pwdmail = New System.Windows.Forms.TextBox()
        Me.inhalt = New System.Windows.Forms.Label()
        Me.textmail = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.speichern = New System.Windows.Forms.Button()
        Me.Kopf = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'abs
        '
        Me.abs.BackColor = System.Drawing.Color.Silver
        Me.abs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abs.Location = New System.Drawing.Point(12, 55)
        Me.abs.Name = "abs"
        Me.abs.Size = New System.Drawing.Size(74, 15)
        Me.abs.TabIndex = 0
        Me.abs.Text = "Absender"
        '
        'absmail
        '
        Me.absmail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.absmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.absmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.absmail.Location = New System.Drawing.Point(100, 55)
        Me.absmail.Name = "absmail"
        Me.absmail.Size = New System.Drawing.Size(245, 13)
        Me.absmail.TabIndex = 1
        '
        'empf
        '
        Me.empf.BackColor = System.Drawing.Color.Silver
        Me.empf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.empf.Location = New System.Drawing.Point(12, 82)
        Me.empf.Name = "empf"
        Me.empf.Size = New System.Drawing.Size(74, 15)
        Me.empf.TabIndex = 2
        Me.empf.Text = "Empfänger"
        '
        'empfmail
        '
        Me.empfmail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.empfmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.empfmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.empfmail.Location = New System.Drawing.Point(100, 82)
        Me.empfmail.Name = "empfmail"
        Me.empfmail.Size = New System.Drawing.Size(245, 13)
        Me.empfmail.TabIndex = 3
        '
        'betr
        '
        Me.betr.BackColor = System.Drawing.Color.Silver
        Me.betr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.betr.Location = New System.Drawing.Point(12, 111)
        Me.betr.Name = "betr"
        Me.betr.Size = New System.Drawing.Size(74, 15)
        Me.betr.TabIndex = 4
        Me.betr.Text = "Betreff"
        '
        'betrmail
        '
        Me.betrmail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.betrmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.betrmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.betrmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.betrmail.Location = New System.Drawing.Point(100, 111)
        Me.betrmail.Name = "betrmail"
        Me.betrmail.Size = New System.Drawing.Size(245, 13)
        Me.betrmail.TabIndex = 5
        '
        'host
        '
        Me.host.BackColor = System.Drawing.Color.Silver
        Me.host.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.host.Location = New System.Drawing.Point(12, 138)
        Me.host.Name = "host"
        Me.host.Size = New System.Drawing.Size(74, 15)
        Me.host.TabIndex = 6
        Me.host.Text = "Host"
        '
        'hostmail
        '
        Me.hostmail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.hostmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hostmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hostmail.Location = New System.Drawing.Point(100, 138)
        Me.hostmail.Name = "hostmail"
        Me.hostmail.Size = New System.Drawing.Size(245, 13)
        Me.hostmail.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 167)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "User"
        '
        'usermail
        '
        Me.usermail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.usermail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.usermail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usermail.Location = New System.Drawing.Point(100, 167)
        Me.usermail.Name = "usermail"
        Me.usermail.Size = New System.Drawing.Size(245, 13)
        Me.usermail.TabIndex = 9
        '
        'pwd
        '
        Me.pwd.BackColor = System.Drawing.Color.Silver
        Me.pwd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pwd.Location = New System.Drawing.Point(12, 196)
        Me.pwd.Name = "pwd"
        Me.pwd.Size = New System.Drawing.Size(74, 15)
        Me.pwd.TabIndex = 10
        Me.pwd.Text = "Passwort"
        '
        'pwdmail
        '
        Me.pwdmail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pwdmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pwdmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pwdmail.Location = New System.Drawing.Point(100, 196)
        Me.pwdmail.Name = "pwdmail"
        Me.pwdmail.Size = New System.Drawing.Size(245, 13)
        Me.pwdmail.TabIndex = 11
        Me.pwdmail.UseSystemPasswordChar = True
        '
        'inhalt
        '
        Me.inhalt.BackColor = System.Drawing.Color.Silver
        Me.inhalt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inhalt.Location = New System.Drawing.Point(12, 223)
        Me.inhalt.Name = "inhalt"
        Me.inhalt.Size = New System.Drawing.Size(74, 15)
        Me.inhalt.TabIndex = 12
        Me.inhalt.Text = "Mailtext"
        '
        'textmail
        '
        Me.textmail.AcceptsReturn = True
        Me.textmail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.textmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.textmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textmail.Location = New System.Drawing.Point(100, 223)
        Me.textmail.MaxLength = 2500
        Me.textmail.Multiline = True
        Me.textmail.Name = "textmail"
        Me.textmail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.textmail.Size = New System.Drawing.Size(244, 68)
        Me.textmail.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(87, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 15)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = ":"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(87, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 15)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = ":"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(87, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 15)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = ":"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(87, 138)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 15)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = ":"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(87, 167)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(11, 15)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = ":"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(87, 195)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 15)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = ":"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Silver
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(87, 223)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 15)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = ":"
        '
        'speichern
        '
        Me.speichern.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.speichern.Location = New System.Drawing.Point(267, 307)
        Me.speichern.Name = "speichern"
        Me.speichern.Size = New System.Drawing.Size(75, 25)
        Me.speichern.TabIndex = 22
        Me.speichern.Text = "Speichern"
        Me.speichern.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.speichern.UseVisualStyleBackColor = True
        '
        'Kopf
        '
        Me.Kopf.AutoSize = True
        Me.Kopf.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Kopf.Location = New System.Drawing.Point(96, 10)
        Me.Kopf.Name = "Kopf"
        Me.Kopf.Size = New System.Drawing.Size(149, 19)
        Me.Kopf.TabIndex = 23
        Me.Kopf.Text = "Daten für Emaillog"
        '
        'Emailf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(354, 355)
        Me.Controls.Add(Me.Kopf)
        Me.Controls.Add(Me.speichern)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.textmail)
        Me.Controls.Add(Me.inhalt)
        Me.Controls.Add(Me.pwdmail)
        Me.Controls.Add(Me.pwd)
        Me.Controls.Add(Me.usermail)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.hostmail)
        Me.Controls.Add(Me.host)
        Me.Controls.Add(Me.betrmail)
        Me.Controls.Add(Me.betr)
        Me.Controls.Add(Me.empfmail)
        Me.Controls.Add(Me.empf)
        Me.Controls.Add(Me.absmail)
        Me.Controls.Add(Me.abs)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Emailf"
        Me.Text = "Email"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents abs As System.Windows.Forms.Label
    Friend WithEvents absmail As System.Windows.Forms.TextBox
    Friend WithEvents empf As System.Windows.Forms.Label
    Friend WithEvents empfmail As System.Windows.Forms.TextBox
    Friend WithEvents betr As System.Windows.Forms.Label
    Friend WithEvents betrmail As System.Windows.Forms.TextBox
    Friend WithEvents host As System.Windows.Forms.Label
    Friend WithEvents hostmail As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents usermail As System.Windows.Forms.TextBox
    Friend WithEvents pwd As System.Windows.Forms.Label
    Friend WithEvents pwdmail As System.Windows.Forms.TextBox
    Friend WithEvents inhalt As System.Windows.Forms.Label
    Friend WithEvents textmail As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents speichern As System.Windows.Forms.Button
    Friend WithEvents Kopf As System.Windows.Forms.Label
End Class
