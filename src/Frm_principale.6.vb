Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports MimeKit

Partial Public Class Frm_principale
    Inherits System.Windows.Forms.Form

#Region "Nuovo dominio"
    ''' <summary>
    ''' Handles parts of the main form: opening the new-domain window, timer-driven message polling
    ''' and a one-time automatic login, and the subscription check that decides whether the form's
    ''' command buttons can be used. verifica_abbonamento_new first compares the encrypted code
    ''' stored in the settings row with the row's own status, dates and attempt count; if they
    ''' differ, it resets the row and closes the form. Otherwise it asks the online service for the
    ''' registrar's status and stores the reply, with a new encrypted code, only when the reply's
    ''' CalcolaMD5-based code matches. Each failed check goes through incrementa_tentativi. The
    ''' final status then picks attiva or disattiva and builds the HTML message shown in WebView21.
    ''' </summary>
    Private Sub CmdStrNuovodominio_Click(sender As Object, e As EventArgs) Handles CmdStrNuovodominio.Click
        ' ToList takes a snapshot first, because closing a form removes it from
        ' Application.OpenForms, and changing that collection while enumerating it directly would
        ' throw; this leaves at most one new-domain window open.
        For Each f As Frm_nuovodominio In Application.OpenForms.OfType(Of Frm_nuovodominio).ToList()
            f.Close()
        Next

        Dim NuovoDominio As New Frm_nuovodominio
        NuovoDominio.Show()
    End Sub

#End Region

