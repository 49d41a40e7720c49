<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_cambiacontatti
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_cambiacontatti))
        Me.Oldreg = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Oldauthinfo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Newauthinfo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Newreg = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmdSalva = New System.Windows.Forms.Button()
        Me.LabelDominio = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Oldreg
        '
        Me.Oldreg.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Oldreg.Location = New System.Drawing.Point(102, 72)
        Me.Oldreg.Name = "Oldreg"
        Me.Oldreg.Size = New System.Drawing.Size(260, 22)
        Me.Oldreg.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 20)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Registrant"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(352, 20)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Parametri attualmente configurati"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Oldauthinfo
        '
        Me.Oldauthinfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Oldauthinfo.Location = New System.Drawing.Point(102, 100)
        Me.Oldauthinfo.Name = "Oldauthinfo"
        Me.Oldauthinfo.Size = New System.Drawing.Size(260, 22)
        Me.Oldauthinfo.TabIndex = 20
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 20)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Auth info"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Newauthinfo
        '
        Me.Newauthinfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Newauthinfo.Location = New System.Drawing.Point(102, 207)
        Me.Newauthinfo.Name = "Newauthinfo"
        Me.Newauthinfo.Size = New System.Drawing.Size(260, 22)
        Me.Newauthinfo.TabIndex = 29
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 209)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 20)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Auth info"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(352, 20)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Nuovi parametri da impostare"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Newreg
        '
        Me.Newreg.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Newreg.Location = New System.Drawing.Point(102, 179)
        Me.Newreg.Name = "Newreg"
        Me.Newreg.Size = New System.Drawing.Size(260, 22)
        Me.Newreg.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 181)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 20)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Registrant"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSalva
        '
        Me.CmdSalva.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdSalva.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdSalva.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdSalva.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdSalva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalva.Location = New System.Drawing.Point(258, 258)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Size = New System.Drawing.Size(104, 24)
        Me.CmdSalva.TabIndex = 31
        Me.CmdSalva.Text = "Modifica"
        Me.CmdSalva.UseVisualStyleBackColor = False
        '
        'LabelDominio
        '
        Me.LabelDominio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDominio.Location = New System.Drawing.Point(6, 12)
        Me.LabelDominio.Name = "LabelDominio"
        Me.LabelDominio.Size = New System.Drawing.Size(352, 20)
        Me.LabelDominio.TabIndex = 32
        Me.LabelDominio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_cambiacontatti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 305)
        Me.Controls.Add(Me.LabelDominio)
        Me.Controls.Add(Me.CmdSalva)
        Me.Controls.Add(Me.Newauthinfo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Newreg)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Oldauthinfo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Oldreg)
        Me.Controls.Add(Me.Label4)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "Frm_cambiacontatti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Epp Client - Modifica contatti"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Oldreg As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Oldauthinfo As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Newauthinfo As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Newreg As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents CmdSalva As Button
    Friend WithEvents LabelDominio As Label
End Class
