' Builds EPP command XML for domain and message operations by filling placeholders in templates
' from GetXML. The domain commands (nameserver update, delete, restore, status, transfer) share
' one path: get the template, replace placeholders including [CLIENTTRID] from StrRnd, show the
' result in TextBox1, and call CmdSendEPP_Click unless VerificaXML is checked. Some of them read
' their input from a separately opened form (Frm_modificadns, Frm_setstato, Frm_trasfdomini),
' which must already be open when they run. Polling does not use TextBox1: it posts through
' PostXml, stores each queued message in T_messaggi, can forward it by email, then acknowledges it
' and polls again while the queue reports more.
Imports MimeKit
Imports MailKit.Security
Imports MailKit.Net.Smtp

Partial Public Class Frm_principale
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Expects a Frm_modificadns to be open and reads its fields. Each nonempty Dns1 to Dns6
	''' becomes a host to remove. Each nonempty AddDns1 to AddDns6 becomes a host to add, carrying
	''' its v4 address from AddIpN and its v6 address from AddIpN6 when those are filled. An address
	''' box is ignored when its host box is empty.
	''' </summary>
	Public Sub modDNS(sender As Object, e As EventArgs)
		Dim fdns = Application.OpenForms().OfType(Of Frm_modificadns).FirstOrDefault()
		Dim strrem = ""
		Dim stradd = ""
		Dim xmlapp = GetXML("update-nameserver")
		xmlapp = Replace(xmlapp, "[DOMAIN]", fdns.LabelDominio.Text)
		If fdns.Dns1.Text <> "" Then
			strrem = strrem & "<domain:hostAttr><domain:hostName>" & fdns.Dns1.Text & "</domain:hostName></domain:hostAttr>" & vbCrLf
		End If
		If fdns.Dns2.Text <> "" Then
			strrem = strrem & "<domain:hostAttr><domain:hostName>" & fdns.Dns2.Text & "</domain:hostName></domain:hostAttr>" & vbCrLf
		End If
		If fdns.Dns3.Text <> "" Then
			strrem = strrem & "<domain:hostAttr><domain:hostName>" & fdns.Dns3.Text & "</domain:hostName></domain:hostAttr>" & vbCrLf
		End If
		If fdns.Dns4.Text <> "" Then
			strrem = strrem & "<domain:hostAttr><domain:hostName>" & fdns.Dns4.Text & "</domain:hostName></domain:hostAttr>" & vbCrLf
		End If
		If fdns.Dns5.Text <> "" Then
			strrem = strrem & "<domain:hostAttr><domain:hostName>" & fdns.Dns5.Text & "</domain:hostName></domain:hostAttr>" & vbCrLf
		End If
		If fdns.Dns6.Text <> "" Then
			strrem = strrem & "<domain:hostAttr><domain:hostName>" & fdns.Dns6.Text & "</domain:hostName></domain:hostAttr>" & vbCrLf
		End If
		If fdns.AddDns1.Text <> "" Then
			stradd = stradd & "<domain:hostAttr>" & vbCrLf & "<domain:hostName>" & fdns.AddDns1.Text & "</domain:hostName>" & vbCrLf
			If fdns.AddIp1.Text <> "" Then
				stradd = stradd & "<domain:hostAddr ip=""v4"">" & fdns.AddIp1.Text & "</domain:hostAddr>" & vbCrLf
			End If
			If fdns.AddIp16.Text <> "" Then
				stradd = stradd & "<domain:hostAddr ip=""v6"">" & fdns.AddIp16.Text & "</domain:hostAddr>" & vbCrLf
			End If
			stradd = stradd & "</domain:hostAttr>"
		End If
		If fdns.AddDns2.Text <> "" Then
			stradd = stradd & "<domain:hostAttr>" & vbCrLf & "<domain:hostName>" & fdns.AddDns2.Text & "</domain:hostName>" & vbCrLf
			If fdns.AddIp2.Text <> "" Then
				stradd = stradd & "<domain:hostAddr ip=""v4"">" & fdns.AddIp2.Text & "</domain:hostAddr>" & vbCrLf
			End If
			If fdns.AddIp26.Text <> "" Then
				stradd = stradd & "<domain:hostAddr ip=""v6"">" & fdns.AddIp26.Text & "</domain:hostAddr>" & vbCrLf
			End If
			stradd = stradd & "</domain:hostAttr>" & vbCrLf
		End If
		If fdns.AddDns3.Text <> "" Then
			stradd = stradd & "<domain:hostAttr>" & vbCrLf & "<domain:hostName>" & fdns.AddDns3.Text & "</domain:hostName>" & vbCrLf
			If fdns.AddIp3.Text <> "" Then
				stradd = stradd & "<domain:hostAddr ip=""v4"">" & fdns.AddIp3.Text & "</domain:hostAddr>" & vbCrLf
			End If
			If fdns.AddIp36.Text <> "" Then
				stradd = stradd & "<domain:hostAddr ip=""v6"">" & fdns.AddIp36.Text & "</domain:hostAddr>" & vbCrLf
			End If
			stradd = stradd & "</domain:hostAttr>"
		End If
		If fdns.AddDns4.Text <> "" Then
			stradd = stradd & "<domain:hostAttr>" & vbCrLf & "<domain:hostName>" & fdns.AddDns4.Text & "</domain:hostName>" & vbCrLf
			If fdns.AddIp4.Text <> "" Then
				stradd = stradd & "<domain:hostAddr ip=""v4"">" & fdns.AddIp4.Text & "</domain:hostAddr>" & vbCrLf
			End If
			If fdns.AddIp46.Text <> "" Then
				stradd = stradd & "<domain:hostAddr ip=""v6"">" & fdns.AddIp46.Text & "</domain:hostAddr>" & vbCrLf
			End If
			stradd = stradd & "</domain:hostAttr>" & vbCrLf
		End If
		If fdns.AddDns5.Text <> "" Then
			stradd = stradd & "<domain:hostAttr>" & vbCrLf & "<domain:hostName>" & fdns.AddDns5.Text & "</domain:hostName>" & vbCrLf
			If fdns.AddIp5.Text <> "" Then
				stradd = stradd & "<domain:hostAddr ip=""v4"">" & fdns.AddIp5.Text & "</domain:hostAddr>" & vbCrLf
			End If
			If fdns.AddIp56.Text <> "" Then
				stradd = stradd & "<domain:hostAddr ip=""v6"">" & fdns.AddIp56.Text & "</domain:hostAddr>" & vbCrLf
			End If
			stradd = stradd & "</domain:hostAttr>" & vbCrLf
		End If
		If fdns.AddDns6.Text <> "" Then
			stradd = stradd & "<domain:hostAttr>" & vbCrLf & "<domain:hostName>" & fdns.AddDns6.Text & "</domain:hostName>" & vbCrLf
			If fdns.AddIp6.Text <> "" Then
				stradd = stradd & "<domain:hostAddr ip=""v4"">" & fdns.AddIp6.Text & "</domain:hostAddr>" & vbCrLf
			End If
			If fdns.AddIp66.Text <> "" Then
				stradd = stradd & "<domain:hostAddr ip=""v6"">" & fdns.AddIp66.Text & "</domain:hostAddr>" & vbCrLf
			End If
			stradd = stradd & "</domain:hostAttr>" & vbCrLf
		End If
		' Each block is wrapped only when it holds at least one host, so an empty side replaces
		' its placeholder with an empty string. For example, Dns1 filled and every Add box empty
		' gives a rem block with one hostAttr and no add block.
		If strrem <> "" Then strrem = "<domain:rem>" & vbCrLf & "<domain:ns>" & vbCrLf & strrem & vbCrLf & "</domain:ns>" & vbCrLf & "</domain:rem>" & vbCrLf
		If stradd <> "" Then stradd = "<domain:add>" & vbCrLf & "<domain:ns>" & vbCrLf & stradd & vbCrLf & "</domain:ns>" & vbCrLf & "</domain:add>" & vbCrLf
		xmlapp = Replace(xmlapp, "[REMNAMESERVER]", strrem)
		xmlapp = Replace(xmlapp, "[ADDNAMESERVER]", stradd)
		xmlapp = Replace(xmlapp, "[CLIENTTRID]", StrRnd)
		TextBox1.Text = xmlapp
		' With VerificaXML checked, the request is only shown in TextBox1 for inspection and
		' nothing is sent. Every domain builder below makes the same check.
		If VerificaXML.Checked = True Then Exit Sub
		CmdSendEPP_Click(sender, e)
	End Sub
	Private Sub CmdDomElimina_Click(sender As Object, e As EventArgs) Handles CmdDomElimina.Click
		' InputBox returns an empty string on cancel as well as on empty input, so both end the
		' handler before the confirmation is asked.
		Dim dom As String = InputBox("Inserire il dominio", "Epp Client - Cancellazione dominio")
		If dom = "" Then Exit Sub
		If MsgBox("Sicuro di voler cancellare il dominio " & dom & "?", MsgBoxStyle.OkCancel, str_titolo_app) = MsgBoxResult.Ok Then
			delDomain(dom, sender, e)
		End If
	End Sub
	''' <summary>
	''' Asks no confirmation itself, unlike the click handler above, so any caller must confirm
	''' before calling it.
	''' </summary>
	Public Sub delDomain(ByVal Domain As String, ByVal sender As Object, ByVal e As System.EventArgs)
		Dim xmlapp As String
		xmlapp = GetXML("delete-domain")
		xmlapp = Replace(xmlapp, "[DOMAIN]", Domain)
		xmlapp = Replace(xmlapp, "[CLIENTTRID]", StrRnd)
		TextBox1.Text = xmlapp
		If VerificaXML.Checked = True Then Exit Sub
		CmdSendEPP_Click(sender, e)
	End Sub
	''' <summary>
	''' Restores without the confirmation step that deletion has. It follows the same template, fill
	''' and send path as delDomain.
	''' </summary>
	Private Sub CmdDomRestore_Click(sender As Object, e As EventArgs) Handles CmdDomRestore.Click
		Dim dom As String = InputBox("inserire il dominio", "Ripristina dominio")
		If dom <> "" Then
			restoreDomain(dom, sender, e)
		End If
	End Sub
	Private Sub restoreDomain(ByVal Domain As String, ByVal sender As Object, ByVal e As System.EventArgs)
		Dim xmlapp As String
		xmlapp = GetXML("restore-domain")
		xmlapp = Replace(xmlapp, "[DOMAIN]", Domain)
		xmlapp = Replace(xmlapp, "[CLIENTTRID]", StrRnd)
		TextBox1.Text = xmlapp
		If VerificaXML.Checked = True Then Exit Sub
		CmdSendEPP_Click(sender, e)
	End Sub
	Private Sub CmdDomSetstato_Click(sender As Object, e As EventArgs) Handles CmdDomSetstato.Click
		' ToList takes a snapshot, so closing forms doesn't change OpenForms during the loop.
		' Afterwards only the freshly created status window is open.
		For Each f In Application.OpenForms.OfType(Of Frm_setstato).ToList()
			f.Close()
		Next
		Dim setstato As New Frm_setstato
		setstato.Show()
	End Sub
	''' <summary>
	''' strstatus fills [DOMAINSTATUS] as given. When azione is "remove", every ":add" in the filled
	''' template becomes ":rem", so one template serves both adding and removing a status. Any other
	''' value keeps the add form.
	''' </summary>
	Public Sub setStatus(ByVal Domain As String, ByVal strstatus As String, ByVal azione As String, ByVal sender As Object, ByVal e As System.EventArgs)
		Dim xmlapp As String
		xmlapp = GetXML("set-status")
		xmlapp = Replace(xmlapp, "[DOMAIN]", Domain)
		xmlapp = Replace(xmlapp, "[DOMAINSTATUS]", strstatus)
		If azione = "remove" Then xmlapp = Replace(xmlapp, ":add", ":rem")
		xmlapp = Replace(xmlapp, "[CLIENTTRID]", StrRnd)
		TextBox1.Text = xmlapp
		If VerificaXML.Checked = False Then
			CmdSendEPP_Click(sender, e)
			' Success is judged by TextBox1 containing result code 1000 after the send. Any other
			' content shows the failure message and leaves the text visible.
			If InStr(TextBox1.Text, "<result code=""1000"">") <> 0 Then
				Frm_setstato.Close()
			Else
				MsgBox("Comando falito.", MsgBoxStyle.Information, str_titolo_app)
			End If
		End If
		' Reached in every path, including verify-only mode and failure, so the status window that
		' the user filled always closes.
		Application.OpenForms.OfType(Of Frm_setstato)().FirstOrDefault()?.Close()
	End Sub
	Private Sub CmdDomQuerytransfer_Click(sender As Object, e As EventArgs) Handles CmdDomQuerytransfer.Click
		' Both answers must be nonempty. A cancelled or empty authinfo prompt drops the request.
		Dim dominio As String = InputBox("Inserire il dominio", "Epp Client - Gestione trasferimenti")
		If dominio <> "" Then
			Dim authinfo As String = InputBox("Inserire il codice authinfo.", "Epp Client - Gestione trasferimenti")
			If dominio <> "" And authinfo <> "" Then
				transfDomain(dominio, "query", authinfo, sender, e)
			End If
		End If
	End Sub
	''' <summary>
	''' The template is chosen first. The new-registrant variant is used only when a Frm_trasfdomini
	''' is open, its Registrant box is nonempty and action is "request"; otherwise the start
	''' template is used. action then rewrites every "request" in the template, so "query" sends the
	''' same structure as a query transfer.
	''' </summary>
	Public Sub transfDomain(ByVal Domain As String, ByVal action As String, ByVal strauthinfo As String, ByVal sender As Object, ByVal e As System.EventArgs)
		Dim xmlapp As String
		Dim frm_trasf = Application.OpenForms().OfType(Of Frm_trasfdomini).FirstOrDefault()
		xmlapp = ""
		If frm_trasf IsNot Nothing Then
			If frm_trasf.Registrant.Text <> "" And action = "request" Then
				xmlapp = GetXML("transfer-domain-new-registrant")
			Else
				xmlapp = GetXML("transfer-domain-start")
			End If
		Else
			xmlapp = GetXML("transfer-domain-start")
		End If
		If action = "approve" Then xmlapp = Replace(xmlapp, "request", "approve")
		If action = "reject" Then xmlapp = Replace(xmlapp, "request", "reject")
		If action = "query" Then xmlapp = Replace(xmlapp, "request", "query")
		' The argument's authinfo fills [AUTHCODE] first, escaped for XML. The transfer
		' form's Authinfo is used only when the argument is empty, because by then the placeholder
		' is already gone.
		If strauthinfo <> "" Then xmlapp = Replace(xmlapp, "[AUTHCODE]", Ecomm(strauthinfo))
		xmlapp = Replace(xmlapp, "[DOMAIN]", Domain)
		' Values from the open transfer form fill the remaining placeholders. With no form open,
		' any [CONTACT-ID] or [NEWAUTHCODE] in the template is left unreplaced.
		If frm_trasf IsNot Nothing Then
			xmlapp = Replace(xmlapp, "[AUTHCODE]", Ecomm(frm_trasf.Authinfo.Text))
			xmlapp = Replace(xmlapp, "[CONTACT-ID]", Ecomm(frm_trasf.Registrant.Text))
			xmlapp = Replace(xmlapp, "[NEWAUTHCODE]", Ecomm(frm_trasf.Newauthinfo.Text))
		End If
		xmlapp = Replace(xmlapp, "[CLIENTTRID]", StrRnd)
		TextBox1.Text = xmlapp
		If VerificaXML.Checked = True Then Exit Sub
		CmdSendEPP_Click(sender, e)
	End Sub
	Private Sub CmdDomDenytransfer_Click(sender As Object, e As EventArgs) Handles CmdDomDenytransfer.Click
		Dim dominio As String = InputBox("Inserire il dominio", "Epp Client - Gestione trasferimenti")
		If dominio <> "" Then
			Dim authinfo As String = InputBox("Inserire authinfo", "Epp Client - Gestione trasferimenti")
			If dominio <> "" And authinfo <> "" Then
				transfDomain(dominio, "reject", authinfo, sender, e)
			End If
		End If
	End Sub
	Private Sub CmdDomStarttransfer_Click(sender As Object, e As EventArgs) Handles CmdDomStarttransfer.Click
		For Each f In Application.OpenForms.OfType(Of Frm_trasfdomini).ToList()
			f.Close()
		Next
		Dim transfdomini As New Frm_trasfdomini
		transfdomini.Show()
	End Sub
	Private Sub CmdDomOktransfer_Click(sender As Object, e As EventArgs) Handles CmdDomOktransfer.Click
		Dim dominio As String = InputBox("Inserire il dominio", "Epp Client - Gestione trasferimenti")
		If dominio <> "" Then
			Dim authinfo As String = InputBox("Inserire authinfo", "Epp Client - Gestione trasferimenti")
			If dominio <> "" And authinfo <> "" Then
				transfDomain(dominio, "approve", authinfo, sender, e)
			End If
		End If
	End Sub
	''' <summary>
	''' Polling is always a live exchange, so verify-only mode makes it do nothing. Each call opens
	''' its own ADODB connection, which the exits below close.
	''' </summary>
	Private Sub CmdMesPollreq_Click(sender As Object, e As EventArgs) Handles CmdMesPollreq.Click
		If VerificaXML.Checked Then Exit Sub
		Dim id_messaggio As String = ""
		Dim msg_messaggio As String = ""
		Dim connection As New ADODB.Connection
		With connection
			.ConnectionString = Str_ConnectionString
			.Open()
		End With
		Dim cmd As New ADODB.Command
		Dim rs As New ADODB.Recordset
		rs.ActiveConnection = connection
		rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
		rs.CursorLocation = ADODB.CursorLocationEnum.adUseServer
		rs.LockType = ADODB.LockTypeEnum.adLockOptimistic
		Dim xmlapp As String
		xmlapp = GetXML("polling-request")
		xmlapp = Replace(xmlapp, "[CLIENTTRID]", StrRnd)
		TextBox2.Text = xmlapp
		' The request and then the server's response both pass through TextBox2. The response
		' overwrites the request, and everything below reads it from there.
		TextBox2.Text = PostXml("https://" & Eppurl.Text, TextBox2.Text)
		' Only a response mentioning msgQ is treated as carrying a queued message. An XML failure,
		' a missing node or a database error inside raises into the outer Catch, which reports it
		' and leaves without sending the ack.
		If InStr(TextBox2.Text, "msgQ") > 0 Then
			Dim xmlDoc As New Xml.XmlDocument
			Dim dataq As DateTimeOffset
			Try
				xmlDoc.LoadXml(TextBox2.Text)
				Dim nsmgr As New Xml.XmlNamespaceManager(xmlDoc.NameTable)
				nsmgr.AddNamespace("epp", "urn:ietf:params:xml:ns:epp-1.0")
				id_messaggio = xmlDoc.SelectSingleNode("//epp:response/epp:msgQ", nsmgr).Attributes("id").Value
				msg_messaggio = xmlDoc.SelectSingleNode("//epp:response/epp:msgQ/epp:msg", nsmgr).InnerText
				' qDate is parsed with the invariant culture, so the result doesn't depend on
				' local settings. Only its DateTime part, with the offset dropped, is stored
				' below.
				dataq = DateTimeOffset.Parse(xmlDoc.SelectSingleNode("//epp:response/epp:msgQ/epp:qDate", nsmgr).InnerText, System.Globalization.CultureInfo.InvariantCulture)
				nsmgr = Nothing
				xmlDoc = Nothing
				cmd.ActiveConnection = connection
				' The id parameter turns this into an upsert. If no row matches, AddNew creates
				' one; otherwise the existing row is overwritten, so polling the same message
				' twice keeps a single row.
				cmd.CommandText = "SELECT * FROM T_messaggi where id=?;"
				cmd.Parameters.Append(cmd.CreateParameter("id", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, id_messaggio))
				rs.Source = cmd
				rs.Open()
				If rs.EOF Then
					rs.AddNew()
				End If
				rs.Fields("id").Value = id_messaggio
				rs.Fields("msg").Value = msg_messaggio
				rs.Fields("Data").Value = dataq.DateTime
				rs.Fields("xml").Value = TextBox2.Text
				rs.Update()
				rs.Close()
				' Bolding the button and counting mark unread messages. pollreq_ind grows by one
				' per stored message until CmdMesMessaggi_Click resets it, and a count of 1 gets
				' the singular label.
				CmdMesMessaggi.Font = New Font(CmdMesMessaggi.Font.OriginalFontName, CmdMesMessaggi.Font.Size, FontStyle.Bold)
				pollreq_ind += 1
				If pollreq_ind = 1 Then
					CmdMesMessaggi.Text = pollreq_ind & " messaggio"
				Else
					CmdMesMessaggi.Text = pollreq_ind & " messaggi"
				End If
				' A forwarding failure is caught here and ends the method before the ack, so that
				' message is not acknowledged.
				If Inoltra.Checked Then
					Try
						Dim _Message As New MimeKit.MimeMessage
						_Message.From.Add(New MimeKit.MailboxAddress(Not_mittente.Text, Not_mittente.Text))
						_Message.To.Add(New MimeKit.MailboxAddress(Not_destinatario.Text, Not_destinatario.Text))
						_Message.Subject = "Epp Client - " & msg_messaggio
						Dim MyBodyBuilder As New MimeKit.BodyBuilder
						' The body holds parseXML's rendering of the response, followed by the raw
						' XML with < and > escaped so it shows as text inside pre.
						MyBodyBuilder.HtmlBody = "<html><body style=""background-color: #FFFFFF; font-family: 'Lucida Sans Unicode'; font-size: 12px;"">" & parseXML(TextBox2.Text) & "<br><br><hr><br><br><pre>" & Replace(Replace(TextBox2.Text, "<", "&lt;"), ">", "&gt;") & "</pre></body></html>"
						_Message.Body = MyBodyBuilder.ToMessageBody
						Using smtp = New SmtpClient()
							' UtilizzaSsl's index picks the transport: 0 is plain, 1 is TLS from
							' connect, and 2 upgrades with STARTTLS. If Not_porta doesn't hold an
							' integer, CInt fails and the error lands in the Catch below.
							Select Case UtilizzaSsl.SelectedIndex
								Case 0
									smtp.Connect(Not_smtp.Text, CInt(Not_porta.Text), SecureSocketOptions.None)
								Case 1
									smtp.Connect(Not_smtp.Text, CInt(Not_porta.Text), SecureSocketOptions.SslOnConnect)
								Case 2
									smtp.Connect(Not_smtp.Text, CInt(Not_porta.Text), SecureSocketOptions.StartTls)
							End Select
							smtp.Authenticate(Not_user.Text, Not_password.Text)
							smtp.Send(_Message)
							smtp.Disconnect(True)
						End Using
					Catch
						MsgBox("Impossibile effettuare l'inoltro dei messaggi." & vbCrLf & "Verificare i parametri impostati nell'area settings.", MsgBoxStyle.Information, str_titolo_app)
						rs = Nothing
						cmd = Nothing
						connection.Close()
						connection = Nothing
						Exit Sub
					End Try
				End If
				' The ack carries the stored id, so a message is acknowledged only after it has
				' been saved and, when enabled, forwarded.
				xmlapp = GetXML("polling-ack")
				xmlapp = Replace(xmlapp, "[ID]", id_messaggio)
				xmlapp = Replace(xmlapp, "[CLIENTTRID]", StrRnd)
				TextBox2.Text = xmlapp
				TextBox2.Text = PostXml("https://" & Eppurl.Text, TextBox2.Text)
				' A msgQ in the ack response means more messages are waiting. After a half-second
				' pause the handler calls itself, adding one level of recursion and one more open
				' connection for each remaining message.
				If InStr(TextBox2.Text, "msgQ") > 0 Then
					Threading.Thread.Sleep(500)
					CmdMesPollreq_Click(sender, e)
				End If
			Catch
				MsgBox("Impossibile leggere i dati.", MsgBoxStyle.Information, str_titolo_app)
				rs = Nothing
				cmd = Nothing
				connection.Close()
				connection = Nothing
				Exit Sub
			End Try
		Else
			' With no msgQ, either the session has no login yet, which is detected from the
			' server's error text, or the queue is empty.
			If InStr(TextBox2.Text, "First request on a new session was not Login") > 0 Then
				MsgBox("Sessione inattiva o scaduta, effettuare il login.", MsgBoxStyle.Information, str_titolo_app)
				connection.Close()
				Exit Sub
			End If
			' While Timer1 is enabled, the success box is suppressed, and an empty queue passes
			' silently.
			If Timer1.Enabled = False Then
				MsgBox("Controllo ultimato con successo.", MsgBoxStyle.Information, str_titolo_app)
			End If
		End If
		connection.Close()
	End Sub
	''' <summary>
	''' Opening the message list clears the unread mark. The label returns to plain text, the
	''' counter goes to zero, and any open Frm_messaggi is replaced by a new one.
	''' </summary>
	Private Sub CmdMesMessaggi_Click(sender As Object, e As EventArgs) Handles CmdMesMessaggi.Click
		CmdMesMessaggi.Text = "messaggi"
		CmdMesMessaggi.Font = New Font(CmdMesMessaggi.Font.OriginalFontName, CmdMesMessaggi.Font.Size, FontStyle.Regular)
		pollreq_ind = 0
		For Each f In Application.OpenForms.OfType(Of Frm_messaggi).ToList()
			f.Close()
		Next
		Dim messaggi As New Frm_messaggi
		messaggi.Show()
	End Sub
End Class
