<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_nuovodominio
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_nuovodominio))
        Me.CmdContinua = New System.Windows.Forms.Button()
        Me.Intestatoa = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Dominio = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CmdContinua
        '
        Me.CmdContinua.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdContinua.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdContinua.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdContinua.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdContinua.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdContinua.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdContinua.Location = New System.Drawing.Point(398, 72)
        Me.CmdContinua.Name = "CmdContinua"
        Me.CmdContinua.Size = New System.Drawing.Size(104, 24)
        Me.CmdContinua.TabIndex = 38
        Me.CmdContinua.Text = "Continua"
        Me.CmdContinua.UseVisualStyleBackColor = False
        '
        'Intestatoa
        '
        Me.Intestatoa.BackColor = System.Drawing.SystemColors.Window
        Me.Intestatoa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Intestatoa.FormattingEnabled = True
        Me.Intestatoa.Location = New System.Drawing.Point(102, 42)
        Me.Intestatoa.Name = "Intestatoa"
        Me.Intestatoa.Size = New System.Drawing.Size(400, 21)
        Me.Intestatoa.TabIndex = 37
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 20)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "Intestato a"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Dominio
        '
        Me.Dominio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dominio.Location = New System.Drawing.Point(102, 12)
        Me.Dominio.Name = "Dominio"
        Me.Dominio.Size = New System.Drawing.Size(400, 22)
        Me.Dominio.TabIndex = 35
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 20)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Dominio"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_nuovodominio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(511, 109)
        Me.Controls.Add(Me.CmdContinua)
        Me.Controls.Add(Me.Intestatoa)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Dominio)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_nuovodominio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Epp Client - Nuovo dominio"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdContinua As Button
    Friend WithEvents Intestatoa As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Dominio As TextBox
    Friend WithEvents Label5 As Label
End Class
