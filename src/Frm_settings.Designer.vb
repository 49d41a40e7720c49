<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_settings))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Registrar = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lingua = New System.Windows.Forms.TextBox()
        Me.Password = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Eppurl = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Ns1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Ns2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Ns3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Ns4 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Ns5 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Ns6 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Inoltra = New System.Windows.Forms.CheckBox()
        Me.Not_porta = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Not_smtp = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Not_destinatario = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Not_mittente = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Autenticazione = New System.Windows.Forms.CheckBox()
        Me.Not_password = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Not_username = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.fileMessaggi = New System.Windows.Forms.TextBox()
        Me.CmdSalva = New System.Windows.Forms.Button()
        Me.Importa = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.UtilizzaSSL = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Parametri"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 22)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Registrar"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Registrar
        '
        Me.Registrar.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Registrar.Location = New System.Drawing.Point(102, 36)
        Me.Registrar.Name = "Registrar"
        Me.Registrar.Size = New System.Drawing.Size(150, 22)
        Me.Registrar.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(258, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 22)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Lingua"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lingua
        '
        Me.Lingua.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lingua.Location = New System.Drawing.Point(306, 36)
        Me.Lingua.Name = "Lingua"
        Me.Lingua.Size = New System.Drawing.Size(56, 22)
        Me.Lingua.TabIndex = 2
        '
        'Password
        '
        Me.Password.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Password.Location = New System.Drawing.Point(102, 66)
        Me.Password.Name = "Password"
        Me.Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Password.Size = New System.Drawing.Size(260, 22)
        Me.Password.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Password"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Eppurl
        '
        Me.Eppurl.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eppurl.Location = New System.Drawing.Point(102, 98)
        Me.Eppurl.Name = "Eppurl"
        Me.Eppurl.Size = New System.Drawing.Size(260, 22)
        Me.Eppurl.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Epp URL"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ns1
        '
        Me.Ns1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ns1.Location = New System.Drawing.Point(102, 126)
        Me.Ns1.Name = "Ns1"
        Me.Ns1.Size = New System.Drawing.Size(260, 22)
        Me.Ns1.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 126)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 22)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Ns 1"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ns2
        '
        Me.Ns2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ns2.Location = New System.Drawing.Point(102, 156)
        Me.Ns2.Name = "Ns2"
        Me.Ns2.Size = New System.Drawing.Size(260, 22)
        Me.Ns2.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 156)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 22)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Ns 2"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ns3
        '
        Me.Ns3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ns3.Location = New System.Drawing.Point(102, 186)
        Me.Ns3.Name = "Ns3"
        Me.Ns3.Size = New System.Drawing.Size(260, 22)
        Me.Ns3.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 186)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 22)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Ns 3"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ns4
        '
        Me.Ns4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ns4.Location = New System.Drawing.Point(102, 216)
        Me.Ns4.Name = "Ns4"
        Me.Ns4.Size = New System.Drawing.Size(260, 22)
        Me.Ns4.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 216)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 22)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Ns 4"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ns5
        '
        Me.Ns5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ns5.Location = New System.Drawing.Point(102, 246)
        Me.Ns5.Name = "Ns5"
        Me.Ns5.Size = New System.Drawing.Size(260, 22)
        Me.Ns5.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 246)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 22)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Ns 5"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ns6
        '
        Me.Ns6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ns6.Location = New System.Drawing.Point(102, 276)
        Me.Ns6.Name = "Ns6"
        Me.Ns6.Size = New System.Drawing.Size(260, 22)
        Me.Ns6.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 276)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 22)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Ns 6"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(11, 312)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(287, 17)
        Me.CheckBox1.TabIndex = 12
        Me.CheckBox1.Text = "Effettua automaticamente il login all'avvio del software"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(11, 336)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(194, 17)
        Me.CheckBox2.TabIndex = 13
        Me.CheckBox2.Text = "Effettua automaticamente il pollreq"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(8, 372)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Inoltro"
        '
        'Inoltra
        '
        Me.Inoltra.AutoSize = True
        Me.Inoltra.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Inoltra.Location = New System.Drawing.Point(11, 396)
        Me.Inoltra.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Inoltra.Name = "Inoltra"
        Me.Inoltra.Size = New System.Drawing.Size(177, 17)
        Me.Inoltra.TabIndex = 14
        Me.Inoltra.Text = "Inoltra i messaggi tramite email"
        Me.Inoltra.UseVisualStyleBackColor = True
        '
        'Not_porta
        '
        Me.Not_porta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Not_porta.Location = New System.Drawing.Point(102, 510)
        Me.Not_porta.Name = "Not_porta"
        Me.Not_porta.Size = New System.Drawing.Size(54, 22)
        Me.Not_porta.TabIndex = 18
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 510)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 22)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "Porta"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Not_smtp
        '
        Me.Not_smtp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Not_smtp.Location = New System.Drawing.Point(102, 480)
        Me.Not_smtp.Name = "Not_smtp"
        Me.Not_smtp.Size = New System.Drawing.Size(260, 22)
        Me.Not_smtp.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 480)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 22)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "Server SMTP"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Not_destinatario
        '
        Me.Not_destinatario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Not_destinatario.Location = New System.Drawing.Point(102, 450)
        Me.Not_destinatario.Name = "Not_destinatario"
        Me.Not_destinatario.Size = New System.Drawing.Size(260, 22)
        Me.Not_destinatario.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 450)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 22)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Destinatario"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Not_mittente
        '
        Me.Not_mittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Not_mittente.Location = New System.Drawing.Point(102, 420)
        Me.Not_mittente.Name = "Not_mittente"
        Me.Not_mittente.Size = New System.Drawing.Size(260, 22)
        Me.Not_mittente.TabIndex = 15
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 420)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 22)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "Mittente"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Autenticazione
        '
        Me.Autenticazione.AutoSize = True
        Me.Autenticazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Autenticazione.Location = New System.Drawing.Point(11, 540)
        Me.Autenticazione.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Autenticazione.Name = "Autenticazione"
        Me.Autenticazione.Size = New System.Drawing.Size(209, 17)
        Me.Autenticazione.TabIndex = 20
        Me.Autenticazione.Text = "Il server SMTP richiede l'autenticazione"
        Me.Autenticazione.UseVisualStyleBackColor = True
        '
        'Not_password
        '
        Me.Not_password.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Not_password.Location = New System.Drawing.Point(102, 594)
        Me.Not_password.Name = "Not_password"
        Me.Not_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Not_password.Size = New System.Drawing.Size(260, 22)
        Me.Not_password.TabIndex = 22
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(8, 594)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 22)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Password"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Not_username
        '
        Me.Not_username.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Not_username.Location = New System.Drawing.Point(102, 564)
        Me.Not_username.Name = "Not_username"
        Me.Not_username.Size = New System.Drawing.Size(260, 22)
        Me.Not_username.TabIndex = 21
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 564)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 22)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "Username"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(8, 630)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 13)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Messaggi"
        '
        'fileMessaggi
        '
        Me.fileMessaggi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fileMessaggi.Location = New System.Drawing.Point(102, 654)
        Me.fileMessaggi.Name = "fileMessaggi"
        Me.fileMessaggi.Size = New System.Drawing.Size(186, 22)
        Me.fileMessaggi.TabIndex = 23
        '
        'CmdSalva
        '
        Me.CmdSalva.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdSalva.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdSalva.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdSalva.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdSalva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalva.Location = New System.Drawing.Point(258, 702)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Size = New System.Drawing.Size(104, 24)
        Me.CmdSalva.TabIndex = 25
        Me.CmdSalva.Text = "Salva"
        Me.CmdSalva.UseVisualStyleBackColor = False
        '
        'Importa
        '
        Me.Importa.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Importa.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Importa.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Importa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Importa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Importa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Importa.Location = New System.Drawing.Point(294, 654)
        Me.Importa.Name = "Importa"
        Me.Importa.Size = New System.Drawing.Size(68, 22)
        Me.Importa.TabIndex = 24
        Me.Importa.Text = "Importa"
        Me.Importa.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 654)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 22)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "Percorso"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UtilizzaSSL
        '
        Me.UtilizzaSSL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UtilizzaSSL.FormattingEnabled = True
        Me.UtilizzaSSL.Location = New System.Drawing.Point(162, 510)
        Me.UtilizzaSSL.Name = "UtilizzaSSL"
        Me.UtilizzaSSL.Size = New System.Drawing.Size(198, 21)
        Me.UtilizzaSSL.TabIndex = 48
        '
        'Frm_settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 745)
        Me.Controls.Add(Me.UtilizzaSSL)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Importa)
        Me.Controls.Add(Me.CmdSalva)
        Me.Controls.Add(Me.fileMessaggi)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Not_password)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Not_username)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Autenticazione)
        Me.Controls.Add(Me.Not_porta)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Not_smtp)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Not_destinatario)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Not_mittente)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Inoltra)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Ns6)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Ns5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Ns4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Ns3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Ns2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Ns1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Eppurl)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Password)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Lingua)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Registrar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Epp Client - Settings"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Registrar As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Lingua As TextBox
    Friend WithEvents Password As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Eppurl As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Ns1 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Ns2 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Ns3 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Ns4 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Ns5 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Ns6 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Inoltra As CheckBox
    Friend WithEvents Not_porta As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Not_smtp As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Not_destinatario As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Not_mittente As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Autenticazione As CheckBox
    Friend WithEvents Not_password As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Not_username As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents fileMessaggi As TextBox
    Friend WithEvents CmdSalva As Button
    Friend WithEvents Importa As Button
    Friend WithEvents Label20 As Label
    Friend WithEvents UtilizzaSSL As ComboBox
End Class
