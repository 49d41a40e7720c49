<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_messaggi
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_messaggi))
        Me.CmdCerca = New System.Windows.Forms.Button()
        Me.Dominio = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListMessaggi = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Prevmsg = New System.Windows.Forms.Button()
        Me.Nextmsg = New System.Windows.Forms.Button()
        Me.Elimina = New System.Windows.Forms.Button()
        Me.Cerca = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CmdCerca
        '
        Me.CmdCerca.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdCerca.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdCerca.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdCerca.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdCerca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCerca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCerca.Location = New System.Drawing.Point(312, 6)
        Me.CmdCerca.Name = "CmdCerca"
        Me.CmdCerca.Size = New System.Drawing.Size(104, 22)
        Me.CmdCerca.TabIndex = 66
        Me.CmdCerca.Text = "Cerca"
        Me.CmdCerca.UseVisualStyleBackColor = False
        '
        'Dominio
        '
        Me.Dominio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dominio.Location = New System.Drawing.Point(126, 6)
        Me.Dominio.Name = "Dominio"
        Me.Dominio.Size = New System.Drawing.Size(180, 22)
        Me.Dominio.TabIndex = 65
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 20)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Cerca"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(420, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 20)
        Me.Label2.TabIndex = 68
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListMessaggi
        '
        Me.ListMessaggi.GridLines = True
        Me.ListMessaggi.HideSelection = False
        Me.ListMessaggi.Location = New System.Drawing.Point(12, 36)
        Me.ListMessaggi.MultiSelect = False
        Me.ListMessaggi.Name = "ListMessaggi"
        Me.ListMessaggi.Size = New System.Drawing.Size(456, 330)
        Me.ListMessaggi.SmallImageList = Me.ImageList1
        Me.ListMessaggi.TabIndex = 69
        Me.ListMessaggi.UseCompatibleStateImageBehavior = False
        Me.ListMessaggi.View = System.Windows.Forms.View.Details
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "lista.ico")
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(504, 108)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(114, 78)
        Me.WebBrowser1.TabIndex = 70
        Me.WebBrowser1.Visible = False
        '
        'Prevmsg
        '
        Me.Prevmsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Prevmsg.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Prevmsg.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Prevmsg.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Prevmsg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Prevmsg.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prevmsg.Image = CType(resources.GetObject("Prevmsg.Image"), System.Drawing.Image)
        Me.Prevmsg.Location = New System.Drawing.Point(12, 378)
        Me.Prevmsg.Name = "Prevmsg"
        Me.Prevmsg.Size = New System.Drawing.Size(60, 60)
        Me.Prevmsg.TabIndex = 71
        Me.Prevmsg.UseVisualStyleBackColor = False
        '
        'Nextmsg
        '
        Me.Nextmsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Nextmsg.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Nextmsg.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Nextmsg.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Nextmsg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Nextmsg.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nextmsg.Image = CType(resources.GetObject("Nextmsg.Image"), System.Drawing.Image)
        Me.Nextmsg.Location = New System.Drawing.Point(84, 378)
        Me.Nextmsg.Name = "Nextmsg"
        Me.Nextmsg.Size = New System.Drawing.Size(60, 60)
        Me.Nextmsg.TabIndex = 72
        Me.Nextmsg.UseVisualStyleBackColor = False
        '
        'Elimina
        '
        Me.Elimina.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Elimina.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Elimina.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Elimina.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Elimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Elimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Elimina.Image = CType(resources.GetObject("Elimina.Image"), System.Drawing.Image)
        Me.Elimina.Location = New System.Drawing.Point(594, 378)
        Me.Elimina.Name = "Elimina"
        Me.Elimina.Size = New System.Drawing.Size(60, 60)
        Me.Elimina.TabIndex = 73
        Me.Elimina.UseVisualStyleBackColor = False
        '
        'Cerca
        '
        Me.Cerca.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Cerca.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Cerca.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Cerca.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Cerca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cerca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cerca.Image = CType(resources.GetObject("Cerca.Image"), System.Drawing.Image)
        Me.Cerca.Location = New System.Drawing.Point(522, 378)
        Me.Cerca.Name = "Cerca"
        Me.Cerca.Size = New System.Drawing.Size(60, 60)
        Me.Cerca.TabIndex = 74
        Me.Cerca.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(150, 420)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(300, 20)
        Me.Label3.TabIndex = 75
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_messaggi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(665, 455)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Cerca)
        Me.Controls.Add(Me.Elimina)
        Me.Controls.Add(Me.Nextmsg)
        Me.Controls.Add(Me.Prevmsg)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.ListMessaggi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmdCerca)
        Me.Controls.Add(Me.Dominio)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_messaggi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Epp Client - Messaggi"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CmdCerca As Button
    Friend WithEvents Dominio As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents ListMessaggi As ListView
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents Prevmsg As Button
    Friend WithEvents Nextmsg As Button
    Friend WithEvents Elimina As Button
    Friend WithEvents Cerca As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents ImageList1 As ImageList
End Class
