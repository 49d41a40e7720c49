<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_modificadns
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_modificadns))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Dns1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.AddDns1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AddIp1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.AddIp2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.AddDns2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Dns2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.AddIp3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.AddDns3 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Dns3 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.AddIp4 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.AddDns4 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Dns4 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.AddIp5 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.AddDns5 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Dns5 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.AddIp6 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.AddDns6 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Dns6 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.BtnModifica = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LabelDominio = New System.Windows.Forms.Label()
        Me.AddIp66 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.AddIp56 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.AddIp46 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.AddIp36 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.AddIp26 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.AddIp16 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(202, 30)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "NS da rimuovere"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Dns1
        '
        Me.Dns1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dns1.Location = New System.Drawing.Point(12, 96)
        Me.Dns1.Name = "Dns1"
        Me.Dns1.Size = New System.Drawing.Size(149, 22)
        Me.Dns1.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 20)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Vecchio NS"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddDns1
        '
        Me.AddDns1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddDns1.Location = New System.Drawing.Point(176, 96)
        Me.AddDns1.Name = "AddDns1"
        Me.AddDns1.Size = New System.Drawing.Size(149, 22)
        Me.AddDns1.TabIndex = 23
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(172, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Nuovo NS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddIp1
        '
        Me.AddIp1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddIp1.Location = New System.Drawing.Point(344, 96)
        Me.AddIp1.Name = "AddIp1"
        Me.AddIp1.Size = New System.Drawing.Size(149, 22)
        Me.AddIp1.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(340, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 20)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "IPv4 (Se subordinato)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddIp2
        '
        Me.AddIp2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddIp2.Location = New System.Drawing.Point(344, 144)
        Me.AddIp2.Name = "AddIp2"
        Me.AddIp2.Size = New System.Drawing.Size(149, 22)
        Me.AddIp2.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(340, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 20)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "IPv4 (Se subordinato)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddDns2
        '
        Me.AddDns2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddDns2.Location = New System.Drawing.Point(176, 144)
        Me.AddDns2.Name = "AddDns2"
        Me.AddDns2.Size = New System.Drawing.Size(149, 22)
        Me.AddDns2.TabIndex = 29
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(172, 122)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 20)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Nuovo NS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Dns2
        '
        Me.Dns2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dns2.Location = New System.Drawing.Point(12, 144)
        Me.Dns2.Name = "Dns2"
        Me.Dns2.Size = New System.Drawing.Size(149, 22)
        Me.Dns2.TabIndex = 27
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 122)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 20)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Vecchio NS"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddIp3
        '
        Me.AddIp3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddIp3.Location = New System.Drawing.Point(344, 192)
        Me.AddIp3.Name = "AddIp3"
        Me.AddIp3.Size = New System.Drawing.Size(149, 22)
        Me.AddIp3.TabIndex = 37
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(340, 170)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(137, 20)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "IPv4 (Se subordinato)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddDns3
        '
        Me.AddDns3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddDns3.Location = New System.Drawing.Point(176, 192)
        Me.AddDns3.Name = "AddDns3"
        Me.AddDns3.Size = New System.Drawing.Size(149, 22)
        Me.AddDns3.TabIndex = 35
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(172, 170)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 20)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Nuovo NS"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Dns3
        '
        Me.Dns3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dns3.Location = New System.Drawing.Point(12, 192)
        Me.Dns3.Name = "Dns3"
        Me.Dns3.Size = New System.Drawing.Size(149, 22)
        Me.Dns3.TabIndex = 33
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 170)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 20)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "Vecchio NS"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddIp4
        '
        Me.AddIp4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddIp4.Location = New System.Drawing.Point(344, 240)
        Me.AddIp4.Name = "AddIp4"
        Me.AddIp4.Size = New System.Drawing.Size(149, 22)
        Me.AddIp4.TabIndex = 43
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(340, 218)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(137, 20)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "IPv4 (Se subordinato)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddDns4
        '
        Me.AddDns4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddDns4.Location = New System.Drawing.Point(176, 240)
        Me.AddDns4.Name = "AddDns4"
        Me.AddDns4.Size = New System.Drawing.Size(149, 22)
        Me.AddDns4.TabIndex = 41
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(172, 218)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 20)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Nuovo NS"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Dns4
        '
        Me.Dns4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dns4.Location = New System.Drawing.Point(12, 240)
        Me.Dns4.Name = "Dns4"
        Me.Dns4.Size = New System.Drawing.Size(149, 22)
        Me.Dns4.TabIndex = 39
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 218)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 20)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Vecchio NS"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddIp5
        '
        Me.AddIp5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddIp5.Location = New System.Drawing.Point(344, 288)
        Me.AddIp5.Name = "AddIp5"
        Me.AddIp5.Size = New System.Drawing.Size(149, 22)
        Me.AddIp5.TabIndex = 49
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(340, 266)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(137, 20)
        Me.Label14.TabIndex = 50
        Me.Label14.Text = "IPv4 (Se subordinato)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddDns5
        '
        Me.AddDns5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddDns5.Location = New System.Drawing.Point(176, 288)
        Me.AddDns5.Name = "AddDns5"
        Me.AddDns5.Size = New System.Drawing.Size(149, 22)
        Me.AddDns5.TabIndex = 47
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(172, 266)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 20)
        Me.Label15.TabIndex = 48
        Me.Label15.Text = "Nuovo NS"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Dns5
        '
        Me.Dns5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dns5.Location = New System.Drawing.Point(12, 288)
        Me.Dns5.Name = "Dns5"
        Me.Dns5.Size = New System.Drawing.Size(149, 22)
        Me.Dns5.TabIndex = 45
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 266)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 20)
        Me.Label16.TabIndex = 46
        Me.Label16.Text = "Vecchio NS"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddIp6
        '
        Me.AddIp6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddIp6.Location = New System.Drawing.Point(344, 336)
        Me.AddIp6.Name = "AddIp6"
        Me.AddIp6.Size = New System.Drawing.Size(149, 22)
        Me.AddIp6.TabIndex = 55
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(340, 314)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(137, 20)
        Me.Label17.TabIndex = 56
        Me.Label17.Text = "IPv4 (Se subordinato)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddDns6
        '
        Me.AddDns6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddDns6.Location = New System.Drawing.Point(176, 336)
        Me.AddDns6.Name = "AddDns6"
        Me.AddDns6.Size = New System.Drawing.Size(149, 22)
        Me.AddDns6.TabIndex = 53
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(172, 314)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 20)
        Me.Label18.TabIndex = 54
        Me.Label18.Text = "Nuovo NS"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Dns6
        '
        Me.Dns6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dns6.Location = New System.Drawing.Point(12, 336)
        Me.Dns6.Name = "Dns6"
        Me.Dns6.Size = New System.Drawing.Size(149, 22)
        Me.Dns6.TabIndex = 51
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 314)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 20)
        Me.Label19.TabIndex = 52
        Me.Label19.Text = "Vecchio NS"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnModifica
        '
        Me.BtnModifica.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnModifica.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.BtnModifica.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.BtnModifica.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnModifica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnModifica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModifica.Location = New System.Drawing.Point(559, 375)
        Me.BtnModifica.Name = "BtnModifica"
        Me.BtnModifica.Size = New System.Drawing.Size(102, 24)
        Me.BtnModifica.TabIndex = 57
        Me.BtnModifica.Text = "Modifica"
        Me.BtnModifica.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(176, 42)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(202, 30)
        Me.Label20.TabIndex = 58
        Me.Label20.Text = "NS da aggiungere"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelDominio
        '
        Me.LabelDominio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDominio.Location = New System.Drawing.Point(12, 12)
        Me.LabelDominio.Name = "LabelDominio"
        Me.LabelDominio.Size = New System.Drawing.Size(352, 20)
        Me.LabelDominio.TabIndex = 59
        Me.LabelDominio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddIp66
        '
        Me.AddIp66.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddIp66.Location = New System.Drawing.Point(512, 336)
        Me.AddIp66.Name = "AddIp66"
        Me.AddIp66.Size = New System.Drawing.Size(149, 22)
        Me.AddIp66.TabIndex = 70
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(508, 314)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(137, 20)
        Me.Label21.TabIndex = 71
        Me.Label21.Text = "IPv6 (Se subordinato)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddIp56
        '
        Me.AddIp56.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddIp56.Location = New System.Drawing.Point(512, 288)
        Me.AddIp56.Name = "AddIp56"
        Me.AddIp56.Size = New System.Drawing.Size(149, 22)
        Me.AddIp56.TabIndex = 68
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(508, 266)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(137, 20)
        Me.Label22.TabIndex = 69
        Me.Label22.Text = "IPv6 (Se subordinato)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddIp46
        '
        Me.AddIp46.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddIp46.Location = New System.Drawing.Point(512, 240)
        Me.AddIp46.Name = "AddIp46"
        Me.AddIp46.Size = New System.Drawing.Size(149, 22)
        Me.AddIp46.TabIndex = 66
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(508, 218)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(137, 20)
        Me.Label23.TabIndex = 67
        Me.Label23.Text = "IPv6 (Se subordinato)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddIp36
        '
        Me.AddIp36.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddIp36.Location = New System.Drawing.Point(512, 192)
        Me.AddIp36.Name = "AddIp36"
        Me.AddIp36.Size = New System.Drawing.Size(149, 22)
        Me.AddIp36.TabIndex = 64
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(508, 170)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(137, 20)
        Me.Label24.TabIndex = 65
        Me.Label24.Text = "IPv6 (Se subordinato)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddIp26
        '
        Me.AddIp26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddIp26.Location = New System.Drawing.Point(512, 144)
        Me.AddIp26.Name = "AddIp26"
        Me.AddIp26.Size = New System.Drawing.Size(149, 22)
        Me.AddIp26.TabIndex = 62
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(508, 122)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(137, 20)
        Me.Label25.TabIndex = 63
        Me.Label25.Text = "IPv6 (Se subordinato)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddIp16
        '
        Me.AddIp16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddIp16.Location = New System.Drawing.Point(512, 96)
        Me.AddIp16.Name = "AddIp16"
        Me.AddIp16.Size = New System.Drawing.Size(149, 22)
        Me.AddIp16.TabIndex = 60
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(508, 74)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(137, 20)
        Me.Label26.TabIndex = 61
        Me.Label26.Text = "IPv6 (Se subordinato)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_modificadns
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 411)
        Me.Controls.Add(Me.AddIp66)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.AddIp56)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.AddIp46)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.AddIp36)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.AddIp26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.AddIp16)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.LabelDominio)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.BtnModifica)
        Me.Controls.Add(Me.AddIp6)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.AddDns6)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Dns6)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.AddIp5)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.AddDns5)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Dns5)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.AddIp4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.AddDns4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Dns4)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.AddIp3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.AddDns3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Dns3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.AddIp2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.AddDns2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Dns2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.AddIp1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.AddDns1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Dns1)
        Me.Controls.Add(Me.Label4)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_modificadns"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Epp Client - Modifica DNS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Dns1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents AddDns1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AddIp1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AddIp2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AddDns2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Dns2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents AddIp3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents AddDns3 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Dns3 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents AddIp4 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents AddDns4 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Dns4 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents AddIp5 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents AddDns5 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Dns5 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents AddIp6 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents AddDns6 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Dns6 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BtnModifica As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LabelDominio As System.Windows.Forms.Label
    Friend WithEvents AddIp66 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents AddIp56 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents AddIp46 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents AddIp36 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents AddIp26 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents AddIp16 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
