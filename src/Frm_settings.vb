' Shows and edits the settings read from the first row of table T_setting: registrar credentials,
' EPP URL, six name servers, language, startup options and SMTP forwarding. Loading opens an ADODB
' recordset, decrypts the two stored passwords with EnDeCrypt keyed by str_chiave, and fills the
' controls. Saving checks the inputs, writes every field back through a second recordset with the
' passwords encrypted, and copies the values onto the open Frm_principale. A change of registrar
' also resets the subscription fields in the row and on the main form. A separate button appends
' messages from another database file into T_Messaggi.
Imports ADODB
Public Class Frm_settings
    Private Sub Frm_settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UtilizzaSSL.Items.Add("Nessuna crittografia")
        UtilizzaSSL.Items.Add("Utilizza SSL")
        ' Items are added in this order so that the list index is the number stored in
        ' utilizzaSSL: 0 for no encryption, 1 for SSL, 2 for TLS.
        UtilizzaSSL.Items.Add("Utilizza TLS")


        Dim cn As New ADODB.Connection
        cn.ConnectionString = Str_ConnectionString
        cn.Open()
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cn
        cmd.CommandText = ("SELECT * FROM T_setting;")
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cn
        rs.Source = cmd
        ' A static server-side cursor with optimistic locking gives an updatable recordset, and
        ' all fields below are read from the current record, the first one after Open.
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.CursorLocation = CursorLocationEnum.adUseServer
        rs.LockType = LockTypeEnum.adLockOptimistic
        rs.Open()
        ' CmdSalva builds EnDeCrypt with the same key, so values it encrypts can be decrypted
        ' here.
        Dim DC As New EnDeCrypt(str_chiave)

        ' Appending an empty string turns a DBNull column into "", so the Text assignment does not
        ' fail on null values.
        Registrar.Text = rs.Fields.Item("registrar").Value & ""
        Try
            ' If DecryptData throws, for example on a value it did not produce, the raw column
            ' value is shown as it is.
            Password.Text = DC.DecryptData(rs.Fields.Item("password").Value)
        Catch
            Password.Text = rs.Fields.Item("password").Value
        End Try
        Eppurl.Text = rs.Fields.Item("eppurl").Value & ""
        Ns1.Text = rs.Fields.Item("ns1").Value & ""
        Ns2.Text = rs.Fields.Item("ns2").Value & ""
        Ns3.Text = rs.Fields.Item("ns3").Value & ""
        Ns4.Text = rs.Fields.Item("ns4").Value & ""
        Ns5.Text = rs.Fields.Item("ns5").Value & ""
        Ns6.Text = rs.Fields.Item("ns6").Value & ""
        ' A null or empty language column falls back to "IT".
        If rs.Fields.Item("lingua").Value & "" <> "" Then
            Lingua.Text = rs.Fields.Item("lingua").Value & ""
        Else
            Lingua.Text = "IT"
        End If


        ' A False value leaves the checkbox as it is, because only the True case is handled.
        If rs.Fields.Item("autologin").Value Then
            CheckBox1.Checked = True
        End If
        If rs.Fields.Item("chkmsg").Value Then
            CheckBox2.Checked = True
        End If

        ' The SMTP controls are enabled only when forwarding is on. When the value changes,
        ' setting Checked also raises Inoltra_CheckedChanged, which applies the same states.
        If rs.Fields.Item("inoltra").Value = True Then
            Inoltra.Checked = True
            Not_mittente.Enabled = True
            Not_destinatario.Enabled = True
            Not_smtp.Enabled = True
            Autenticazione.Enabled = True
            Not_username.Enabled = True
            Not_password.Enabled = True
            Not_porta.Enabled = True
            UtilizzaSSL.Enabled = True
        Else
            Inoltra.Checked = False
            Not_mittente.Enabled = False
            Not_destinatario.Enabled = False
            Not_smtp.Enabled = False
            Autenticazione.Enabled = False
            Not_username.Enabled = False
            Not_password.Enabled = False
            Not_porta.Enabled = False
            UtilizzaSSL.Enabled = False
        End If
        Not_mittente.Text = rs.Fields.Item("not_mittente").Value & ""
        Not_destinatario.Text = rs.Fields.Item("not_destinatario").Value & ""
        Not_smtp.Text = rs.Fields.Item("not_smtp").Value & ""
        If rs.Fields.Item("autenticazione").Value Then
            Autenticazione.Checked = True
        End If
        Not_username.Text = rs.Fields.Item("not_user").Value & ""
        Try
            Not_password.Text = DC.DecryptData(rs.Fields.Item("not_password").Value)
        Catch
            Not_password.Text = rs.Fields.Item("not_password").Value & ""
        End Try
        Not_porta.Text = rs.Fields.Item("not_porta").Value & ""
        ' The stored number becomes the list index, so it must be -1, 0, 1 or 2, or the ComboBox
        ' throws ArgumentOutOfRangeException.
        UtilizzaSSL.SelectedIndex = rs.Fields.Item("utilizzaSSL").Value
        rs.Update()
        rs.Close()
        rs = Nothing
        cmd = Nothing
        cn.Close()
        cn = Nothing
    End Sub

    Private Sub CmdSalva_Click(sender As Object, e As EventArgs) Handles CmdSalva.Click
        Dim errore As String = ""
        ' Finds the main form that is already open. FirstOrDefault returns Nothing if it is not
        ' open, and the save branch reads and writes its controls directly.
        Dim form_principale As Frm_principale = (From c In Application.OpenForms.OfType(Of Frm_principale) Select c).FirstOrDefault
        ' The placeholder "NOME-REG" counts as a missing registrar. Errors collect one per line
        ' and are shown together in a single message box.
        If Registrar.Text = "" Or Registrar.Text = "NOME-REG" Then
            errore &= "Inserire il registrar." & vbCrLf
        ElseIf IsAlfanumericoETrattini(Registrar.Text) = False Then
            errore &= "Inserire il registrar correttamente." & vbCrLf
        End If
        If Lingua.Text = "" Then
            errore &= "Inserire la lingua." & vbCrLf
        End If
        If Password.Text = "" Then
            errore &= "Inserire la passwword." & vbCrLf
        End If
        If Eppurl.Text = "" Then
            errore &= "Inserire l'eppurl." & vbCrLf
        End If
        ' The SMTP fields are checked only when forwarding is on. Username and password are not
        ' checked, even when authentication is ticked.
        If Inoltra.Checked = True Then
            If IsMail(Not_mittente.Text) = False Then
                errore &= "Inserire l'indirizzo e-mail del mittente correttamente." & vbCrLf
            End If

            If IsMail(Not_destinatario.Text) = False Then
                errore &= "Inserire l'indirizzo e-mail del destinatario correttamente." & vbCrLf
            End If
            If Not_smtp.Text = "" Then
                errore &= "Inserire l'indirizzo del server smtp." & vbCrLf
            End If
            If Not_porta.Text = "" Then
                errore &= "Inserire la porta del server smtp." & vbCrLf
            End If
        End If
        ' The database is opened and written only when no check failed.
        If errore = "" Then
            Dim cn As New ADODB.Connection
            cn.ConnectionString = Str_ConnectionString
            cn.Open()
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = cn
            cmd.CommandText = ("SELECT * FROM T_setting;")
            Dim rs As New ADODB.Recordset
            rs.ActiveConnection = cn
            rs.Source = cmd
            rs.CursorType = CursorTypeEnum.adOpenStatic
            rs.CursorLocation = CursorLocationEnum.adUseServer
            rs.LockType = LockTypeEnum.adLockOptimistic
            rs.Open()

            rs.Fields.Item("registrar").Value = Registrar.Text
            Dim DC As New EnDeCrypt(str_chiave)
            Dim Codice As String = ""
            ' If encryption fails, a message is shown and the password column keeps its old value,
            ' while the other fields are still saved.
            Try
                rs.Fields.Item("password").Value = DC.EncryptData(Password.Text)
            Catch
                MsgBox("Impossibile codificare la password EPP.", MsgBoxStyle.Information, str_titolo_app)
            End Try
            rs.Fields.Item("eppurl").Value = Eppurl.Text
            rs.Fields.Item("ns1").Value = Ns1.Text
            rs.Fields.Item("ns2").Value = Ns2.Text
            rs.Fields.Item("ns3").Value = Ns3.Text
            rs.Fields.Item("ns4").Value = Ns4.Text
            rs.Fields.Item("ns5").Value = Ns5.Text
            rs.Fields.Item("ns6").Value = Ns6.Text
            rs.Fields.Item("autologin").Value = CheckBox1.Checked
            rs.Fields.Item("chkmsg").Value = CheckBox2.Checked

            rs.Fields.Item("lingua").Value = Lingua.Text
            rs.Fields.Item("inoltra").Value = Inoltra.Checked
            rs.Fields.Item("not_mittente").Value = Not_mittente.Text
            rs.Fields.Item("not_destinatario").Value = Not_destinatario.Text
            rs.Fields.Item("not_smtp").Value = Not_smtp.Text
            rs.Fields.Item("autenticazione").Value = Autenticazione.Checked
            rs.Fields.Item("not_user").Value = Not_username.Text
            Try
                rs.Fields.Item("not_password").Value = DC.EncryptData(Not_password.Text)
            Catch
                MsgBox("Impossibile codificare la password SMTP.", MsgBoxStyle.Information, str_titolo_app)


            End Try
            rs.Fields.Item("not_porta").Value = Not_porta.Text
            rs.Fields.Item("utilizzaSSL").Value = UtilizzaSSL.SelectedIndex
            ' Compares the registrar now on the main form with the new one, ignoring case. This
            ' must run before the main form's Registrar is overwritten below.
            If UCase(form_principale.Registrar.Text) <> UCase(Registrar.Text) Then
                rs.Fields.Item("tentativi").Value = 0
                rs.Fields.Item("attivo").Value = 4
                rs.Fields.Item("dataabbonamento").Value = CDate("1970-01-01")
                rs.Fields.Item("dataverifica").Value = CDate("1970-01-01")
                ' With the values above, Codice becomes "4-1970-01-01-1970-01-01-0". It is stored
                ' encrypted alongside the separate status, date and attempt fields.
                Codice = "4" & "-" & CDate("1970-01-01").ToString("yyyy-MM-dd") & "-" & CDate("1970-01-01").ToString("yyyy-MM-dd") & "-" & 0
                rs.Fields.Item("codice").Value = DC.EncryptData(Codice)
                form_principale.Attivo.Text = "4"
                ' Parsing and reformatting with the invariant culture gives the text "1970-01-01"
                ' whatever the system locale is.
                form_principale.Databbonamento.Text = DateTime.ParseExact("1970-01-01", "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture).ToString("yyyy-MM-dd")
                form_principale.Dataverifica.Text = DateTime.ParseExact("1970-01-01", "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture).ToString("yyyy-MM-dd")
                form_principale.Tentativi.Text = 0

            End If
            ' Copies the saved values onto the main form so it uses them without rereading the
            ' table. The passwords are copied as shown in the text boxes, before encryption.
            form_principale.Registrar.Text = Registrar.Text
            form_principale.Password.Text = Password.Text
            form_principale.Eppurl.Text = Eppurl.Text
            form_principale.Lang.Text = Lingua.Text
            form_principale.Inoltra.Checked = Inoltra.Checked
            form_principale.Not_mittente.Text = Not_mittente.Text
            form_principale.Not_destinatario.Text = Not_destinatario.Text
            form_principale.Not_smtp.Text = Not_smtp.Text
            form_principale.Autenticazione.Checked = Autenticazione.Checked
            form_principale.Not_user.Text = Not_username.Text
            form_principale.Not_password.Text = Not_password.Text
            form_principale.UtilizzaSsl.SelectedIndex = UtilizzaSSL.SelectedIndex
            form_principale.Not_porta.Text = Not_porta.Text
            ' The chkmsg option takes effect at once by stopping or starting the main form's
            ' timer.
            If CheckBox2.Checked = False Then
                form_principale.ferma_timer()
            Else
                form_principale.start_timer()
            End If

            ' Update writes all assigned fields in one step. The connection is closed before the
            ' subscription check runs.
            rs.Update()
            rs.Close()
            rs = Nothing
            cmd = Nothing
            cn.Close()
            cn = Nothing
            DC = Nothing
            ' The subscription check is skipped while the registrar is still the placeholder.
            If UCase(Registrar.Text) <> "NOME-REG" Then
                form_principale.verifica_abbonamento_new(False)
            End If
            Me.Close()
        Else
            MsgBox(errore, MsgBoxStyle.Exclamation, str_titolo_app)
        End If

    End Sub


    ''' <summary>
    ''' Enables the same controls that the Load handler enables, so the form keeps one rule for the
    ''' forwarding fields.
    ''' </summary>
    Private Sub Inoltra_CheckedChanged(sender As Object, e As EventArgs) Handles Inoltra.CheckedChanged
        If Inoltra.Checked = True Then
            Not_mittente.Enabled = True
            Not_destinatario.Enabled = True
            Not_smtp.Enabled = True
            Autenticazione.Enabled = True
            Not_username.Enabled = True
            Not_password.Enabled = True
            Not_porta.Enabled = True
            UtilizzaSSL.Enabled = True
        Else
            Not_mittente.Enabled = False
            Not_destinatario.Enabled = False
            Not_smtp.Enabled = False
            Autenticazione.Enabled = False
            Not_username.Enabled = False
            Not_password.Enabled = False
            Not_porta.Enabled = False
            UtilizzaSSL.Enabled = False
        End If


    End Sub

    Private Sub Autenticazione_CheckedChanged(sender As Object, e As EventArgs) Handles Autenticazione.CheckedChanged

    End Sub


    Private Sub Importa_Click(sender As Object, e As EventArgs) Handles Importa.Click
        If FileIO.FileSystem.FileExists(fileMessaggi.Text) Then
            Try
                Dim sqlconn As String

                ' The IN clause makes the SELECT read T_Messaggi from the external database file
                ' named in the text box. Single quotes are doubled so the path stays inside the
                ' SQL literal: a'b.mdb becomes 'a''b.mdb'.
                sqlconn = "INSERT INTO T_Messaggi ( data, id, msg, rif, Xml) Select data, id, msg, rif, xml  FROM T_Messaggi In '" & Replace(fileMessaggi.Text, "'", "''") & "';"

                Dim conn As New ADODB.Connection
                conn.ConnectionString = Str_ConnectionString
                conn.Open()

                ' Any error raised while opening the connection or running the append goes to the
                ' Catch block, which shows one generic message.
                conn.Execute(sqlconn)
                MsgBox("I messaggi sono stati importati correttamente.", MsgBoxStyle.Information, str_titolo_app)
                ' Clearing the path and disabling the button stops a second click from appending
                ' the same file again.
                fileMessaggi.Text = ""
                Importa.Enabled = False
                conn.Close()
            Catch
                MsgBox("Importazione non riuscita.", MsgBoxStyle.Information, str_titolo_app)
            End Try

        Else
            MsgBox("Impossibile trovare il file.", MsgBoxStyle.Information, str_titolo_app)
        End If
    End Sub


    Private Sub Not_porta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Not_porta.KeyPress
        ' Marking the key as Handled drops every typed character except digits. Control keys such
        ' as Backspace still pass, so the port can be edited.
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
End Class
