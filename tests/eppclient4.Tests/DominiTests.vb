''' <summary>
''' Drives the main window's domain commands: check, info with and without auth info, create, change
''' of registrant and auth info, name-server update, delete and restore, and adding and removing a
''' status. CreaDominio is the shared builder and the message tests use it too. It creates a
''' registrant when none is given, fills and saves the new-domain window, and returns the generated
''' name. New domains take their name servers from the ns1 to ns6 columns of T_setting. ImpostaNs
''' rewrites those columns before the windows that read them are opened, and tests that set them
''' clear them afterwards with an empty call. Prompted inputs are queued in Risposte, and replies
''' are read from TextBox1.
''' </summary>
Public Class DominiTests
    ''' <summary>Creates a registrant and a domain through their windows; the name servers come from the settings.</summary>
    Public Shared Function CreaDominio(f As eppclient4.Frm_principale, Optional registrant As String = Nothing) As String
        Dim nome = Nuovo("dom") & ".it"
        ' When no registrant is given, a fresh one is made with the default entity index 0.
        If registrant Is Nothing Then
            registrant = Nuovo("reg")
            ContattiTests.CreaContatto(f, registrant)
        End If
        Clic(f, "CmdDomNuovo_Click")
        Dim d = Aperta(Of eppclient4.Frm_creadominio)()
        d.Domain.Text = nome
        d.Registrant_id.Text = registrant
        ' The auth info is "auth-" plus the name; the info, change and transfer tests depend on
        ' that value.
        d.Authinfo.Text = "auth-" & nome
        ' The result is not checked here; callers assert on TextBox1 themselves.
        Clic(d, "CmdSalva_Click")
        Return nome
    End Function

    ''' <summary>
    ''' All six columns are always written, and any position beyond the arguments given is set to
    ''' empty. For example, ImpostaNs("a", "b") sets ns1 to a, ns2 to b and ns3 to ns6 to empty, and
    ''' a call with no arguments clears all six.
    ''' </summary>
    Private Shared Sub ImpostaNs(ParamArray ns As String())
        For i = 0 To 5
            Sql("UPDATE T_setting SET ns" & (i + 1) & " = '" & If(i < ns.Length, ns(i), "") & "';")
        Next
    End Sub

    <Fact>
    Sub Check_e_info_con_e_senza_authinfo()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Dim nome = CreaDominio(f)
                   Clic(f, "CmdDomCheck_Click")
                   Dim c = Aperta(Of eppclient4.Frm_checkdomini)()
                   c.Dom1.Text = nome
                   c.Dom2.Text = "libero-" & nome
                   Clic(c, "CmdSalva_Click")
                   ' The match stops before the closing tag, so it only needs the avail flag and
                   ' the start of the name.
                   Assert.Contains("<domain:name avail=""0"">" & nome, f.TextBox1.Text)
                   Assert.Contains("<domain:name avail=""1"">libero-" & nome, f.TextBox1.Text)
                   Clic(f, "CmdDomInfo_Click")
                   Dim i = Aperta(Of eppclient4.Frm_infodomain)()
                   Clic(i, "CmdSalva_Click")
                   ' Saving with no domain gives only this warning.
                   Assert.Equal({"Inserire il dominio."}, Messaggi)
                   ' The session changes to REG-B while the info window stays open. Info on
                   ' REG-A's domain without auth info still answers, shows REG-A as sponsor and
                   ' includes no password.
                   Accedi("REG-B")
                   i.TxtDominio.Text = nome
                   Clic(i, "CmdSalva_Click")
                   Assert.Contains("<domain:clID>REG-A</domain:clID>", f.TextBox1.Text)
                   Assert.DoesNotContain("domain:pw", f.TextBox1.Text)
                   Clic(f, "CmdDomInfo_Click")
                   i = Aperta(Of eppclient4.Frm_infodomain)()
                   i.TxtDominio.Text = nome
                   i.Authinfo.Text = "auth-" & nome
                   Clic(i, "CmdSalva_Click")
                   ' When REG-B supplies the right auth info, the reply includes domain:pw.
                   Assert.Contains("<domain:pw>auth-" & nome & "</domain:pw>", f.TextBox1.Text)
                   ' Infodomain is called directly with a wrong auth value that contains & and <,
                   ' and the server still replies, with 2202 (invalid authorization information).
                   f.Infodomain(nome, "a&b<c", f, EventArgs.Empty)
                   Assert.Contains("<result code=""2202"">", f.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Crea_con_i_name_server_dei_settings_e_spazi_vuoti()
        Esegui(Sub()
                   ' The second name server is empty, leaving a gap between the first and the
                   ' third.
                   ImpostaNs("ns1.example.it", "", "ns3.example.it")
                   Dim f = Accedi("REG-A")
                   Dim registrant = Nuovo("reg")
                   ContattiTests.CreaContatto(f, registrant)
                   Clic(f, "CmdDomNuovo_Click")
                   Dim d = Aperta(Of eppclient4.Frm_creadominio)()
                   ' The gap is not closed up in the window: the third setting stays in Ns3.
                   Assert.Equal("ns3.example.it", d.Ns3.Text)
                   d.Ip3.Text = "192.0.2.3"
                   d.Ip36.Text = "2001:db8::3"
                   ' An address for Ns2, whose name is empty.
                   d.Ip2.Text = "192.0.2.2"
                   d.Domain.Text = Nuovo("ns") & ".it"
                   d.Registrant_id.Text = registrant
                   d.Authinfo.Text = "pw-1"
                   Clic(d, "CmdSalva_Click")
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   Assert.Null(Aperta(Of eppclient4.Frm_creadominio)())
                   ' This is the name the modify handler asks for. That handler also writes the
                   ' domain's current data into TextBox1.
                   Risposte.Enqueue(d.Domain.Text)
                   Clic(f, "CmdDomModifica_Click")
                   Aperta(Of eppclient4.Frm_cambiacontatti)().Close()
                   ' Only ns1 and ns3 are sent; ns1 has no address and ns3 has both a v4 and a v6
                   ' glue address. The empty slot 2 adds no hostAttr, even though Ip2 was filled
                   ' in.
                   Assert.Contains("<domain:ns><domain:hostAttr><domain:hostName>ns1.example.it</domain:hostName></domain:hostAttr><domain:hostAttr><domain:hostName>ns3.example.it</domain:hostName><domain:hostAddr ip=""v4"">192.0.2.3</domain:hostAddr><domain:hostAddr ip=""v6"">2001:db8::3</domain:hostAddr></domain:hostAttr></domain:ns>", f.TextBox1.Text)
                   ' The name servers are cleared so later tests start with none.
                   ImpostaNs()
               End Sub)
    End Sub

    <Fact>
    Sub Crea_con_nome_occupato_o_registrant_mancante()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Dim nome = CreaDominio(f)
                   Clic(f, "CmdDomNuovo_Click")
                   Dim d = Aperta(Of eppclient4.Frm_creadominio)()
                   d.Domain.Text = nome
                   d.Registrant_id.Text = "nessuno"
                   ' The name is taken, so the reply is 2302 even though the registrant also does
                   ' not exist.
                   Clic(d, "CmdSalva_Click")
                   Assert.Contains("<result code=""2302"">", f.TextBox1.Text)
                   d.Domain.Text = "altro-" & nome
                   ' With a free name, the missing registrant gives 2303.
                   Clic(d, "CmdSalva_Click")
                   Assert.Contains("<result code=""2303"">", f.TextBox1.Text)
                   Assert.Equal({"Comando fallito.", "Comando fallito."}, Messaggi)
                   ' A failed create leaves the window open for another try.
                   Assert.NotNull(Aperta(Of eppclient4.Frm_creadominio)())
                   d.Close()
               End Sub)
    End Sub

    <Fact>
    Sub Cambio_registrant_e_authinfo()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Dim nuovoReg = Nuovo("reg")
                   ContattiTests.CreaContatto(f, nuovoReg)
                   Dim nome = CreaDominio(f)
                   Risposte.Enqueue(nome)
                   Clic(f, "CmdDomModifica_Click")
                   Dim c = Aperta(Of eppclient4.Frm_cambiacontatti)()
                   ' The change window opens with the domain's current auth info and registrant.
                   Assert.Equal("auth-" & nome, c.Oldauthinfo.Text)
                   ' The current registrant is the one CreaDominio made from Nuovo("reg").
                   Assert.StartsWith("reg", c.Oldreg.Text)
                   c.Newreg.Text = nuovoReg
                   c.Newauthinfo.Text = "nuova-auth"
                   Clic(c, "CmdSalva_Click")
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   Risposte.Enqueue(nome)
                   Clic(f, "CmdDomModifica_Click")
                   c = Aperta(Of eppclient4.Frm_cambiacontatti)()
                   ' Reopening shows the values the server now holds.
                   Assert.Equal(nuovoReg, c.Oldreg.Text)
                   Assert.Equal("nuova-auth", c.Oldauthinfo.Text)
                   c.Close()
               End Sub)
    End Sub

    <Fact>
    Sub Modifica_name_server()
        Esegui(Sub()
                   ImpostaNs("a.example.it", "b.example.it")
                   Dim f = Accedi("REG-A")
                   Dim nome = CreaDominio(f)
                   ' Clearing the settings here keeps them out of the domain-modify window opened
                   ' next.
                   ImpostaNs()
                   Risposte.Enqueue(nome)
                   Clic(f, "CmdDomModns_Click")
                   Dim m = Aperta(Of eppclient4.Frm_modificadns)()
                   ' The window lists the domain's current name servers in order, and the unused
                   ' slots are empty.
                   Assert.Equal({"a.example.it", "b.example.it", ""}, {m.Dns1.Text, m.Dns2.Text, m.Dns3.Text})
                   m.Dns2.Text = ""
                   m.AddDns2.Text = "c.example.it"
                   m.AddIp2.Text = "192.0.2.9"
                   m.AddDns3.Text = "d.example.it"
                   Clic(m, "BtnModifica_Click")
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   m.Close()
                   Risposte.Enqueue(nome)
                   Clic(f, "CmdDomModns_Click")
                   m = Aperta(Of eppclient4.Frm_modificadns)()
                   ' Reopening the window after the update shows the server's new name-server
                   ' list.
                   Assert.Equal({"b.example.it", "c.example.it", "d.example.it", ""}, {m.Dns1.Text, m.Dns2.Text, m.Dns3.Text, m.Dns4.Text})
                   ' The glue address given with AddIp2 appears in the domain data written to
                   ' TextBox1.
                   Assert.Contains("<domain:hostAddr ip=""v4"">192.0.2.9</domain:hostAddr>", f.TextBox1.Text)
                   m.Close()
               End Sub)
    End Sub

    <Fact>
    Sub Elimina_e_ripristina()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Dim nome = CreaDominio(f)
                   Risposte.Enqueue(nome)
                   Clic(f, "CmdDomRestore_Click")
                   ' Restoring a domain that is not being deleted gives 2304 (object status
                   ' prohibits operation).
                   Assert.Contains("<result code=""2304"">", f.TextBox1.Text)
                   Risposte.Enqueue(nome)
                   ' The name first, then OK to the delete confirmation.
                   Risposte.Enqueue("OK")
                   Clic(f, "CmdDomElimina_Click")
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   f.Infodomain(nome, "", f, EventArgs.Empty)
                   ' After the delete the domain stays on the server in pendingDelete; info is
                   ' called directly with empty auth info.
                   Assert.Contains("<domain:status s=""pendingDelete""/>", f.TextBox1.Text)
                   Risposte.Enqueue(nome)
                   Clic(f, "CmdDomRestore_Click")
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   f.Infodomain(nome, "", f, EventArgs.Empty)
                   ' A successful restore brings the status back to ok.
                   Assert.Contains("<domain:status s=""ok""/>", f.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Aggiungi_e_rimuovi_uno_stato()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Dim nome = CreaDominio(f)
                   Clic(f, "CmdDomSetstato_Click")
                   Dim s = Aperta(Of eppclient4.Frm_setstato)()
                   s.Txtdominio.Text = nome
                   s.status.Text = "clientHold"
                   ' CmdSalva adds the status and closes the window once it succeeds.
                   Clic(s, "CmdSalva_Click")
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   Assert.Null(Aperta(Of eppclient4.Frm_setstato)())
                   f.Infodomain(nome, "", f, EventArgs.Empty)
                   Assert.Contains("<domain:status s=""clientHold""/>", f.TextBox1.Text)
                   Clic(f, "CmdDomSetstato_Click")
                   s = Aperta(Of eppclient4.Frm_setstato)()
                   s.Txtdominio.Text = nome
                   s.status.Text = "clientHold"
                   ' Button1 removes the same status, and the window closes again.
                   Clic(s, "Button1_Click")
                   Assert.Null(Aperta(Of eppclient4.Frm_setstato)())
                   f.Infodomain(nome, "", f, EventArgs.Empty)
                   Assert.DoesNotContain("clientHold", f.TextBox1.Text)
               End Sub)
    End Sub
End Class
