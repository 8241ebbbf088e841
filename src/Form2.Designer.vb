<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.skin = New OEMI_1._3.FormSkin()
        Me.nazwa3 = New OEMI_1._3.FlatLabel()
        Me.downinfo = New OEMI_1._3.FlatLabel()
        Me.test = New OEMI_1._3.FlatLabel()
        Me.skin.SuspendLayout()
        Me.SuspendLayout()
        '
        'skin
        '
        Me.skin.BaseColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.skin.BorderColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.skin.Controls.Add(Me.nazwa3)
        Me.skin.Controls.Add(Me.downinfo)
        Me.skin.Controls.Add(Me.test)
        Me.skin.FlatColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.skin.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.skin.HeaderColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.skin.HeaderMaximize = False
        Me.skin.Name = "skin"
        Me.skin.Text = "Instalacja"
        '
        'downinfo
        '
        Me.downinfo.AutoSize = True
        Me.downinfo.BackColor = System.Drawing.Color.Transparent
        Me.downinfo.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.downinfo.ForeColor = System.Drawing.Color.White
        Me.downinfo.Location = New System.Drawing.Point(12, 50)
        Me.downinfo.Name = "downinfo"
        Me.downinfo.Text = "Pobieranie i instalacja modyfikacji"
        '
        'nazwa3
        '
        Me.nazwa3.AutoSize = True
        Me.nazwa3.BackColor = System.Drawing.Color.Transparent
        Me.nazwa3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.nazwa3.ForeColor = System.Drawing.Color.White
        Me.nazwa3.Location = New System.Drawing.Point(12, 72)
        Me.nazwa3.Name = "nazwa3"
        '
        'test
        '
        Me.test.AutoSize = True
        Me.test.BackColor = System.Drawing.Color.Transparent
        Me.test.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.test.ForeColor = System.Drawing.Color.White
        Me.test.Location = New System.Drawing.Point(12, 104)
        Me.test.Name = "test"
        Me.test.Text = "Proszę czekać, okno zamknie się po zakończeniu."
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 135)
        Me.Controls.Add(Me.skin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.skin.ResumeLayout(False)
        Me.skin.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents skin As OEMI_1._3.FormSkin
    Friend WithEvents nazwa3 As OEMI_1._3.FlatLabel
    Friend WithEvents downinfo As OEMI_1._3.FlatLabel
    Friend WithEvents test As OEMI_1._3.FlatLabel

End Class