#Region "Timers"
    ''' <summary>
    ''' Each tick runs the same path as pressing the poll button, so its interval sets how often
    ''' queued messages are fetched.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        'Recupera messaggi in coda
        CmdMesPollreq_Click(sender, e)
    End Sub

    Private Sub Frm_principale_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub

    ''' <summary>
    ''' The timer is disabled before login so the handler runs only once; autologged is set after
    ''' CmdLogin_Click returns, whatever the login outcome.
    ''' </summary>
    Private Sub TimerLogin_Tick(sender As Object, e As EventArgs) Handles TimerLogin.Tick
        TimerLogin.Enabled = False
        CmdLogin_Click(sender, e)
        autologged = True
    End Sub

#End Region

#Region "Verifica abbonamento"
    ''' <summary>
    ''' Records one failed verification. The code is rebuilt from the Attivo, Databbonamento,
    ''' Dataverifica and Tentativi text boxes, so they must hold exactly the yyyy-MM-dd values
    ''' stored in the row; otherwise the next start fails the integrity check in
    ''' verifica_abbonamento_new.
    ''' </summary>
    Private Sub incrementa_tentativi()

        Dim crypttripledes = New EnDeCrypt(str_chiave)

        Dim cn As New ADODB.Connection
        cn.ConnectionString = [Str_ConnectionString]
        cn.Open()
        Tentativi.Text = CInt(Tentativi.Text) + 1
        ' Same layout that verifica_abbonamento_new rebuilds from the row, e.g. "1-<subscription
        ' date>-<check date>-2" after the second failure.
        Dim codice As String = Attivo.Text + "-" + Databbonamento.Text + "-" + Dataverifica.Text + "-" + Tentativi.Text
        cn.Execute("Update t_setting set tentativi = " + Tentativi.Text + ", codice='" + crypttripledes.EncryptData(codice) + "' where key=1;")
        cn.Close()
        cn = Nothing
        ' The count is compared only after it is saved, so the call that pushes it past
        ' maxtentativi also disables the commands.
        If CInt(Tentativi.Text) > maxtentativi Then
            disattiva()
        End If
    End Sub
    ''' <summary>
    ''' Keep this list and the one in attiva identical; each currently covers the same 26 command
    ''' buttons.
    ''' </summary>
    Private Sub disattiva()
        CmdHello.Enabled = False
        CmdLogin.Enabled = False
        CmdPassword.Enabled = False
        CmdLogout.Enabled = False
        CmdConCheck.Enabled = False
        CmdConInfo.Enabled = False
        CmdConNuovo.Enabled = False
        CmdConModifica.Enabled = False
        CmdConElimina.Enabled = False
        CmdDomCheck.Enabled = False
        CmdDomInfo.Enabled = False
        CmdDomNuovo.Enabled = False
        CmdDomModifica.Enabled = False
        CmdDomModns.Enabled = False
        CmdDomElimina.Enabled = False
        CmdDomRestore.Enabled = False
        CmdDomSetstato.Enabled = False
        CmdDomQuerytransfer.Enabled = False
        CmdDomDenytransfer.Enabled = False
        CmdDomStarttransfer.Enabled = False
        CmdDomOktransfer.Enabled = False
        CmdMesPollreq.Enabled = False
        CmdMesMessaggi.Enabled = False
        CmdModTxt.Enabled = False
        CmdModXML.Enabled = False
        CmdStrNuovodominio.Enabled = False
    End Sub
    Private Sub attiva()
        CmdHello.Enabled = True
        CmdLogin.Enabled = True
        CmdPassword.Enabled = True
        CmdLogout.Enabled = True
        CmdConCheck.Enabled = True
        CmdConInfo.Enabled = True
        CmdConNuovo.Enabled = True
        CmdConModifica.Enabled = True
        CmdConElimina.Enabled = True
        CmdDomCheck.Enabled = True
        CmdDomInfo.Enabled = True
        CmdDomNuovo.Enabled = True
        CmdDomModifica.Enabled = True
        CmdDomModns.Enabled = True
        CmdDomElimina.Enabled = True
        CmdDomRestore.Enabled = True
        CmdDomSetstato.Enabled = True
        CmdDomQuerytransfer.Enabled = True
        CmdDomDenytransfer.Enabled = True
        CmdDomStarttransfer.Enabled = True
        CmdDomOktransfer.Enabled = True
        CmdMesPollreq.Enabled = True
        CmdMesMessaggi.Enabled = True
        CmdModTxt.Enabled = True
        CmdModXML.Enabled = True
        CmdStrNuovodominio.Enabled = True
    End Sub
    ''' <summary>
    ''' Returns True only when the row passes its integrity check and the final status is "1";
    ''' showlogin only changes the message about automatic login.
    ''' </summary>
    Public Function verifica_abbonamento_new(showlogin As Boolean) As Boolean
        Dim crypttripledes = New EnDeCrypt(str_chiave)
        Dim ok_abbonamento_dati_locali As Boolean = False
        Dim ok_abbonamento_verifica_online As Boolean = False

        Dim cn As New ADODB.Connection
        cn.ConnectionString = [Str_ConnectionString]
        cn.Open()

        Dim sSQL = "SELECT * FROM T_setting;"
        Dim rs As ADODB.Recordset
        rs = New ADODB.Recordset
        rs.ActiveConnection = cn
        Dim rsout = cn.Execute(sSQL)
        rs.Source = rsout
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rs.CursorLocation = ADODB.CursorLocationEnum.adUseServer
        rs.LockType = ADODB.LockTypeEnum.adLockOptimistic
        rs.Open()
        ' Only the recordset's current row, the first one returned, is read, while every update
        ' targets key=1.
        Dim codicelocale = rs.Fields("attivo").Value & "-" & CDate(rs.Fields("dataabbonamento").Value).ToString("yyyy-MM-dd") & "-" & CDate(rs.Fields("dataverifica").Value).ToString("yyyy-MM-dd") & "-" & rs.Fields("tentativi").Value

        ' Any difference between the decrypted code and the row's plain fields counts as altered
        ' data, including a count changed by a write that skipped the code.
        If crypttripledes.DecryptData(rs.Fields("codice").Value) <> codicelocale Then
            MsgBox("Incongruenza dati database." + vbCrLf + vbCrLf + "Necessario riavvio del software e successiva attivazione.", MsgBoxStyle.Information, [str_titolo_app])
            Dim cntxx As New ADODB.Connection
            cntxx.ConnectionString = [Str_ConnectionString]
            cntxx.Open()
            ' The row is reset to status 4 with the 1970-01-01 dates and a zero count, and its
            ' code is re-encrypted to match. The next start therefore passes the integrity check
            ' and asks for activation.
            Tentativi.Text = maxtentativi
            Dim codicenew As String = "4" + "-1970-01-01" + "-1970-01-01-" + "0"
            cntxx.Execute("Update t_setting set attivo=4, dataabbonamento=#1970/01/01#, dataverifica=#1970/01/01#, tentativi = 0, codice='" + crypttripledes.EncryptData(codicenew) + "' where key=1;")
            cntxx.Close()
            ok_abbonamento_dati_locali = False
        Else
            ok_abbonamento_dati_locali = True
        End If
        rs.Close()
        rs = Nothing
        Dim sMsg = ""
        ' The form is closed without logging out, and the method returns False because the online
        ' flag is still unset.
        If Not ok_abbonamento_dati_locali Then
            sMsg = "Necessario riavvio del software.<br><br>"
            WebView21.NavigateToString("<html><head>" & str_webview_class & "</head><body><b>" & [str_titolo_app] & "</b><br><br>" & sMsg & "</body></html>")
            effettualogout = False
            Me.Close()
            Return ok_abbonamento_verifica_online
        End If
        ' A registrar name equal to NOME-REG, in any case, is handled like an unset name and goes
        ' straight to the activation message.
        If UCase(Registrar.Text) <> "NOME-REG" Then
            Dim wr = urlEPP & "check-abbonamento.asp?nome-reg=" & Registrar.Text & "&ver=" & str_versione_app

            Try

                Dim request = DirectCast(System.Net.WebRequest.Create(wr), HttpWebRequest)
                ' Both limits are in milliseconds, so connecting and reading the reply each time
                ' out after 10 seconds and fall into the WebException branch.
                request.Timeout = 10000
                request.ReadWriteTimeout = 10000
                request.Method = "GET"

                Using response = DirectCast(request.GetResponse(), HttpWebResponse)
                    Using sr = New StreamReader(response.GetResponseStream())

                        Dim result = sr.ReadToEnd()
                        Dim issue As JObject = JObject.Parse(result)
                        Dim val_attivo As Integer = issue("attivo")
                        ' ParseExact throws if the service sends any other date format; the
                        ' general Catch then counts that as a failed attempt.
                        Dim val_abbonamento As Date = Date.ParseExact(issue("abbonamento").ToString, "yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)
                        Dim val_data As Date = Date.ParseExact(issue("data").ToString, "yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)
                        Dim val_codice As String = issue("codice")

                        ' The reply is accepted only if its codice equals the CalcolaMD5 value of
                        ' the upper-cased registrar, the reply's check date and str_chiave, joined
                        ' by dashes. Any other value changes nothing stored and only counts an
                        ' attempt.
                        If CalcolaMD5(UCase(Registrar.Text) & "-" & val_data.ToString("yyyy-MM-dd") & "-" & str_chiave) = val_codice Then
                            Dim cntxx As New ADODB.Connection
                            cntxx.ConnectionString = [Str_ConnectionString]
                            Dim dataab As String = val_abbonamento.ToString("yyyy-MM-dd")
                            Dim datacheck As String = val_data.ToString("yyyy-MM-dd")
                            ' The count is written as 0 both in the code and in the tentativi
                            ' column, so a valid reply clears earlier failures.
                            Dim codicenew As String = val_attivo & "-" & dataab & "-" & datacheck & "-" & "0"
                            cntxx.Open()
                            cntxx.Execute("Update t_setting set attivo=" & val_attivo & ", dataabbonamento=#" & dataab & "#, dataverifica=#" & datacheck & "#, codice='" + crypttripledes.EncryptData(codicenew) + "', tentativi=0 where key=1;")
                            cntxx.Close()
                            cntxx = Nothing
                            Attivo.Text = val_attivo
                            Databbonamento.Text = val_abbonamento.ToString("yyyy-MM-dd")
                            Dataverifica.Text = val_data.ToString("yyyy-MM-dd")
                            Tentativi.Text = "0"
                        Else
                            incrementa_tentativi()
                        End If
                    End Using
                End Using
                crypttripledes = Nothing

            Catch ex As WebException
                ' An empty subscription date means no check has ever succeeded, so a network error
                ' disables the commands without counting an attempt. The status checks below may
                ' still replace this message.
                If Databbonamento.Text = "" Then
                    sMsg = "Per poter proseguire è necessario attivare il prodotto.<br><br>Impostare i parametri nell'area settings.<br><br>"
                    disattiva()
                Else
                    incrementa_tentativi()
                End If
            Catch exc As Exception
                incrementa_tentativi()
            End Try
            ' Status 0 with the 1970-01-01 check date has never been verified, so the commands are
            ' disabled without the expiry text.
            If Attivo.Text = "0" Then
                If Dataverifica.Text <> "1970-01-01" Then
                    sMsg = "Il registrar " + Registrar.Text + " non risulta essere abbonato o non è stato rinnovato entro la data di scadenza, ultima verifica effettuata il " + (Date.ParseExact(Dataverifica.Text, "yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)).ToString("dd/MM/yyyy") + ".<br><br>Per poter proseguire è necessario effettuare il rinnovo all'indirizzo https://abbonamenti.example/.<br><br>"
                End If
                disattiva()
            End If
            If Attivo.Text = "1" Then
                sMsg = "Abbonamento attivo fino al " + (Date.ParseExact(Databbonamento.Text, "yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)).ToString("dd/MM/yyyy") + ", ultima verifica effettuata il " + (Date.ParseExact(Dataverifica.Text, "yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)).ToString("dd/MM/yyyy") + ".<br><br>"
                If autologin And showlogin Then
                    sMsg = sMsg + "Login automatico all'avvio in esecuzione a breve.<br><br>"
                End If
                ok_abbonamento_verifica_online = True
                attiva()
            End If
            If Attivo.Text = "2" Then
                sMsg = "Il registrar " + Registrar.Text + " non risulta essere registrato.<br><br>Effettuare l'iscrizione o l'abbonamento all'indirizzo https://abbonamenti.example/.<br><br>"
                disattiva()
            End If
            If Attivo.Text = "4" Then
                sMsg = "Per poter proseguire è necessario attivare il prodotto.<br><br>Impostare il nome REG nell'area settings.<br><br>"
                disattiva()
            End If
            ' The count is clamped to the range 0 to maxtentativi only for the message. If
            ' maxtentativi were 3 and the count 2, ntentativi would be 1 and the single-retry
            ' sentence would be shown; at 3 it becomes 0 and the commands are disabled.
            If CInt(Tentativi.Text) < 0 Then Tentativi.Text = "0"
            If CInt(Tentativi.Text) > maxtentativi Then Tentativi.Text = maxtentativi.ToString()
            If CInt(Tentativi.Text) > 0 Then
                sMsg = sMsg + "<i>Non è stato possibile effettuare la verifica dello stato dell'abbonamento.</i><br><br><i>Il problema potrebbe essere dovuto ad un errore di rete o da una temporanea indisponibilità del servizio di verifica.</i><br><br>"
                sMsg = sMsg + "<i>Assicurarsi che non ci sia nessun firewall o altri blocchi per le connessioni in uscita verso https://abbonamenti.example/.</i><br><br>"
                Dim ntentativi = maxtentativi - CInt(Tentativi.Text)
                If ntentativi > 0 Then
                    ' Status 4 gets no retry count, since it needs activation rather than another
                    ' check.
                    If Attivo.Text <> "4" Then
                        If ntentativi = 1 Then
                            sMsg = sMsg + "<i>Verrà effettuato un ulteriore tentativo al prossimo riavvio del software o al prossimo salvataggio dell'area settings.</i><br><br>"
                        Else
                            sMsg = sMsg + "<i>Verranno effettuati altri " & ntentativi & " tentativi  al prossimo riavvio del software o al prossimo salvataggio dell'area settings.</i><br><br>"
                        End If
                    End If
                Else
                    sMsg = sMsg + "<i>Contattare il servizio di assistenza.</i><br><br>"
                    disattiva()
                End If
            End If
        Else
            sMsg = "Per poter proseguire è necessario attivare il prodotto.<br><br>Impostare il nome REG nell'area settings.<br><br>"

            disattiva()
        End If
        ' The single message built by whichever branches ran replaces the WebView content.
        WebView21.NavigateToString("<html><head>" & str_webview_class & "</head><body><b>" & [str_titolo_app] & "</b><br><br>" & sMsg & "</body></html>")
        Return ok_abbonamento_verifica_online
    End Function
#End Region

    ''' <summary>
    ''' Designer-style disposal releases the components container only when disposing is True, and
    ''' the Finally block makes sure the base form is always disposed.
    ''' </summary>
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

End Class
