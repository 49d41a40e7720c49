Partial Class Frm_principale
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_principale))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmdHello = New System.Windows.Forms.Button()
        Me.CmdLogin = New System.Windows.Forms.Button()
        Me.CmdPassword = New System.Windows.Forms.Button()
        Me.CmdLogout = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmdConModifica = New System.Windows.Forms.Button()
        Me.CmdConNuovo = New System.Windows.Forms.Button()
        Me.CmdConInfo = New System.Windows.Forms.Button()
        Me.CmdConCheck = New System.Windows.Forms.Button()
        Me.CmdConElimina = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmdDomModifica = New System.Windows.Forms.Button()
        Me.CmdDomNuovo = New System.Windows.Forms.Button()
        Me.CmdDomInfo = New System.Windows.Forms.Button()
        Me.CmdDomCheck = New System.Windows.Forms.Button()
        Me.CmdDomRestore = New System.Windows.Forms.Button()
        Me.CmdDomSetstato = New System.Windows.Forms.Button()
        Me.CmdDomElimina = New System.Windows.Forms.Button()
        Me.CmdDomModns = New System.Windows.Forms.Button()
        Me.CmdDomQuerytransfer = New System.Windows.Forms.Button()
        Me.CmdDomDenytransfer = New System.Windows.Forms.Button()
        Me.CmdDomStarttransfer = New System.Windows.Forms.Button()
        Me.CmdDomOktransfer = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmdMesMessaggi = New System.Windows.Forms.Button()
        Me.CmdMesPollreq = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmdModXML = New System.Windows.Forms.Button()
        Me.CmdModTxt = New System.Windows.Forms.Button()
        Me.VerificaXML = New System.Windows.Forms.CheckBox()
        Me.CmdSendEPP = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmdStrSettings = New System.Windows.Forms.Button()
        Me.CmdStrNuovodominio = New System.Windows.Forms.Button()
        Me.Eppurl = New System.Windows.Forms.TextBox()
        Me.Registrar = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Lang = New System.Windows.Forms.TextBox()
        Me.Primavolta = New System.Windows.Forms.TextBox()
        Me.Password = New System.Windows.Forms.TextBox()
        Me.Inoltra = New System.Windows.Forms.CheckBox()
        Me.Not_mittente = New System.Windows.Forms.TextBox()
        Me.Not_destinatario = New System.Windows.Forms.TextBox()
        Me.Not_smtp = New System.Windows.Forms.TextBox()
        Me.Autenticazione = New System.Windows.Forms.CheckBox()
        Me.Not_user = New System.Windows.Forms.TextBox()
        Me.Not_password = New System.Windows.Forms.TextBox()
        Me.Not_porta = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.UtilizzaSsl = New System.Windows.Forms.ComboBox()
        Me.TimerLogin = New System.Windows.Forms.Timer(Me.components)
        Me.Databbonamento = New System.Windows.Forms.TextBox()
        Me.Attivo = New System.Windows.Forms.TextBox()
        Me.Dataverifica = New System.Windows.Forms.TextBox()
        Me.Tentativi = New System.Windows.Forms.TextBox()
        Me.WebView21 = New Microsoft.Web.WebView2.WinForms.WebView2()
        CType(Me.WebView21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sessione"
        '
        'CmdHello
        '
        Me.CmdHello.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdHello.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdHello.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdHello.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdHello.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdHello.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdHello.Location = New System.Drawing.Point(12, 30)
        Me.CmdHello.Name = "CmdHello"
        Me.CmdHello.Size = New System.Drawing.Size(102, 24)
        Me.CmdHello.TabIndex = 1
        Me.CmdHello.Text = "Hello"
        Me.CmdHello.UseVisualStyleBackColor = False
        '
        'CmdLogin
        '
        Me.CmdLogin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdLogin.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdLogin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdLogin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdLogin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdLogin.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdLogin.Location = New System.Drawing.Point(120, 30)
        Me.CmdLogin.Name = "CmdLogin"
        Me.CmdLogin.Size = New System.Drawing.Size(102, 24)
        Me.CmdLogin.TabIndex = 2
        Me.CmdLogin.Text = "Login"
        Me.CmdLogin.UseVisualStyleBackColor = False
        '
        'CmdPassword
        '
        Me.CmdPassword.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdPassword.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdPassword.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdPassword.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdPassword.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdPassword.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPassword.Location = New System.Drawing.Point(12, 60)
        Me.CmdPassword.Name = "CmdPassword"
        Me.CmdPassword.Size = New System.Drawing.Size(102, 24)
        Me.CmdPassword.TabIndex = 3
        Me.CmdPassword.Text = "Password"
        Me.CmdPassword.UseVisualStyleBackColor = False
        '
        'CmdLogout
        '
        Me.CmdLogout.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdLogout.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdLogout.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdLogout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdLogout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdLogout.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdLogout.Location = New System.Drawing.Point(120, 60)
        Me.CmdLogout.Name = "CmdLogout"
        Me.CmdLogout.Size = New System.Drawing.Size(102, 24)
        Me.CmdLogout.TabIndex = 4
        Me.CmdLogout.Text = "Logout"
        Me.CmdLogout.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(234, 12)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(264, 276)
        Me.TextBox1.TabIndex = 5
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(294, 492)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(150, 150)
        Me.WebBrowser1.TabIndex = 6
        Me.WebBrowser1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Contatti"
        '
        'CmdConModifica
        '
        Me.CmdConModifica.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdConModifica.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdConModifica.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdConModifica.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdConModifica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdConModifica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdConModifica.Location = New System.Drawing.Point(120, 150)
        Me.CmdConModifica.Name = "CmdConModifica"
        Me.CmdConModifica.Size = New System.Drawing.Size(102, 24)
        Me.CmdConModifica.TabIndex = 11
        Me.CmdConModifica.Text = "Modifica"
        Me.CmdConModifica.UseVisualStyleBackColor = False
        '
        'CmdConNuovo
        '
        Me.CmdConNuovo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdConNuovo.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdConNuovo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdConNuovo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdConNuovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdConNuovo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdConNuovo.Location = New System.Drawing.Point(12, 150)
        Me.CmdConNuovo.Name = "CmdConNuovo"
        Me.CmdConNuovo.Size = New System.Drawing.Size(102, 24)
        Me.CmdConNuovo.TabIndex = 10
        Me.CmdConNuovo.Text = "Nuovo"
        Me.CmdConNuovo.UseVisualStyleBackColor = False
        '
        'CmdConInfo
        '
        Me.CmdConInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdConInfo.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdConInfo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdConInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdConInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdConInfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdConInfo.Location = New System.Drawing.Point(120, 120)
        Me.CmdConInfo.Name = "CmdConInfo"
        Me.CmdConInfo.Size = New System.Drawing.Size(102, 24)
        Me.CmdConInfo.TabIndex = 9
        Me.CmdConInfo.Text = "Info"
        Me.CmdConInfo.UseVisualStyleBackColor = False
        '
        'CmdConCheck
        '
        Me.CmdConCheck.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdConCheck.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdConCheck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdConCheck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdConCheck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdConCheck.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdConCheck.Location = New System.Drawing.Point(12, 120)
        Me.CmdConCheck.Name = "CmdConCheck"
        Me.CmdConCheck.Size = New System.Drawing.Size(102, 24)
        Me.CmdConCheck.TabIndex = 8
        Me.CmdConCheck.Text = "Check"
        Me.CmdConCheck.UseVisualStyleBackColor = False
        '
        'CmdConElimina
        '
        Me.CmdConElimina.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdConElimina.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdConElimina.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdConElimina.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdConElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdConElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdConElimina.Location = New System.Drawing.Point(12, 180)
        Me.CmdConElimina.Name = "CmdConElimina"
        Me.CmdConElimina.Size = New System.Drawing.Size(102, 24)
        Me.CmdConElimina.TabIndex = 12
        Me.CmdConElimina.Text = "Elimina"
        Me.CmdConElimina.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 216)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Domini"
        '
        'CmdDomModifica
        '
        Me.CmdDomModifica.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdDomModifica.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdDomModifica.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdDomModifica.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdDomModifica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDomModifica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDomModifica.Location = New System.Drawing.Point(120, 270)
        Me.CmdDomModifica.Name = "CmdDomModifica"
        Me.CmdDomModifica.Size = New System.Drawing.Size(102, 24)
        Me.CmdDomModifica.TabIndex = 17
        Me.CmdDomModifica.Text = "Modifica"
        Me.CmdDomModifica.UseVisualStyleBackColor = False
        '
        'CmdDomNuovo
        '
        Me.CmdDomNuovo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdDomNuovo.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdDomNuovo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdDomNuovo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdDomNuovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDomNuovo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDomNuovo.Location = New System.Drawing.Point(12, 270)
        Me.CmdDomNuovo.Name = "CmdDomNuovo"
        Me.CmdDomNuovo.Size = New System.Drawing.Size(102, 24)
        Me.CmdDomNuovo.TabIndex = 16
        Me.CmdDomNuovo.Text = "Nuovo"
        Me.CmdDomNuovo.UseVisualStyleBackColor = False
        '
        'CmdDomInfo
        '
        Me.CmdDomInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdDomInfo.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdDomInfo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdDomInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdDomInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDomInfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDomInfo.Location = New System.Drawing.Point(120, 240)
        Me.CmdDomInfo.Name = "CmdDomInfo"
        Me.CmdDomInfo.Size = New System.Drawing.Size(102, 24)
        Me.CmdDomInfo.TabIndex = 15
        Me.CmdDomInfo.Text = "Info"
        Me.CmdDomInfo.UseVisualStyleBackColor = False
        '
        'CmdDomCheck
        '
        Me.CmdDomCheck.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdDomCheck.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdDomCheck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdDomCheck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdDomCheck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDomCheck.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDomCheck.Location = New System.Drawing.Point(12, 240)
        Me.CmdDomCheck.Name = "CmdDomCheck"
        Me.CmdDomCheck.Size = New System.Drawing.Size(102, 24)
        Me.CmdDomCheck.TabIndex = 14
        Me.CmdDomCheck.Text = "Check"
        Me.CmdDomCheck.UseVisualStyleBackColor = False
        '
        'CmdDomRestore
        '
        Me.CmdDomRestore.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdDomRestore.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdDomRestore.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdDomRestore.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdDomRestore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDomRestore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDomRestore.Location = New System.Drawing.Point(12, 330)
        Me.CmdDomRestore.Name = "CmdDomRestore"
        Me.CmdDomRestore.Size = New System.Drawing.Size(102, 24)
        Me.CmdDomRestore.TabIndex = 21
        Me.CmdDomRestore.Text = "Ripristina"
        Me.CmdDomRestore.UseVisualStyleBackColor = False
        '
        'CmdDomSetstato
        '
        Me.CmdDomSetstato.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdDomSetstato.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdDomSetstato.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdDomSetstato.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdDomSetstato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDomSetstato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDomSetstato.Location = New System.Drawing.Point(120, 330)
        Me.CmdDomSetstato.Name = "CmdDomSetstato"
        Me.CmdDomSetstato.Size = New System.Drawing.Size(102, 24)
        Me.CmdDomSetstato.TabIndex = 20
        Me.CmdDomSetstato.Text = "Set stato"
        Me.CmdDomSetstato.UseVisualStyleBackColor = False
        '
        'CmdDomElimina
        '
        Me.CmdDomElimina.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdDomElimina.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdDomElimina.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdDomElimina.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdDomElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDomElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDomElimina.Location = New System.Drawing.Point(120, 300)
        Me.CmdDomElimina.Name = "CmdDomElimina"
        Me.CmdDomElimina.Size = New System.Drawing.Size(102, 24)
        Me.CmdDomElimina.TabIndex = 19
        Me.CmdDomElimina.Text = "Elimina"
        Me.CmdDomElimina.UseVisualStyleBackColor = False
        '
        'CmdDomModns
        '
        Me.CmdDomModns.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdDomModns.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdDomModns.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdDomModns.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdDomModns.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDomModns.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDomModns.Location = New System.Drawing.Point(12, 300)
        Me.CmdDomModns.Name = "CmdDomModns"
        Me.CmdDomModns.Size = New System.Drawing.Size(102, 24)
        Me.CmdDomModns.TabIndex = 18
        Me.CmdDomModns.Text = "Modifica NS"
        Me.CmdDomModns.UseVisualStyleBackColor = False
        '
        'CmdDomQuerytransfer
        '
        Me.CmdDomQuerytransfer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdDomQuerytransfer.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdDomQuerytransfer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdDomQuerytransfer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdDomQuerytransfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDomQuerytransfer.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDomQuerytransfer.Location = New System.Drawing.Point(12, 360)
        Me.CmdDomQuerytransfer.Name = "CmdDomQuerytransfer"
        Me.CmdDomQuerytransfer.Size = New System.Drawing.Size(102, 24)
        Me.CmdDomQuerytransfer.TabIndex = 23
        Me.CmdDomQuerytransfer.Text = "Query transfer"
        Me.CmdDomQuerytransfer.UseVisualStyleBackColor = False
        '
        'CmdDomDenytransfer
        '
        Me.CmdDomDenytransfer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdDomDenytransfer.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdDomDenytransfer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdDomDenytransfer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdDomDenytransfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDomDenytransfer.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDomDenytransfer.Location = New System.Drawing.Point(120, 360)
        Me.CmdDomDenytransfer.Name = "CmdDomDenytransfer"
        Me.CmdDomDenytransfer.Size = New System.Drawing.Size(102, 24)
        Me.CmdDomDenytransfer.TabIndex = 22
        Me.CmdDomDenytransfer.Text = "Deny transfer"
        Me.CmdDomDenytransfer.UseVisualStyleBackColor = False
        '
        'CmdDomStarttransfer
        '
        Me.CmdDomStarttransfer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdDomStarttransfer.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdDomStarttransfer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdDomStarttransfer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdDomStarttransfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDomStarttransfer.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDomStarttransfer.Location = New System.Drawing.Point(12, 390)
        Me.CmdDomStarttransfer.Name = "CmdDomStarttransfer"
        Me.CmdDomStarttransfer.Size = New System.Drawing.Size(102, 24)
        Me.CmdDomStarttransfer.TabIndex = 25
        Me.CmdDomStarttransfer.Text = "Start transfer"
        Me.CmdDomStarttransfer.UseVisualStyleBackColor = False
        '
        'CmdDomOktransfer
        '
        Me.CmdDomOktransfer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdDomOktransfer.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdDomOktransfer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdDomOktransfer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdDomOktransfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDomOktransfer.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDomOktransfer.Location = New System.Drawing.Point(120, 390)
        Me.CmdDomOktransfer.Name = "CmdDomOktransfer"
        Me.CmdDomOktransfer.Size = New System.Drawing.Size(102, 24)
        Me.CmdDomOktransfer.TabIndex = 24
        Me.CmdDomOktransfer.Text = "Ok transfer"
        Me.CmdDomOktransfer.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 426)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Messaggi"
        '
        'CmdMesMessaggi
        '
        Me.CmdMesMessaggi.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdMesMessaggi.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdMesMessaggi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdMesMessaggi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdMesMessaggi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdMesMessaggi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdMesMessaggi.Location = New System.Drawing.Point(120, 450)
        Me.CmdMesMessaggi.Name = "CmdMesMessaggi"
        Me.CmdMesMessaggi.Size = New System.Drawing.Size(102, 24)
        Me.CmdMesMessaggi.TabIndex = 28
        Me.CmdMesMessaggi.Text = "Messaggi"
        Me.CmdMesMessaggi.UseVisualStyleBackColor = False
        '
        'CmdMesPollreq
        '
        Me.CmdMesPollreq.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdMesPollreq.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdMesPollreq.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdMesPollreq.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdMesPollreq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdMesPollreq.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdMesPollreq.Location = New System.Drawing.Point(12, 450)
        Me.CmdMesPollreq.Name = "CmdMesPollreq"
        Me.CmdMesPollreq.Size = New System.Drawing.Size(102, 24)
        Me.CmdMesPollreq.TabIndex = 27
        Me.CmdMesPollreq.Text = "Poll req"
        Me.CmdMesPollreq.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 486)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Modalità"
        '
        'CmdModXML
        '
        Me.CmdModXML.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdModXML.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdModXML.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdModXML.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdModXML.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdModXML.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdModXML.Location = New System.Drawing.Point(120, 510)
        Me.CmdModXML.Name = "CmdModXML"
        Me.CmdModXML.Size = New System.Drawing.Size(102, 24)
        Me.CmdModXML.TabIndex = 31
        Me.CmdModXML.Text = "XML"
        Me.CmdModXML.UseVisualStyleBackColor = False
        '
        'CmdModTxt
        '
        Me.CmdModTxt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdModTxt.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdModTxt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdModTxt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdModTxt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdModTxt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdModTxt.Location = New System.Drawing.Point(12, 510)
        Me.CmdModTxt.Name = "CmdModTxt"
        Me.CmdModTxt.Size = New System.Drawing.Size(102, 24)
        Me.CmdModTxt.TabIndex = 30
        Me.CmdModTxt.Text = "Txt"
        Me.CmdModTxt.UseVisualStyleBackColor = False
        '
        'VerificaXML
        '
        Me.VerificaXML.AutoSize = True
        Me.VerificaXML.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerificaXML.Location = New System.Drawing.Point(12, 540)
        Me.VerificaXML.Name = "VerificaXML"
        Me.VerificaXML.Size = New System.Drawing.Size(133, 17)
        Me.VerificaXML.TabIndex = 32
        Me.VerificaXML.Text = "Verifica comando XML"
        Me.VerificaXML.UseVisualStyleBackColor = True
        '
        'CmdSendEPP
        '
        Me.CmdSendEPP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdSendEPP.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdSendEPP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdSendEPP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdSendEPP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSendEPP.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSendEPP.Location = New System.Drawing.Point(12, 564)
        Me.CmdSendEPP.Name = "CmdSendEPP"
        Me.CmdSendEPP.Size = New System.Drawing.Size(210, 24)
        Me.CmdSendEPP.TabIndex = 33
        Me.CmdSendEPP.Text = "Invia comando EPP"
        Me.CmdSendEPP.UseVisualStyleBackColor = False
        Me.CmdSendEPP.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 600)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Strumenti"
        '
        'CmdStrSettings
        '
        Me.CmdStrSettings.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdStrSettings.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdStrSettings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdStrSettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdStrSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdStrSettings.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdStrSettings.Image = CType(resources.GetObject("CmdStrSettings.Image"), System.Drawing.Image)
        Me.CmdStrSettings.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdStrSettings.Location = New System.Drawing.Point(120, 624)
        Me.CmdStrSettings.Name = "CmdStrSettings"
        Me.CmdStrSettings.Size = New System.Drawing.Size(102, 66)
        Me.CmdStrSettings.TabIndex = 36
        Me.CmdStrSettings.Text = "Settings"
        Me.CmdStrSettings.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdStrSettings.UseVisualStyleBackColor = False
        '
        'CmdStrNuovodominio
        '
        Me.CmdStrNuovodominio.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdStrNuovodominio.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CmdStrNuovodominio.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.CmdStrNuovodominio.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmdStrNuovodominio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdStrNuovodominio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdStrNuovodominio.Image = CType(resources.GetObject("CmdStrNuovodominio.Image"), System.Drawing.Image)
        Me.CmdStrNuovodominio.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdStrNuovodominio.Location = New System.Drawing.Point(12, 624)
        Me.CmdStrNuovodominio.Name = "CmdStrNuovodominio"
        Me.CmdStrNuovodominio.Size = New System.Drawing.Size(102, 66)
        Me.CmdStrNuovodominio.TabIndex = 35
        Me.CmdStrNuovodominio.Text = "Nuovo dominio"
        Me.CmdStrNuovodominio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdStrNuovodominio.UseVisualStyleBackColor = False
        '
        'Eppurl
        '
        Me.Eppurl.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eppurl.Location = New System.Drawing.Point(234, 300)
        Me.Eppurl.Name = "Eppurl"
        Me.Eppurl.Size = New System.Drawing.Size(264, 22)
        Me.Eppurl.TabIndex = 37
        Me.Eppurl.Visible = False
        '
        'Registrar
        '
        Me.Registrar.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Registrar.Location = New System.Drawing.Point(234, 330)
        Me.Registrar.Name = "Registrar"
        Me.Registrar.Size = New System.Drawing.Size(264, 22)
        Me.Registrar.TabIndex = 38
        Me.Registrar.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(504, 12)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(264, 276)
        Me.TextBox2.TabIndex = 39
        Me.TextBox2.Visible = False
        '
        'Lang
        '
        Me.Lang.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lang.Location = New System.Drawing.Point(234, 390)
        Me.Lang.Name = "Lang"
        Me.Lang.Size = New System.Drawing.Size(264, 22)
        Me.Lang.TabIndex = 40
        Me.Lang.Text = "it"
        Me.Lang.Visible = False
        '
        'Primavolta
        '
        Me.Primavolta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Primavolta.Location = New System.Drawing.Point(234, 420)
        Me.Primavolta.Name = "Primavolta"
        Me.Primavolta.Size = New System.Drawing.Size(264, 22)
        Me.Primavolta.TabIndex = 41
        Me.Primavolta.Text = "0"
        Me.Primavolta.Visible = False
        '
        'Password
        '
        Me.Password.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Password.Location = New System.Drawing.Point(234, 360)
        Me.Password.Name = "Password"
        Me.Password.Size = New System.Drawing.Size(264, 22)
        Me.Password.TabIndex = 42
        Me.Password.Visible = False
        '
        'Inoltra
        '
        Me.Inoltra.AutoSize = True
        Me.Inoltra.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Inoltra.Location = New System.Drawing.Point(504, 300)
        Me.Inoltra.Name = "Inoltra"
        Me.Inoltra.Size = New System.Drawing.Size(15, 14)
        Me.Inoltra.TabIndex = 43
        Me.Inoltra.UseVisualStyleBackColor = True
        Me.Inoltra.Visible = False
        '
        'Not_mittente
        '
        Me.Not_mittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Not_mittente.Location = New System.Drawing.Point(522, 300)
        Me.Not_mittente.Name = "Not_mittente"
        Me.Not_mittente.Size = New System.Drawing.Size(246, 22)
        Me.Not_mittente.TabIndex = 44
        Me.Not_mittente.Visible = False
        '
        'Not_destinatario
        '
        Me.Not_destinatario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Not_destinatario.Location = New System.Drawing.Point(522, 330)
        Me.Not_destinatario.Name = "Not_destinatario"
        Me.Not_destinatario.Size = New System.Drawing.Size(246, 22)
        Me.Not_destinatario.TabIndex = 45
        Me.Not_destinatario.Visible = False
        '
        'Not_smtp
        '
        Me.Not_smtp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Not_smtp.Location = New System.Drawing.Point(522, 360)
        Me.Not_smtp.Name = "Not_smtp"
        Me.Not_smtp.Size = New System.Drawing.Size(246, 22)
        Me.Not_smtp.TabIndex = 46
        Me.Not_smtp.Visible = False
        '
        'Autenticazione
        '
        Me.Autenticazione.AutoSize = True
        Me.Autenticazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Autenticazione.Location = New System.Drawing.Point(504, 402)
        Me.Autenticazione.Name = "Autenticazione"
        Me.Autenticazione.Size = New System.Drawing.Size(15, 14)
        Me.Autenticazione.TabIndex = 47
        Me.Autenticazione.UseVisualStyleBackColor = True
        Me.Autenticazione.Visible = False
        '
        'Not_user
        '
        Me.Not_user.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Not_user.Location = New System.Drawing.Point(522, 402)
        Me.Not_user.Name = "Not_user"
        Me.Not_user.Size = New System.Drawing.Size(246, 22)
        Me.Not_user.TabIndex = 48
        Me.Not_user.Visible = False
        '
        'Not_password
        '
        Me.Not_password.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Not_password.Location = New System.Drawing.Point(522, 432)
        Me.Not_password.Name = "Not_password"
        Me.Not_password.Size = New System.Drawing.Size(246, 22)
        Me.Not_password.TabIndex = 49
        Me.Not_password.Visible = False
        '
        'Not_porta
        '
        Me.Not_porta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Not_porta.Location = New System.Drawing.Point(522, 474)
        Me.Not_porta.Name = "Not_porta"
        Me.Not_porta.Size = New System.Drawing.Size(246, 22)
        Me.Not_porta.TabIndex = 51
        Me.Not_porta.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'UtilizzaSsl
        '
        Me.UtilizzaSsl.FormattingEnabled = True
        Me.UtilizzaSsl.Location = New System.Drawing.Point(522, 504)
        Me.UtilizzaSsl.Name = "UtilizzaSsl"
        Me.UtilizzaSsl.Size = New System.Drawing.Size(246, 23)
        Me.UtilizzaSsl.TabIndex = 52
        Me.UtilizzaSsl.Visible = False
        '
        'TimerLogin
        '
        Me.TimerLogin.Interval = 3000
        '
        'Databbonamento
        '
        Me.Databbonamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Databbonamento.Location = New System.Drawing.Point(522, 552)
        Me.Databbonamento.Name = "Databbonamento"
        Me.Databbonamento.Size = New System.Drawing.Size(246, 22)
        Me.Databbonamento.TabIndex = 53
        Me.Databbonamento.Visible = False
        '
        'Attivo
        '
        Me.Attivo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Attivo.Location = New System.Drawing.Point(522, 582)
        Me.Attivo.Name = "Attivo"
        Me.Attivo.Size = New System.Drawing.Size(246, 22)
        Me.Attivo.TabIndex = 54
        Me.Attivo.Visible = False
        '
        'Dataverifica
        '
        Me.Dataverifica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dataverifica.Location = New System.Drawing.Point(522, 612)
        Me.Dataverifica.Name = "Dataverifica"
        Me.Dataverifica.Size = New System.Drawing.Size(246, 22)
        Me.Dataverifica.TabIndex = 55
        Me.Dataverifica.Visible = False
        '
        'Tentativi
        '
        Me.Tentativi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tentativi.Location = New System.Drawing.Point(522, 642)
        Me.Tentativi.Name = "Tentativi"
        Me.Tentativi.Size = New System.Drawing.Size(246, 22)
        Me.Tentativi.TabIndex = 56
        Me.Tentativi.Visible = False
        '
        'WebView21
        '
        Me.WebView21.AllowExternalDrop = True
        Me.WebView21.CreationProperties = Nothing
        Me.WebView21.DefaultBackgroundColor = System.Drawing.Color.White
        Me.WebView21.Location = New System.Drawing.Point(235, 13)
        Me.WebView21.Name = "WebView21"
        Me.WebView21.Size = New System.Drawing.Size(150, 180)
        Me.WebView21.TabIndex = 57
        Me.WebView21.ZoomFactor = 1.0R
        '
        'Frm_principale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1096, 814)
        Me.Controls.Add(Me.WebView21)
        Me.Controls.Add(Me.Tentativi)
        Me.Controls.Add(Me.Dataverifica)
        Me.Controls.Add(Me.Attivo)
        Me.Controls.Add(Me.Databbonamento)
        Me.Controls.Add(Me.UtilizzaSsl)
        Me.Controls.Add(Me.Not_porta)
        Me.Controls.Add(Me.Not_password)
        Me.Controls.Add(Me.Not_user)
        Me.Controls.Add(Me.Autenticazione)
        Me.Controls.Add(Me.Not_smtp)
        Me.Controls.Add(Me.Not_destinatario)
        Me.Controls.Add(Me.Not_mittente)
        Me.Controls.Add(Me.Inoltra)
        Me.Controls.Add(Me.Password)
        Me.Controls.Add(Me.Primavolta)
        Me.Controls.Add(Me.Lang)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Registrar)
        Me.Controls.Add(Me.Eppurl)
        Me.Controls.Add(Me.CmdStrSettings)
        Me.Controls.Add(Me.CmdStrNuovodominio)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CmdSendEPP)
        Me.Controls.Add(Me.VerificaXML)
        Me.Controls.Add(Me.CmdModXML)
        Me.Controls.Add(Me.CmdModTxt)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CmdMesMessaggi)
        Me.Controls.Add(Me.CmdMesPollreq)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CmdDomStarttransfer)
        Me.Controls.Add(Me.CmdDomOktransfer)
        Me.Controls.Add(Me.CmdDomQuerytransfer)
        Me.Controls.Add(Me.CmdDomDenytransfer)
        Me.Controls.Add(Me.CmdDomRestore)
        Me.Controls.Add(Me.CmdDomSetstato)
        Me.Controls.Add(Me.CmdDomElimina)
        Me.Controls.Add(Me.CmdDomModns)
        Me.Controls.Add(Me.CmdDomModifica)
        Me.Controls.Add(Me.CmdDomNuovo)
        Me.Controls.Add(Me.CmdDomInfo)
        Me.Controls.Add(Me.CmdDomCheck)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CmdConElimina)
        Me.Controls.Add(Me.CmdConModifica)
        Me.Controls.Add(Me.CmdConNuovo)
        Me.Controls.Add(Me.CmdConInfo)
        Me.Controls.Add(Me.CmdConCheck)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.CmdLogout)
        Me.Controls.Add(Me.CmdPassword)
        Me.Controls.Add(Me.CmdLogin)
        Me.Controls.Add(Me.CmdHello)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "Frm_principale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Epp Client 4.0.0"
        CType(Me.WebView21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
