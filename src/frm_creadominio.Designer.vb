<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_creadominio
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_creadominio))
        Me.CmdSalva = New System.Windows.Forms.Button()
        Me.Ip1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Ns1 = New System.Windows.Forms.TextBox()
        Me.Labelns1 = New System.Windows.Forms.Label()
        Me.Domain = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Ip2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Ns2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Ip3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Ns3 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Ip4 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Ns4 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Ip5 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Ns5 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Ip6 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Ns6 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Registrant_id = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Authinfo = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Ip16 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Ip26 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Ip36 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Ip46 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Ip56 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Ip66 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CmdSalva
        '
        Me.CmdSalva.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdSalva.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdSalva.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdSalva.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdSalva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalva.Location = New System.Drawing.Point(312, 643)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Size = New System.Drawing.Size(104, 24)
        Me.CmdSalva.TabIndex = 18
        Me.CmdSalva.Text = "Salva"
        Me.CmdSalva.UseVisualStyleBackColor = False
        '
        'Ip1
        '
        Me.Ip1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ip1.Location = New System.Drawing.Point(158, 72)
        Me.Ip1.Name = "Ip1"
        Me.Ip1.Size = New System.Drawing.Size(258, 22)
        Me.Ip1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 20)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "IPv4 (se subordinato)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ns1
        '
        Me.Ns1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ns1.Location = New System.Drawing.Point(158, 42)
        Me.Ns1.Name = "Ns1"
        Me.Ns1.Size = New System.Drawing.Size(258, 22)
        Me.Ns1.TabIndex = 2
        '
        'Labelns1
        '
        Me.Labelns1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelns1.Location = New System.Drawing.Point(8, 42)
        Me.Labelns1.Name = "Labelns1"
        Me.Labelns1.Size = New System.Drawing.Size(144, 20)
        Me.Labelns1.TabIndex = 65
        Me.Labelns1.Text = "Ns 1"
        Me.Labelns1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Domain
        '
        Me.Domain.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Domain.Location = New System.Drawing.Point(158, 12)
        Me.Domain.Name = "Domain"
        Me.Domain.Size = New System.Drawing.Size(258, 22)
        Me.Domain.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 20)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "Dominio"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ip2
        '
        Me.Ip2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ip2.Location = New System.Drawing.Point(158, 161)
        Me.Ip2.Name = "Ip2"
        Me.Ip2.Size = New System.Drawing.Size(258, 22)
        Me.Ip2.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 161)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 20)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "IPv4 (se subordinato)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ns2
        '
        Me.Ns2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ns2.Location = New System.Drawing.Point(158, 131)
        Me.Ns2.Name = "Ns2"
        Me.Ns2.Size = New System.Drawing.Size(258, 22)
        Me.Ns2.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 20)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "Ns 2"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ip3
        '
        Me.Ip3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ip3.Location = New System.Drawing.Point(158, 250)
        Me.Ip3.Name = "Ip3"
        Me.Ip3.Size = New System.Drawing.Size(258, 22)
        Me.Ip3.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 250)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 20)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "IPv4 (se subordinato)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ns3
        '
        Me.Ns3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ns3.Location = New System.Drawing.Point(158, 220)
        Me.Ns3.Name = "Ns3"
        Me.Ns3.Size = New System.Drawing.Size(258, 22)
        Me.Ns3.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 220)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 20)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "Ns 3"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ip4
        '
        Me.Ip4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ip4.Location = New System.Drawing.Point(158, 340)
        Me.Ip4.Name = "Ip4"
        Me.Ip4.Size = New System.Drawing.Size(258, 22)
        Me.Ip4.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 340)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 20)
        Me.Label7.TabIndex = 78
        Me.Label7.Text = "IPv4 (se subordinato)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ns4
        '
        Me.Ns4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ns4.Location = New System.Drawing.Point(158, 310)
        Me.Ns4.Name = "Ns4"
        Me.Ns4.Size = New System.Drawing.Size(258, 22)
        Me.Ns4.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 310)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 20)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "Ns 4"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ip5
        '
        Me.Ip5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ip5.Location = New System.Drawing.Point(158, 427)
        Me.Ip5.Name = "Ip5"
        Me.Ip5.Size = New System.Drawing.Size(258, 22)
        Me.Ip5.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 427)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 20)
        Me.Label9.TabIndex = 82
        Me.Label9.Text = "IPv4 (se subordinato)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ns5
        '
        Me.Ns5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ns5.Location = New System.Drawing.Point(158, 397)
        Me.Ns5.Name = "Ns5"
        Me.Ns5.Size = New System.Drawing.Size(258, 22)
        Me.Ns5.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 397)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 20)
        Me.Label10.TabIndex = 81
        Me.Label10.Text = "Ns 5"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ip6
        '
        Me.Ip6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ip6.Location = New System.Drawing.Point(158, 516)
        Me.Ip6.Name = "Ip6"
        Me.Ip6.Size = New System.Drawing.Size(258, 22)
        Me.Ip6.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 516)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 20)
        Me.Label11.TabIndex = 86
        Me.Label11.Text = "IPv4 (se subordinato)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ns6
        '
        Me.Ns6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ns6.Location = New System.Drawing.Point(158, 486)
        Me.Ns6.Name = "Ns6"
        Me.Ns6.Size = New System.Drawing.Size(258, 22)
        Me.Ns6.TabIndex = 12
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 486)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(144, 20)
        Me.Label12.TabIndex = 85
        Me.Label12.Text = "Ns 6"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Registrant_id
        '
        Me.Registrant_id.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Registrant_id.Location = New System.Drawing.Point(158, 577)
        Me.Registrant_id.Name = "Registrant_id"
        Me.Registrant_id.Size = New System.Drawing.Size(258, 22)
        Me.Registrant_id.TabIndex = 14
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 577)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(144, 20)
        Me.Label14.TabIndex = 89
        Me.Label14.Text = "Registrant id"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Authinfo
        '
        Me.Authinfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Authinfo.Location = New System.Drawing.Point(158, 605)
        Me.Authinfo.Name = "Authinfo"
        Me.Authinfo.Size = New System.Drawing.Size(258, 22)
        Me.Authinfo.TabIndex = 17
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 605)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(144, 20)
        Me.Label16.TabIndex = 94
        Me.Label16.Text = "Auth info"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ip16
        '
        Me.Ip16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ip16.Location = New System.Drawing.Point(158, 100)
        Me.Ip16.Name = "Ip16"
        Me.Ip16.Size = New System.Drawing.Size(258, 22)
        Me.Ip16.TabIndex = 95
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(8, 100)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(144, 20)
        Me.Label17.TabIndex = 96
        Me.Label17.Text = "IPv6 (se subordinato)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ip26
        '
        Me.Ip26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ip26.Location = New System.Drawing.Point(158, 189)
        Me.Ip26.Name = "Ip26"
        Me.Ip26.Size = New System.Drawing.Size(258, 22)
        Me.Ip26.TabIndex = 97
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 189)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(144, 20)
        Me.Label18.TabIndex = 98
        Me.Label18.Text = "IPv6 (se subordinato)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ip36
        '
        Me.Ip36.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ip36.Location = New System.Drawing.Point(158, 278)
        Me.Ip36.Name = "Ip36"
        Me.Ip36.Size = New System.Drawing.Size(258, 22)
        Me.Ip36.TabIndex = 99
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 278)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(144, 20)
        Me.Label19.TabIndex = 100
        Me.Label19.Text = "IPv6 (se subordinato)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ip46
        '
        Me.Ip46.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ip46.Location = New System.Drawing.Point(158, 368)
        Me.Ip46.Name = "Ip46"
        Me.Ip46.Size = New System.Drawing.Size(258, 22)
        Me.Ip46.TabIndex = 101
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 368)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(144, 20)
        Me.Label20.TabIndex = 102
        Me.Label20.Text = "IPv6 (se subordinato)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ip56
        '
        Me.Ip56.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ip56.Location = New System.Drawing.Point(158, 455)
        Me.Ip56.Name = "Ip56"
        Me.Ip56.Size = New System.Drawing.Size(258, 22)
        Me.Ip56.TabIndex = 103
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 455)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(144, 20)
        Me.Label21.TabIndex = 104
        Me.Label21.Text = "IPv6 (se subordinato)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ip66
        '
        Me.Ip66.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ip66.Location = New System.Drawing.Point(158, 544)
        Me.Ip66.Name = "Ip66"
        Me.Ip66.Size = New System.Drawing.Size(258, 22)
        Me.Ip66.TabIndex = 105
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 544)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(144, 20)
        Me.Label22.TabIndex = 106
        Me.Label22.Text = "IPv6 (se subordinato)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_creadominio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(428, 679)
        Me.Controls.Add(Me.Ip66)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Ip56)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Ip46)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Ip36)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Ip26)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Ip16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Authinfo)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Registrant_id)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Ip6)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Ns6)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Ip5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Ns5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Ip4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Ns4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Ip3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Ns3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Ip2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Ns2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CmdSalva)
        Me.Controls.Add(Me.Ip1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Ns1)
        Me.Controls.Add(Me.Labelns1)
        Me.Controls.Add(Me.Domain)
        Me.Controls.Add(Me.Label4)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_creadominio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Epp Client - Crea un nuovo dominio"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CmdSalva As System.Windows.Forms.Button
    Friend WithEvents Ip1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ns1 As System.Windows.Forms.TextBox
    Friend WithEvents Labelns1 As System.Windows.Forms.Label
    Friend WithEvents Domain As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Ip2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Ns2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Ip3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Ns3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Ip4 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Ns4 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Ip5 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Ns5 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Ip6 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Ns6 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Registrant_id As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Authinfo As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Ip16 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Ip26 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Ip36 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Ip46 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Ip56 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Ip66 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
End Class
