<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoS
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SCall = New System.Windows.Forms.Label()
        Me.SCallT = New System.Windows.Forms.TextBox()
        Me.Inhalt = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'SCall
        '
        Me.SCall.Location = New System.Drawing.Point(12, 12)
        Me.SCall.Name = "SCall"
        Me.SCall.Size = New System.Drawing.Size(40, 16)
        Me.SCall.Text = "Call:"
        '
        'SCallT
        '
        Me.SCallT.Location = New System.Drawing.Point(56, 10)
        Me.SCallT.Name = "SCallT"
        Me.SCallT.ReadOnly = True
        Me.SCallT.Size = New System.Drawing.Size(120, 20)
        '
        'Inhalt
        '
        Me.Inhalt.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Inhalt.Location = New System.Drawing.Point(12, 38)
        Me.Inhalt.Multiline = True
        Me.Inhalt.Name = "Inhalt"
        Me.Inhalt.ReadOnly = True
        Me.Inhalt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Inhalt.Size = New System.Drawing.Size(560, 250)
        Me.Inhalt.WordWrap = False
        '
        'InfoS
        '
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(584, 300)
        Me.Controls.Add(Me.Inhalt)
        Me.Controls.Add(Me.SCallT)
        Me.Controls.Add(Me.SCall)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "InfoS"
        Me.Text = "Stationsdatei"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SCall As System.Windows.Forms.Label
    Friend WithEvents SCallT As System.Windows.Forms.TextBox
    Friend WithEvents Inhalt As System.Windows.Forms.TextBox
End Class
