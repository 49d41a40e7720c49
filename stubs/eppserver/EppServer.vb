' Stand-in for the registry's EPP server, which cannot be had here: a small working EPP server over
' HTTPS on this machine. Each POST body is one command and the reply is the response body; the
' session is kept by a cookie. Registrars, contacts, domains, transfers and the message queues live
' in memory. Start: eppserver.exe PORT REGISTRAR:PASSWORD [REGISTRAR:PASSWORD ...]
Imports System.IO
Imports System.Net
Imports System.Security
Imports System.Xml

Module EppServer
    Class Host
        Public Nome As String
        Public Indirizzi As New List(Of String()) ' {"v4" | "v6", indirizzo}
    End Class

    Class Contatto
        Public Id, ClID As String
        Public CrDate As Date
        Public Campi As New Dictionary(Of String, String)
        Public Registrant As New Dictionary(Of String, String)
        Public Consenso As String = "false"
    End Class

    Class Trasferimento
        Public Stato, ReID, AcID As String
        Public ReDate, AcDate As Date
        Public NuovoRegistrant, NuovoPw As String
    End Class

    Class Dominio
        Public Nome, Registrant, Pw, ClID As String
        Public CrDate, ExDate As Date
        Public Stati As New List(Of String)
        Public Ns As New List(Of Host)
        Public Trasf As Trasferimento
    End Class

    Class Messaggio
        Public Id As Integer
        Public QDate As Date
        Public Testo, Dati As String
    End Class

    ReadOnly campiContatto As String() = {"name", "org", "street", "city", "sp", "pc", "cc", "voice", "email", "pw"}
    ReadOnly campiRegistrant As String() = {"nationalityCode", "entityType", "regCode", "schoolCode"}
    ''' <summary>
    ''' Registrars, sessions, contacts, domains and message queues are held only in memory. All of
    ''' it, including passwords changed by newPW, is lost when the process ends.
    ''' </summary>
    ReadOnly password As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    ReadOnly sessioni As New Dictionary(Of String, String)
    ReadOnly contatti As New Dictionary(Of String, Contatto)(StringComparer.OrdinalIgnoreCase)
    ReadOnly domini As New Dictionary(Of String, Dominio)(StringComparer.OrdinalIgnoreCase)
    ReadOnly code As New Dictionary(Of String, List(Of Messaggio))(StringComparer.OrdinalIgnoreCase)
    ReadOnly ns As New XmlNamespaceManager(New NameTable)
    Dim ultimoMessaggio As Integer
    Dim clTRID As String

    Sub Main(args As String())
        ns.AddNamespace("epp", "urn:ietf:params:xml:ns:epp-1.0")
        ns.AddNamespace("contact", "urn:ietf:params:xml:ns:contact-1.0")
        ns.AddNamespace("domain", "urn:ietf:params:xml:ns:domain-1.0")
        ns.AddNamespace("extcon", "http://www.nic.it/ITNIC-EPP/extcon-1.0")
        ns.AddNamespace("extdom", "http://www.nic.it/ITNIC-EPP/extdom-2.0")
        ns.AddNamespace("rgp", "urn:ietf:params:xml:ns:rgp-1.0")
        For Each a In args.Skip(1)
            Dim p = a.Split({":"c}, 2)
            password(p(0)) = p(1)
            code(p(0)) = New List(Of Messaggio)
        Next
        Dim listener As New HttpListener
        listener.Prefixes.Add("https://localhost:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("EPP server on https://localhost:" & args(0) & "/ for " & String.Join(", ", password.Keys))
        Do
            Dim ctx = listener.GetContext()
            Dim corpo As String = New StreamReader(ctx.Request.InputStream).ReadToEnd()
            Dim cookie = ctx.Request.Cookies("EPPSESSION")
            Dim sessione As String = If(cookie Is Nothing OrElse Not sessioni.ContainsKey(cookie.Value), Guid.NewGuid().ToString("N"), cookie.Value)
            If Not sessioni.ContainsKey(sessione) Then sessioni(sessione) = ""
            Dim risposta As String
            Try
                risposta = Esegui(corpo, sessione)
            Catch ex As Exception
                risposta = Risultato(2400, "Command failed: " & ex.Message)
            End Try
            Dim dati = Text.Encoding.UTF8.GetBytes(risposta)
            ctx.Response.AppendCookie(New Cookie("EPPSESSION", sessione, "/"))
            ctx.Response.ContentType = "application/xml"
            ctx.Response.ContentLength64 = dati.Length
            ctx.Response.OutputStream.Write(dati, 0, dati.Length)
            ctx.Response.Close()
        Loop
    End Sub

    Function T(nodo As XmlNode, xpath As String) As String
        Dim n = If(nodo Is Nothing, Nothing, nodo.SelectSingleNode(xpath, ns))
        Return If(n Is Nothing, Nothing, n.InnerText.Trim())
    End Function

    Function X(testo As String) As String
        Return SecurityElement.Escape(If(testo, ""))
    End Function

    Function Data(d As Date) As String
        Return d.ToUniversalTime().ToString("yyyy-MM-dd'T'HH:mm:ss.fff'Z'")
    End Function

    Function Risultato(codice As Integer, Optional msg As String = Nothing, Optional resData As String = "", Optional extension As String = "", Optional msgQ As String = "", Optional reasonCode As String = Nothing) As String
        If msg Is Nothing Then
            Select Case codice
                Case 1000 : msg = "Command completed successfully"
                Case 1001 : msg = "Command completed successfully; action pending"
                Case 1300 : msg = "Command completed successfully; no messages"
                Case 1301 : msg = "Command completed successfully; ack to dequeue"
                Case 1500 : msg = "Command completed successfully; ending session"
                Case 2000 : msg = "Unknown command"
                Case 2106 : msg = "Object is not eligible for transfer"
                Case 2200 : msg = "Authentication error"
                Case 2201 : msg = "Authorization error"
                Case 2202 : msg = "Invalid authorization information"
                Case 2300 : msg = "Object pending transfer"
                Case 2301 : msg = "Object not pending transfer"
                Case 2302 : msg = "Object exists"
                Case 2303 : msg = "Object does not exist"
                Case 2304 : msg = "Object status prohibits operation"
                Case 2305 : msg = "Object association prohibits operation"
            End Select
        End If
        Dim valore = If(reasonCode Is Nothing, "", "<extValue><value><extepp:reasonCode>" & reasonCode & "</extepp:reasonCode></value><reason>" & X(msg) & "</reason></extValue>")
        Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>" & vbLf &
            "<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:contact=""urn:ietf:params:xml:ns:contact-1.0"" xmlns:domain=""urn:ietf:params:xml:ns:domain-1.0"" xmlns:extepp=""http://www.nic.it/ITNIC-EPP/extepp-2.0"" xmlns:extcon=""http://www.nic.it/ITNIC-EPP/extcon-1.0"" xmlns:extdom=""http://www.nic.it/ITNIC-EPP/extdom-2.0"" xmlns:rgp=""urn:ietf:params:xml:ns:rgp-1.0"">" & vbLf &
            "<response>" & vbLf & "<result code=""" & codice & """>" & vbLf & "<msg>" & X(msg) & "</msg>" & valore & vbLf & "</result>" & vbLf & msgQ &
            If(resData = "", "", "<resData>" & resData & "</resData>" & vbLf) & If(extension = "", "", "<extension>" & extension & "</extension>" & vbLf) &
            "<trID>" & If(clTRID Is Nothing, "", "<clTRID>" & X(clTRID) & "</clTRID>") & "<svTRID>" & Guid.NewGuid().ToString("N") & "</svTRID></trID>" & vbLf & "</response>" & vbLf & "</epp>" & vbLf
    End Function

    Function Esegui(corpo As String, sessione As String) As String
        Dim doc As New XmlDocument
        clTRID = Nothing
        Try
            doc.LoadXml(corpo)
        Catch
            Return Risultato(2001, "Command syntax error")
        End Try
        If doc.SelectSingleNode("/epp:epp/epp:hello", ns) IsNot Nothing Then
            Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>" & vbLf & "<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"">" & vbLf & "<greeting>" & vbLf &
                "<svID>EPP server stand-in</svID>" & vbLf & "<svDate>" & Data(Now) & "</svDate>" & vbLf & "<svcMenu><version>1.0</version><lang>it</lang><lang>en</lang>" &
                "<objURI>urn:ietf:params:xml:ns:contact-1.0</objURI><objURI>urn:ietf:params:xml:ns:domain-1.0</objURI><svcExtension>" &
                "<extURI>http://www.nic.it/ITNIC-EPP/extepp-2.0</extURI><extURI>http://www.nic.it/ITNIC-EPP/extcon-1.0</extURI><extURI>http://www.nic.it/ITNIC-EPP/extdom-2.0</extURI><extURI>urn:ietf:params:xml:ns:rgp-1.0</extURI>" &
                "</svcExtension></svcMenu>" & vbLf & "</greeting>" & vbLf & "</epp>" & vbLf
        End If
        Dim comando = doc.SelectSingleNode("/epp:epp/epp:command/*[1]", ns)
        clTRID = T(doc, "/epp:epp/epp:command/epp:clTRID")
        If comando Is Nothing Then Return Risultato(2001, "Command syntax error")
        Dim utente = sessioni(sessione)
        Select Case comando.LocalName
            Case "login"
                If utente <> "" Then Return Risultato(2002, "Command use error: session already logged in", reasonCode:="4014")
                Dim clID = T(comando, "epp:clID")
                ' Only clID and pw are checked. The version, lang and svcs elements of the login
                ' are not read, so a login that names unsupported objects still succeeds.
                If clID Is Nothing OrElse Not password.ContainsKey(clID) OrElse password(clID) <> T(comando, "epp:pw") Then Return Risultato(2200)
                If T(comando, "epp:newPW") IsNot Nothing Then password(clID) = T(comando, "epp:newPW")
                sessioni(sessione) = clID
                Return Risultato(1000)
            Case "logout"
                If utente = "" Then Return Risultato(2002, "Command use error: First request on a new session was not Login")
                sessioni.Remove(sessione)
                Return Risultato(1500)
        End Select
        If utente = "" Then Return Risultato(2002, "Command use error: First request on a new session was not Login")
        If comando.LocalName = "poll" Then Return Poll(comando, utente)
        Dim oggetto = comando.SelectSingleNode("*[1]")
        Dim ext = doc.SelectSingleNode("/epp:epp/epp:command/epp:extension", ns)
        If oggetto Is Nothing Then Return Risultato(2000)
        If oggetto.NamespaceURI = ns.LookupNamespace("contact") Then Return ComandoContatto(comando.LocalName, oggetto, ext, utente)
        If oggetto.NamespaceURI = ns.LookupNamespace("domain") Then Return ComandoDominio(comando.LocalName, comando, oggetto, ext, utente)
        Return Risultato(2000)
    End Function

    ''' <summary>The chkData of a check: avail 0 for each name that exists, 1 for the others.</summary>
    Function Disponibilita(nodo As XmlNode, oggetto As String, elemento As String, esiste As Func(Of String, Boolean)) As String
        Dim cd = ""
        For Each n As XmlNode In nodo.SelectNodes(oggetto & ":" & elemento, ns)
            Dim valore = n.InnerText.Trim()
            cd &= "<" & oggetto & ":cd><" & oggetto & ":" & elemento & " avail=""" & If(esiste(valore), "0", "1") & """>" & X(valore) & "</" & oggetto & ":" & elemento & "></" & oggetto & ":cd>"
        Next
        Return Risultato(1000, resData:="<" & oggetto & ":chkData>" & cd & "</" & oggetto & ":chkData>")
    End Function

    Function ComandoContatto(azione As String, nodo As XmlNode, ext As XmlNode, utente As String) As String
        Dim id = T(nodo, "contact:id")
        Dim k As Contatto = If(id IsNot Nothing AndAlso contatti.ContainsKey(id), contatti(id), Nothing)
        Select Case azione
            Case "check"
                Return Disponibilita(nodo, "contact", "id", AddressOf contatti.ContainsKey)
            Case "create"
                If k IsNot Nothing Then Return Risultato(2302)
                k = New Contatto With {.Id = id, .ClID = utente, .CrDate = Now}
                Modifica(k, nodo, ext)
                contatti(id) = k
                Return Risultato(1000, resData:="<contact:creData><contact:id>" & X(id) & "</contact:id><contact:crDate>" & Data(k.CrDate) & "</contact:crDate></contact:creData>")
        End Select
        If k Is Nothing Then Return Risultato(2303)
        Select Case azione
            Case "info"
                Dim c = k.Campi
                Dim campo = Function(nome As String) If(c.ContainsKey(nome), "<contact:" & nome & ">" & X(c(nome)) & "</contact:" & nome & ">", "")
                ' The contact status is always ok, even when a domain uses the contact as its
                ' registrant, where EPP reports linked.
                Dim info = "<contact:infData><contact:id>" & X(k.Id) & "</contact:id><contact:status s=""ok""/><contact:postalInfo type=""loc"">" & campo("name") & campo("org") &
                    "<contact:addr>" & campo("street") & campo("city") & campo("sp") & campo("pc") & campo("cc") & "</contact:addr></contact:postalInfo>" & campo("voice") & campo("email") &
                    "<contact:clID>" & X(k.ClID) & "</contact:clID><contact:crDate>" & Data(k.CrDate) & "</contact:crDate>" &
                    If(k.ClID = utente AndAlso c.ContainsKey("pw"), "<contact:authInfo><contact:pw>" & X(c("pw")) & "</contact:pw></contact:authInfo>", "") & "</contact:infData>"
                Dim reg = String.Concat(campiRegistrant.Where(Function(n) k.Registrant.ContainsKey(n)).Select(Function(n) "<extcon:" & n & ">" & X(k.Registrant(n)) & "</extcon:" & n & ">"))
                Return Risultato(1000, resData:=info, extension:="<extcon:infData><extcon:consentForPublishing>" & X(k.Consenso) & "</extcon:consentForPublishing>" &
                    If(reg = "", "", "<extcon:registrant>" & reg & "</extcon:registrant>") & "</extcon:infData>")
            Case "update"
                If k.ClID <> utente Then Return Risultato(2201)
                Modifica(k, nodo.SelectSingleNode("contact:chg", ns), ext)
                Return Risultato(1000)
            Case "delete"
                If k.ClID <> utente Then Return Risultato(2201)
                If domini.Values.Any(Function(d) String.Equals(d.Registrant, k.Id, StringComparison.OrdinalIgnoreCase)) Then Return Risultato(2305)
                contatti.Remove(k.Id)
                Return Risultato(1000)
        End Select
        ' Commands such as a contact transfer fall through to 2000 here, although EPP defines
        ' them.
        Return Risultato(2000)
    End Function

    ''' <summary>Takes the fields present in a create or chg part, and the extcon extension.</summary>
    Sub Modifica(k As Contatto, parte As XmlNode, ext As XmlNode)
        For Each nome In campiContatto
            Dim valore = T(parte, ".//contact:" & nome)
            If valore IsNot Nothing Then k.Campi(nome) = valore
        Next
        Dim consenso = T(ext, ".//extcon:consentForPublishing")
        If consenso IsNot Nothing Then k.Consenso = consenso
        For Each nome In campiRegistrant
            Dim valore = T(ext, ".//extcon:registrant/extcon:" & nome)
            If valore IsNot Nothing Then k.Registrant(nome) = valore
        Next
    End Sub

    Function LeggiHost(nodi As XmlNodeList) As List(Of Host)
        Dim lista As New List(Of Host)
        For Each h As XmlNode In nodi
            Dim host As New Host With {.Nome = T(h, "domain:hostName")}
            For Each a As XmlNode In h.SelectNodes("domain:hostAddr", ns)
                host.Indirizzi.Add({If(a.Attributes("ip")?.Value, "v4"), a.InnerText.Trim()})
            Next
            lista.Add(host)
        Next
        Return lista
    End Function

    Function ComandoDominio(azione As String, comando As XmlNode, nodo As XmlNode, ext As XmlNode, utente As String) As String
        Dim nome = T(nodo, "domain:name")
        Dim d As Dominio = If(nome IsNot Nothing AndAlso domini.ContainsKey(nome), domini(nome), Nothing)
        Select Case azione
            Case "check"
                Return Disponibilita(nodo, "domain", "name", AddressOf domini.ContainsKey)
            Case "create"
                If d IsNot Nothing Then Return Risultato(2302)
                Dim registrant = T(nodo, "domain:registrant")
                If registrant Is Nothing OrElse Not contatti.ContainsKey(registrant) Then Return Risultato(2303, "Object does not exist: registrant")
                ' The unit attribute of the period is ignored, so a period given in months is
                ' counted as years.
                Dim periodo = CInt(If(T(nodo, "domain:period"), "1"))
                ' domain:contact elements such as admin and tech are not stored. Info never
                ' returns them, and a contact delete checks only the registrant.
                d = New Dominio With {.Nome = nome, .Registrant = registrant, .Pw = T(nodo, "domain:authInfo/domain:pw"), .ClID = utente, .CrDate = Now, .ExDate = Now.AddYears(periodo)}
                ' Only hostAttr name servers are read, and any hostObj entries are dropped.
                d.Ns = LeggiHost(nodo.SelectNodes("domain:ns/domain:hostAttr", ns))
                domini(nome) = d
                Return Risultato(1000, resData:="<domain:creData><domain:name>" & X(nome) & "</domain:name><domain:crDate>" & Data(d.CrDate) & "</domain:crDate><domain:exDate>" & Data(d.ExDate) & "</domain:exDate></domain:creData>")
        End Select
        If d Is Nothing Then Return Risultato(2303)
        Dim pw = T(nodo, "domain:authInfo/domain:pw")
        Select Case azione
            Case "info"
                If pw IsNot Nothing AndAlso pw <> d.Pw Then Return Risultato(2202)
                Dim hosts = String.Concat(d.Ns.Select(Function(h) "<domain:hostAttr><domain:hostName>" & X(h.Nome) & "</domain:hostName>" &
                    String.Concat(h.Indirizzi.Select(Function(a) "<domain:hostAddr ip=""" & a(0) & """>" & X(a(1)) & "</domain:hostAddr>")) & "</domain:hostAttr>"))
                Dim stati = If(d.Stati.Count = 0, "<domain:status s=""ok""/>", String.Concat(d.Stati.Select(Function(s) "<domain:status s=""" & X(s) & """/>")))
                Return Risultato(1000, resData:="<domain:infData><domain:name>" & X(d.Nome) & "</domain:name>" & stati & "<domain:registrant>" & X(d.Registrant) & "</domain:registrant>" &
                    If(hosts = "", "", "<domain:ns>" & hosts & "</domain:ns>") & "<domain:clID>" & X(d.ClID) & "</domain:clID><domain:crDate>" & Data(d.CrDate) & "</domain:crDate><domain:exDate>" & Data(d.ExDate) & "</domain:exDate>" &
                    If(d.ClID = utente OrElse pw IsNot Nothing, "<domain:authInfo><domain:pw>" & X(d.Pw) & "</domain:pw></domain:authInfo>", "") & "</domain:infData>")
            Case "transfer"
                Return Trasferisci(comando.Attributes("op")?.Value, d, pw, ext, utente)
        End Select
        ' Update checks only the sponsor and pendingDelete. A clientUpdateProhibited or
        ' serverUpdateProhibited status in Stati does not block it, unlike an EPP server, which
        ' answers 2304.
        If d.ClID <> utente Then Return Risultato(2201)
        Select Case azione
            Case "update"
                If ext IsNot Nothing AndAlso ext.SelectSingleNode("rgp:update/rgp:restore[@op='request']", ns) IsNot Nothing Then
                    If Not d.Stati.Contains("pendingDelete") Then Return Risultato(2304)
                    d.Stati.Remove("pendingDelete")
                    Return Risultato(1000)
                End If
                If d.Stati.Contains("pendingDelete") Then Return Risultato(2304)
                Dim nuovoRegistrant = T(nodo, "domain:chg/domain:registrant")
                If nuovoRegistrant IsNot Nothing AndAlso Not contatti.ContainsKey(nuovoRegistrant) Then Return Risultato(2303, "Object does not exist: registrant")
                Dim rimossi = LeggiHost(nodo.SelectNodes("domain:rem/domain:ns/domain:hostAttr", ns))
                d.Ns.RemoveAll(Function(h) rimossi.Any(Function(r) String.Equals(r.Nome, h.Nome, StringComparison.OrdinalIgnoreCase)))
                d.Ns.AddRange(LeggiHost(nodo.SelectNodes("domain:add/domain:ns/domain:hostAttr", ns)))
                For Each s As XmlNode In nodo.SelectNodes("domain:rem/domain:status", ns)
                    d.Stati.Remove(s.Attributes("s").Value)
                Next
                For Each s As XmlNode In nodo.SelectNodes("domain:add/domain:status", ns)
                    If Not d.Stati.Contains(s.Attributes("s").Value) Then d.Stati.Add(s.Attributes("s").Value)
                Next
                If nuovoRegistrant IsNot Nothing Then d.Registrant = nuovoRegistrant
                If T(nodo, "domain:chg/domain:authInfo/domain:pw") IsNot Nothing Then d.Pw = T(nodo, "domain:chg/domain:authInfo/domain:pw")
                Return Risultato(1000)
            Case "delete"
                If d.Stati.Contains("pendingDelete") Then Return Risultato(2304)
                ' Delete only marks the domain pendingDelete. It stays in domini and is never
                ' purged after a redemption period, as a registry would do.
                d.Stati.Add("pendingDelete")
                Return Risultato(1000)
        End Select
        ' A domain renew gets 2000 here once the sponsor check passes, though EPP defines renew.
        Return Risultato(2000)
    End Function

    Function TrnData(d As Dominio) As String
        Dim t = d.Trasf
        Return "<domain:trnData><domain:name>" & X(d.Nome) & "</domain:name><domain:trStatus>" & t.Stato & "</domain:trStatus><domain:reID>" & X(t.ReID) & "</domain:reID><domain:reDate>" & Data(t.ReDate) &
            "</domain:reDate><domain:acID>" & X(t.AcID) & "</domain:acID><domain:acDate>" & Data(t.AcDate) & "</domain:acDate></domain:trnData>"
    End Function

    Sub Accoda(clID As String, testo As String, dati As String)
        ultimoMessaggio += 1
        code(clID).Add(New Messaggio With {.Id = ultimoMessaggio, .QDate = Now, .Testo = testo, .Dati = dati})
    End Sub

    Function Trasferisci(op As String, d As Dominio, pw As String, ext As XmlNode, utente As String) As String
        Dim pendente = d.Trasf IsNot Nothing AndAlso d.Trasf.Stato = "pending"
        Select Case op
            Case "request"
                If d.ClID = utente Then Return Risultato(2106)
                If pendente Then Return Risultato(2300)
                If pw <> d.Pw Then Return Risultato(2202)
                Dim trade = If(ext Is Nothing, Nothing, ext.SelectSingleNode("extdom:trade/extdom:transferTrade", ns))
                Dim nuovo = T(trade, "extdom:newRegistrant")
                If nuovo IsNot Nothing AndAlso Not contatti.ContainsKey(nuovo) Then Return Risultato(2303, "Object does not exist: newRegistrant")
                ' AcDate is set five days ahead, but nothing here approves the transfer when that
                ' date passes. It stays pending until the sponsor approves or rejects it, and the
                ' stub never produces EPP's serverApproved status.
                d.Trasf = New Trasferimento With {.Stato = "pending", .ReID = utente, .ReDate = Now, .AcID = d.ClID, .AcDate = Now.AddDays(5), .NuovoRegistrant = nuovo, .NuovoPw = T(trade, "extdom:newAuthInfo/extdom:pw")}
                Accoda(d.ClID, "Richiesta di trasferimento del dominio " & d.Nome, TrnData(d))
                Return Risultato(1001, resData:=TrnData(d))
            Case "query"
                If d.Trasf Is Nothing Then Return Risultato(2301)
                If d.ClID <> utente AndAlso d.Trasf.ReID <> utente AndAlso pw <> d.Pw Then Return Risultato(2202)
                Return Risultato(1000, resData:=TrnData(d))
            Case "approve", "reject"
                If d.ClID <> utente Then Return Risultato(2201)
                If Not pendente Then Return Risultato(2301)
                d.Trasf.AcDate = Now
                If op = "approve" Then
                    d.Trasf.Stato = "clientApproved"
                    d.ClID = d.Trasf.ReID
                    If d.Trasf.NuovoRegistrant IsNot Nothing Then d.Registrant = d.Trasf.NuovoRegistrant
                    If d.Trasf.NuovoPw IsNot Nothing Then d.Pw = d.Trasf.NuovoPw
                Else
                    d.Trasf.Stato = "clientRejected"
                End If
                Accoda(d.Trasf.ReID, "Trasferimento del dominio " & d.Nome & If(op = "approve", " approvato", " rifiutato"), TrnData(d))
                Return Risultato(1000, resData:=TrnData(d))
        End Select
        Return Risultato(2000)
    End Function

    Function Poll(comando As XmlNode, utente As String) As String
        Dim coda = code(utente)
        If comando.Attributes("op")?.Value = "ack" Then
            Dim m = coda.FirstOrDefault(Function(q) q.Id.ToString() = comando.Attributes("msgID")?.Value)
            If m Is Nothing Then Return Risultato(2303)
            coda.Remove(m)
            Return Risultato(1000, msgQ:=If(coda.Count = 0, "", "<msgQ count=""" & coda.Count & """ id=""" & coda(0).Id & """/>" & vbLf))
        End If
        If coda.Count = 0 Then Return Risultato(1300)
        Dim primo = coda(0)
        Return Risultato(1301, msgQ:="<msgQ count=""" & coda.Count & """ id=""" & primo.Id & """>" & vbLf & "<qDate>" & Data(primo.QDate) & "</qDate>" & vbLf & "<msg>" & X(primo.Testo) & "</msg>" & vbLf & "</msgQ>" & vbLf, resData:=primo.Dati)
    End Function
End Module
