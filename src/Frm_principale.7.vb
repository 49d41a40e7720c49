' Prepares a per-user copy of the Access database from the install folder, starts WebView2 with
' its own cache folder, then loads the single settings row from T_setting into the form's
' controls. The notification password is decrypted as it is loaded. After showing the form, it
' blocks use and opens the settings window if isSettingok fails; otherwise, when
' verifica_abbonamento_new succeeds, it arms the autologin and polling timers. Failures in
' database setup or settings loading clear effettualogout and close the form, while a WebView2
' failure only shows a message and stops loading.
Imports System.IO
Imports ADODB
Imports MimeKit
Imports MailKit.Net.Smtp

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Web.WebView2.WinForms
Imports Microsoft.Web.WebView2.Core


Partial Public Class Frm_principale
	Inherits System.Windows.Forms.Form

	Private Async Sub Frm_principale_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        urlEPP = "https://epp.example/"
        maxtentativi = 10
        effettuaautologin = False
		' effettualogout starts True and is cleared only on the error paths that close the form.
		effettualogout = True
		' The position of these three entries matters: the utilizzaSSL column stores an index that
		' is assigned straight back to SelectedIndex below.
		UtilizzaSsl.Items.Add("Nessuna crittografia")
		UtilizzaSsl.Items.Add("Utilizza SSL")
		UtilizzaSsl.Items.Add("Utilizza TLS")


        Dim database As String = "database.mdb"
        Dim userAppPath = Path.GetDirectoryName(GetDatabasePath())
        Dim userDbPath = Path.Combine(userAppPath, database)
        Dim installDbPath = Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "database", database)

        Try
            If Not Directory.Exists(userAppPath) Then
                Directory.CreateDirectory(userAppPath)
            End If

            ' The install copy is made only when no user database exists, so existing user data is
            ' never replaced; overwrite False makes Copy throw rather than overwrite.
            If Not File.Exists(userDbPath) Then
                If File.Exists(installDbPath) Then
                    File.Copy(installDbPath, userDbPath, False)
                    ' A copied file keeps its source attributes, so a read-only flag is cleared to
                    ' let the database be written.
                    Dim attrs As FileAttributes = File.GetAttributes(userDbPath)
                    If (attrs And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                        File.SetAttributes(userDbPath, attrs And Not FileAttributes.ReadOnly)
                    End If
                Else
                    MessageBox.Show("Database sorgente non trovato nella cartella di installazione!", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' This leaves the form open but with nothing loaded.
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MessageBox.Show($"Errore durante la configurazione del database: {ex.Message}", "Errore Critico", MessageBoxButtons.OK, MessageBoxIcon.Error)
            effettualogout = False
            Me.Close()
            Exit Sub
        End Try

        Try
            ' Modifica percorso cache WebView2
            Dim webViewCachePath = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Example Software", "Epp Client 4.0", "WebView2")
            ' The cache folder is created if absent and then passed as the user data folder when
            ' the WebView2 environment is created.
            If Not Directory.Exists(webViewCachePath) Then
                Directory.CreateDirectory(webViewCachePath)
            End If

            ' The environment must exist before EnsureCoreWebView2Async, and NavigateToString
            ' further down needs CoreWebView2 to be ready.
            Dim env = Await CoreWebView2Environment.CreateAsync(Nothing, webViewCachePath)
			Await WebView21.EnsureCoreWebView2Async(env)
		Catch ex As Exception
			MessageBox.Show($"Microsoft Edge WebView2 Runtime non installato: {ex.Message}", "Errore Critico", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End Try

		Try
			Dim cn As New ADODB.Connection
			cn.ConnectionString = Str_ConnectionString
			cn.Open()
			' Only the current, first row is read, so T_setting is treated as a single-row table.
			Dim sql As String = 	"SELECT * FROM T_setting;"
			Dim rs As New ADODB.Recordset
			rs.ActiveConnection = cn
			rs.Source = sql
		    rs.CursorType =ADODB.CursorTypeEnum.adOpenStatic
			rs.CursorLocation = ADODB.CursorLocationEnum.adUseServer
			rs.LockType = ADODB.LockTypeEnum.adLockOptimistic
			rs.Open()

            Dim objCrypt As New EnDeCrypt(str_chiave)

            ' Appending "" turns a DBNull into an empty string. Fields read without it, and the
            ' CDate conversions, throw on null and fall to the Catch below.
            Registrar.Text = rs.Fields("registrar").Value & ""
			Attivo.Text = rs.Fields("attivo").Value
            Databbonamento.Text = CDate(rs.Fields("dataabbonamento").Value).ToString("yyyy-MM-dd")
            Dataverifica.Text = CDate(rs.Fields("dataverifica").Value).ToString("yyyy-MM-dd")
            Tentativi.Text = rs.Fields("tentativi").Value


			' The checkboxes are only ever set to True, so a False value leaves the designer
			' default.
			If rs.Fields("inoltra").Value = True Then
				Inoltra.Checked = True
			End If
			Not_mittente.Text = rs.Fields("not_mittente").Value & ""
			Not_destinatario.Text = rs.Fields("not_destinatario").Value & ""
			Not_smtp.Text = rs.Fields("not_smtp").Value & ""
			If rs.Fields("autenticazione").Value = True Then
				Autenticazione.Checked = True
			End If
			Not_user.Text = rs.Fields("not_user").Value & ""
			' The password is stored encrypted with the str_chiave key and shown decrypted.
			Not_password.Text = objCrypt.DecryptData(rs.Fields("not_password").Value)
			' A stored value outside 0 to 2 makes SelectedIndex throw, which ends loading through
			' the Catch.
			UtilizzaSsl.SelectedIndex = rs.Fields("utilizzaSSL").Value
            Not_porta.Text = rs.Fields("not_porta").Value & ""

            Lang.Text =  rs.Fields("lingua").Value & ""
            rs.Close()
            rs = Nothing

            pagina = 1

            Dim navigato As Boolean = False

			cn.Close()
			cn = Nothing

            ' Ora mostra la finestra
            Me.Show()
            ' The form is shown before the checks below, so a settings window opened on failure
            ' appears over it.
            Me.TextBox1.Focus()
            Me.CmdModTxt.PerformClick()

            If Not isSettingok() Then
                Dim testo_box As String = "Per poter proseguire è necessario attivare il prodotto." & "<br><br>"
                testo_box &= "Impostare il nome REG nell'area settings." & "<br><br>"
                WebView21.NavigateToString("<html><head>" & str_webview_class & "</head><body><b>" & str_titolo_app & "</b><br><br>" & testo_box & "</body></html>")


                disattiva()

                ' Any settings windows already open are closed first, leaving a single instance.
                For Each f As Frm_settings In Application.OpenForms.OfType(Of Frm_settings).ToList()
                    f.Close()
                Next
                Dim pannello_setting As Frm_settings
                pannello_setting = New Frm_settings
                pannello_setting.Show()
            Else
                If verifica_abbonamento_new(True) Then
                    effettuaautologin = True
                    ' navigato is always False here, so autologin alone decides whether TimerLogin
                    ' starts.
                    If (autologin) And (Not navigato) Then
                        TimerLogin.Enabled = True
                    End If

                    If autopollreq Then
						Me.start_timer()
					End If
				End If
            End If
		Catch ex As Exception
			MsgBox("Errore nel caricamento del software" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, str_titolo_app)
			effettualogout = False
			Me.Close()
			Exit Sub
		End Try

	End Sub

End Class
