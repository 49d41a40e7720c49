' Runs the main window of an EPP client: it reads connection settings from the T_setting table
' through ADODB, builds EPP XML commands from templates returned by GetXML, posts them over HTTP
' and shows the reply. Each command method fills TextBox1 with the request XML. Unless VerificaXML
' is checked, it then calls CmdSendEPP_Click, which posts that text to Eppurl and overwrites
' TextBox1 with the response. Every change to TextBox1 fires TextBox1_TextChanged, which renders
' the text into WebView21 through parseXML and the recursive readrecXML; these share the class
' fields strOut, label and testo. Callers judge success by searching TextBox1 for result code
' 1000.
Imports ADODB
Imports System.Xml
Imports System.Text
Imports System.Net
Imports System.Net.Http
Imports Newtonsoft.Json


Partial Public Class Frm_principale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the first row of T_setting and returns True only when both registrar and eppurl are
    ''' filled in. It also sets showsettings, autologin and autopollreq. On the first complete call,
    ''' while Primavolta is "0", it copies the registrar, the decrypted password and the EPP URL
    ''' into the form fields. It then sets Primavolta to "1" so later calls leave any edits alone.
    ''' </summary>
    Public Function isSettingok()

        Dim cn As New ADODB.Connection
        cn.ConnectionString = Str_ConnectionString
        cn.Open()

        Dim sql As String = "SELECT * FROM T_setting;"

        Dim rs_reg As New ADODB.Recordset
        rs_reg.ActiveConnection = cn
        rs_reg.Source = sql
        rs_reg.CursorType = CursorTypeEnum.adOpenStatic
        rs_reg.CursorLocation = CursorLocationEnum.adUseServer
        rs_reg.LockType = LockTypeEnum.adLockOptimistic
        rs_reg.Open()

        showsettings = False

        ' The placeholder value "NOME-REG" counts as a missing registrar, the same as an empty
        ' one.
        If rs_reg.Fields("registrar").Value = "NOME-REG" Or String.IsNullOrEmpty(rs_reg.Fields("registrar").Value) Then
            showsettings = True
        End If

        If rs_reg.Fields("eppurl").Value = "" Or String.IsNullOrEmpty(rs_reg.Fields("eppurl").Value) Then
            showsettings = True
        End If

        autologin = rs_reg.Fields("autologin").Value
        autopollreq = rs_reg.Fields("chkmsg").Value

        ' Both conditions are always evaluated because And does not short-circuit.
        If showsettings = False And Primavolta.Text = "0" Then
            Registrar.Text = rs_reg.Fields("registrar").Value & ""
            Dim ob As New EnDeCrypt(str_chiave)
            Password.Text = ob.DecryptData(rs_reg.Fields("password").Value)
            Eppurl.Text = rs_reg.Fields("eppurl").Value

            Primavolta.Text = "1"
        End If

        rs_reg.Close()
        rs_reg = Nothing

        cn.Close()
        cn = Nothing

        ' Returns the inverse of showsettings, so True means the stored settings are complete.
        Return showsettings = False
    End Function

    Public Sub ferma_timer()
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Closes any open settings window before opening a new one, so only one instance is shown at a
    ''' time.
    ''' </summary>
    Private Sub CmdStrSettings_Click(sender As Object, e As EventArgs) Handles CmdStrSettings.Click
        ' Chiudo eventuali altre finestre aperte
        For Each f As Frm_settings In Application.OpenForms.OfType(Of Frm_settings).ToList()
            f.Close()
        Next

        Dim frm As New Frm_settings
        frm.Show()

    End Sub

    Private Sub CmdSendEPP_Click(sender As Object, e As EventArgs) Handles CmdSendEPP.Click
        If Eppurl.Text <> "" And TextBox1.Text <> "" Then
            ' If the request text contains this marker, nothing is sent.
            If InStr(TextBox1.Text, "HTTPS://EPP.REGISTRAR.EXAMPLE") > 0 Then
                Exit Sub
            End If
            Dim response As Object = PostXml("https://" & Eppurl.Text, TextBox1.Text)

            Dim logout As Boolean = False

            ' This is recorded before TextBox1 is overwritten, because the session check below
            ' must know whether the request was a logout.
            If InStr(TextBox1.Text, "logout") > 0 Then
                logout = True
            End If

            Dim response2 As String = ""
            Dim carattere As String = ""

            ' PostXml returns "" on any failure; the loop then runs zero times and TextBox1 is
            ' cleared.
            response2 = response
            Dim stringa_risposta As String = ""
            ' Turns each bare line feed (character 10) into CR+LF so the multiline TextBox shows
            ' the breaks. For example, "a" & LF & "b" becomes "a" & CRLF & "b". A CR that already
            ' precedes the LF is kept.
            For i = 1 To Len(response2)
                carattere = Mid(response2, i, 1)
                If Asc(carattere) = 10 Then
                    stringa_risposta = stringa_risposta & vbCrLf
                Else
                    stringa_risposta = stringa_risposta & carattere
                End If
            Next

            ' Assigning the text fires TextBox1_TextChanged, which renders the reply in WebView21.
            TextBox1.Text = stringa_risposta

            ' Result code 2002 on a request that is not a logout is treated as a session problem.
            ' Reason code 4014 gets its own message and returns early, so the generic login prompt
            ' is not shown as well.
            If InStr(TextBox1.Text, "<result code=" & Chr(34) & "2002" & Chr(34) & ">") > 0 And logout = False Then 'utente non loggato
                If InStr(TextBox1.Text, "<extepp:reasonCode>4014</extepp:reasonCode>") > 0 Then
                    MsgBox("La sessione risulta essere già aperta.", vbInformation, str_titolo_app)
                    Exit Sub
                End If
                MsgBox("Sessione inattiva o scaduta effettuare il login.", vbInformation, str_titolo_app)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Posts the string as UTF-8 application/xml through the shared client and blocks on Result
    ''' until the reply arrives. A success status returns the body text. Any other status, or any
    ''' exception, shows the same message and returns "". Callers therefore only need to test for an
    ''' empty string.
    ''' </summary>
    Public Function PostXml(ByVal url As String, ByVal xmlString As String) As Object
        Dim content = New StringContent(xmlString, System.Text.Encoding.UTF8, "application/xml")
        Try
            Dim response As HttpResponseMessage = client.PostAsync(url, content).Result
            If response.IsSuccessStatusCode Then
                Return (response.Content.ReadAsStringAsync().Result)
            Else
                MsgBox("Server non raggiungibile." & vbCrLf & "Verificare la correttezza dell'epp url nell'area settings e l'abilitazione sui sistemi del NIC dell'indirizzo IP attualmente in uso.", vbInformation, str_titolo_app)
                Return ""
            End If
        Catch
            MsgBox("Server non raggiungibile." & vbCrLf & "Verificare la correttezza dell'epp url nell'area settings e l'abilitazione sui sistemi del NIC dell'indirizzo IP attualmente in uso.", vbInformation, str_titolo_app)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Re-renders on every change, including typing. When the text is empty, the previously
    ''' rendered page stays in view.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text <> "" Then
            Dim risultato As Object = parseXML(TextBox1.Text)

            ' str_webview_class is inserted inside the head element, so it must be markup that is
            ' valid there.
            WebView21.NavigateToString("<html><head>" & str_webview_class & "</head><body>" & risultato & "</body></html>")

        End If
    End Sub

    ''' <summary>
    ''' strOut is reset first because readrecXML only appends to it. If the text is not well-formed
    ''' XML, the raw TextBox1 content is shown HTML-encoded inside a pre block instead.
    ''' </summary>
    Function parseXML(ByVal xml As Object) As Object
        strOut = ""
        Dim xmlDoc As New XmlDocument()
        Try
            xmlDoc.LoadXml(xml)
            Dim rootNode As XmlElement = xmlDoc.DocumentElement
            readrecXML(rootNode)
            Return (strOut)
        Catch
            Return "<pre>" & WebUtility.HtmlEncode(TextBox1.Text) & "</pre>"
        End Try
    End Function

    ''' <summary>
    ''' Walks the tree depth-first and appends a "label: value&lt;br&gt;" line to strOut each time a
    ''' value is found. label and testo are class fields, so an element's name carries down to its
    ''' #text child, whose Value becomes testo. For example,
    ''' &lt;domain:name&gt;x.it&lt;/domain:name&gt; gives "domain:name: x.it". Nodes whose names
    ''' contain "#", such as text nodes, keep the current label.
    ''' </summary>
    Sub readrecXML(ByVal node As Object)

        If InStr(node.Name, "#") = 0 And node.Name <> "" Then
            label = node.Name
            ' Adds any type or avail attribute to the label. For example, a domain:name with
            ' avail="1" is labelled "domain:name avail:1".
            If node.getAttribute("type") & "" <> "" Then
                label = label & " type:" & node.getAttribute("type")
            End If
            If node.getAttribute("avail") & "" <> "" Then
                label = label & " avail:" & node.getAttribute("avail")
            End If
        End If

        ' Status elements carry their value in the s attribute rather than in text, so the value
        ' is taken from there. The label must match exactly, so a status element with a type
        ' attribute is not caught here.
        If label = "contact:status" Then
            testo = WebUtility.HtmlEncode(node.getAttribute("s") & "")
        End If

        If label = "domain:status" Then
            testo = WebUtility.HtmlEncode(node.getAttribute("s") & "")
        End If

        ' A non-empty node value replaces testo. Line feeds are turned into <br> after HTML
        ' encoding.
        If node.Value <> "" Then
            testo = Replace(WebUtility.HtmlEncode(node.Value & ""), vbLf, "<br>")
        End If

        ' A line is written only when a value exists. Both fields are then cleared, so the next
        ' value needs a fresh label.
        If testo <> "" Then
            strOut = strOut & "<b><font style=" & Chr(34) & "color: #B40404;" & Chr(34) & ">" & WebUtility.HtmlEncode(label & "") & "</font></b>: " & testo & "<br>"
            testo = ""
            label = ""
        End If

        Dim figli As Object
        figli = node.ChildNodes
        If figli.Count > 0 Then
            For Each figlio In figli
                readrecXML(figlio)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Fills the new-password template with the registrar, the old and new passwords from the open
    ''' Frm_modificapassword and a random client transaction id. It also sets the lang tag to Lang
    ''' in lower case. It expects that form to be open.
    ''' </summary>
    Public Sub ModPasswd(sender As Object, e As System.EventArgs)
        Dim res As String = GetXML("new-password")
        Dim frm_password = Application.OpenForms.OfType(Of Frm_modificapassword).FirstOrDefault()

        res = Replace(res, "<lang>it</lang>", "<lang>" & LCase(Lang.Text) & "</lang>")
        res = Replace(res, "[EPPUSERNAME]", Ecomm(Registrar.Text))
        res = Replace(res, "[EPPPASSWORD]", Ecomm(frm_password.Oldpasswd.Text))
        res = Replace(res, "[NEWPASSWORD]", Ecomm(frm_password.Newpasswd.Text))
        res = Replace(res, "[CLIENTTRID]", StrRnd())

        TextBox1.Text = res
        ' When VerificaXML is checked, the XML is only shown for inspection and is not sent.
        If VerificaXML.Checked = False Then
            CmdSendEPP_Click(sender, e)
            ' InStr returns the match position, and any non-zero value converts to True.
            If InStr(TextBox1.Text, "<result code=" & Chr(34) & "1000" & Chr(34) & ">") Then
                MsgBox("Password modificata con successo.", vbInformation, str_titolo_app)
                Password.Text = frm_password.Newpasswd.Text
                ' After a successful change it logs out and writes the registrar and the newly
                ' encrypted password back to T_setting. It then logs in again, so the session uses
                ' the new password.
                CmdLogout_Click(sender, e)


                Dim cn As New Connection
                cn.ConnectionString = Str_ConnectionString
                cn.Open()

                Dim cmd As New Command
                cmd.ActiveConnection = cn

                cmd.CommandText = "SELECT * FROM T_setting;"

                Dim rs As New Recordset
                rs.ActiveConnection = cn
                rs.Source = cmd
                rs.CursorType = CursorTypeEnum.adOpenStatic
                rs.CursorLocation = CursorLocationEnum.adUseServer
                rs.LockType = LockTypeEnum.adLockOptimistic
                rs.Open()


                rs.Fields("registrar").Value = Registrar.Text

                Dim ob As New EnDeCrypt(str_chiave)
                ' If encryption fails, the password field keeps its stored value, and Update still
                ' writes the registrar.
                Try
                    rs.Fields("password").Value = ob.EncryptData(Password.Text)
                Catch
                    MsgBox("Impossibile codificare la password EPP.", vbInformation, str_titolo_app)
                End Try
                ob = Nothing

                rs.Update()

                rs.Close()
                rs = Nothing

                cmd = Nothing

                cn.Close()
                cn = Nothing


                CmdLogin_Click(sender, e)

            Else
                MsgBox("Comando fallito.", vbInformation, str_titolo_app)

            End If
        End If

        ' The password window is closed whatever the outcome.
        frm_password.Close()
    End Sub

    ''' <summary>
    ''' An empty or cancelled InputBox returns "", which skips the request.
    ''' </summary>
    Private Sub CmdConInfo_Click(sender As Object, e As EventArgs) Handles CmdConInfo.Click
        Dim strID As String

        strID = InputBox("Inserire il contact-id", "Epp Client - Gestione contatti")
        If strID <> "" Then
            info_contact(strID, sender, e)

        End If
    End Sub

    ''' <summary>
    ''' Fills the info-contact template with the id as given and a random transaction id. It sends
    ''' the request unless VerificaXML is checked, and callers read the reply from TextBox1.
    ''' </summary>
    Private Sub info_contact(id As String, sender As Object, e As EventArgs)
        Dim res As String = GetXML("info-contact")
        res = Replace(res, "[CONTACT-ID]", id)
        res = Replace(res, "[CLIENTTRID]", StrRnd())

        TextBox1.Text = res
        If VerificaXML.Checked = False Then
            CmdSendEPP_Click(sender, e)

        End If

    End Sub

    Private Sub CmdConCheck_Click(sender As Object, e As EventArgs) Handles CmdConCheck.Click
        ' Chiudo eventuali altre finestre aperte
        For Each f As Frm_checkcontatti In Application.OpenForms.OfType(Of Frm_checkcontatti).ToList()
            f.Close()
        Next

        Dim frm As New Frm_checkcontatti
        frm.Show()

    End Sub

    ''' <summary>
    ''' Builds one contact:id element for each non-empty box of Frm_checkcontatti, in box order and
    ''' up to five. These replace the template's single placeholder element, so if every box is
    ''' empty the command carries no ids.
    ''' </summary>
    Public Sub check_contact(sender As Object, e As EventArgs)
        Dim res As String = GetXML("check-contact")
        Dim frm_check = Application.OpenForms.OfType(Of Frm_checkcontatti).FirstOrDefault()
        Dim str As String = ""

        If frm_check.id1.Text <> "" Then
            str = str & "<contact:id>" & frm_check.id1.Text & "</contact:id>"
        End If

        If frm_check.id2.Text <> "" Then
            str = str & "<contact:id>" & frm_check.id2.Text & "</contact:id>"
        End If

        If frm_check.id3.Text <> "" Then
            str = str & "<contact:id>" & frm_check.id3.Text & "</contact:id>"
        End If

        If frm_check.id4.Text <> "" Then
            str = str & "<contact:id>" & frm_check.id4.Text & "</contact:id>"
        End If

        If frm_check.id5.Text <> "" Then
            str = str & "<contact:id>" & frm_check.id5.Text & "</contact:id>"
        End If

        res = Replace(res, "<contact:id>[CONTACT-ID]</contact:id>", str)
        res = Replace(res, "[CLIENTTRID]", StrRnd())

        TextBox1.Text = res
        If VerificaXML.Checked = False Then
            CmdSendEPP_Click(sender, e)
            If InStr(TextBox1.Text, "<result code=" & Chr(34) & "1000" & Chr(34) & ">") Then
                frm_check.Close()
            Else
                MsgBox("Comando fallito.", vbInformation, str_titolo_app)
            End If
        End If

        frm_check.Close()
    End Sub

    ''' <summary>
    ''' Builds one domain:name element for each non-empty box of Frm_checkdomini, up to five. These
    ''' replace the template's single placeholder element. The window stays open when the command
    ''' fails.
    ''' </summary>
    Public Sub check_domain(sender As Object, e As EventArgs)
        Dim frm_check = Application.OpenForms.OfType(Of Frm_checkdomini).FirstOrDefault()
        Dim str As String = ""

        If frm_check.Dom1.Text <> "" Then
            str = str & "<domain:name>" & frm_check.Dom1.Text & "</domain:name>"
        End If

        If frm_check.Dom2.Text <> "" Then
            str = str & "<domain:name>" & frm_check.Dom2.Text & "</domain:name>"
        End If

        If frm_check.Dom3.Text <> "" Then
            str = str & "<domain:name>" & frm_check.Dom3.Text & "</domain:name>"
        End If

        If frm_check.Dom4.Text <> "" Then
            str = str & "<domain:name>" & frm_check.Dom4.Text & "</domain:name>"
        End If

        If frm_check.Dom5.Text <> "" Then
            str = str & "<domain:name>" & frm_check.Dom5.Text & "</domain:name>"
        End If

        Dim res As String = GetXML("check-domain")

        res = Replace(res, "<domain:name>[DOMAIN]</domain:name>", str)
        res = Replace(res, "[CLIENTTRID]", StrRnd())

        TextBox1.Text = res
        If VerificaXML.Checked = False Then
            CmdSendEPP_Click(sender, e)

            If InStr(TextBox1.Text, "<result code=" & Chr(34) & "1000" & Chr(34) & ">") Then
                frm_check.Close()
            Else
                MsgBox("Comando fallito.", vbInformation, str_titolo_app)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears TextBox1 and opens a fresh contact creation window.
    ''' </summary>
    Private Sub CmdConNuovo_Click(sender As Object, e As EventArgs) Handles CmdConNuovo.Click
        TextBox1.Text = ""

        ' Chiudo eventuali altre finestre aperte
        For Each f As Frm_creacontatto In Application.OpenForms.OfType(Of Frm_creacontatto).ToList()
            f.Close()
        Next
        Dim frm As New Frm_creacontatto
        frm.Show()

    End Sub

    ''' <summary>
    ''' Loads the contact with an info command and opens the edit form only when the reply holds
    ''' result code 1000; it then sets Contact_id to the entered id. When VerificaXML is checked,
    ''' TextBox1 still holds the request, which has no result code, so the load-failure message
    ''' appears.
    ''' </summary>
    Private Sub CmdConModifica_Click(sender As Object, e As EventArgs) Handles CmdConModifica.Click
        Dim strID As String

        strID = InputBox("Inserire il contact-id", "Epp Client - Modifica contatto")
        If strID <> "" Then
            info_contact(strID, sender, e)

            If InStr(TextBox1.Text, "<result code=" & Chr(34) & "1000" & Chr(34) & ">") Then
                ' Chiudo eventuali altre finestre aperte
                For Each f As Frm_creacontatto In Application.OpenForms.OfType(Of Frm_creacontatto).ToList()
                    f.Close()
                Next
                Dim frm As New Frm_creacontatto
                frm.Show()
                frm.Contact_id.Text = strID
            Else
                MsgBox("Impossibile caricare i dati del contatto", vbInformation, str_titolo_app)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Ends the guided procedure by clearing the fields it sets and reads. id1 and id2 are not
    ''' reset here.
    ''' </summary>
    Public Sub esciprocedura()
        procedura = False
        nomedominio = ""
        intestatoa = Nothing
        contact1 = False
        contact2 = False
        str_id1 = ""
        str_id2 = ""

    End Sub

End Class
