''' <summary>
''' Tests domain transfers between the registrars REG-A and REG-B through the main window: a domain
''' is created as REG-A, the transfer is requested as REG-B and then approved or denied as REG-A.
''' Richiedi fills and saves the transfer dialog. Chiedi queues a domain name and an authinfo as
''' answers for the next two dialogs and then runs a handler. The domain's authinfo is expected to
''' be "auth-" followed by its name. Switching registrar with Accedi logs out and back in on the
''' same window f.
''' </summary>
Public Class TrasferimentiTests
    Friend Shared Sub Richiedi(f As eppclient4.Frm_principale, nome As String, authinfo As String, Optional registrant As String = "", Optional nuovaAuth As String = "")
        Clic(f, "CmdDomStarttransfer_Click")
        Dim t = Aperta(Of eppclient4.Frm_trasfdomini)()
        t.TxtDominio.Text = nome
        t.Authinfo.Text = authinfo
        t.Registrant.Text = registrant
        t.Newauthinfo.Text = nuovaAuth
        Clic(t, "CmdSalva_Click")
        ' The dialog must have closed after saving, so any answer that left it open fails here.
        Assert.Null(Aperta(Of eppclient4.Frm_trasfdomini)())
    End Sub

    Private Shared Sub Chiedi(f As eppclient4.Frm_principale, gestore As String, nome As String, authinfo As String)
        ' Rispondi hands queued answers out in order, so the name goes to the first dialog and the
        ' authinfo to the second.
        Risposte.Enqueue(nome)
        Risposte.Enqueue(authinfo)
        Clic(f, gestore)
    End Sub

    <Fact>
    Sub Richiesta_query_e_approvazione()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Dim nome = DominiTests.CreaDominio(f)
                   ' From here the session belongs to REG-B, the registrar that asks for the
                   ' transfer.
                   Accedi("REG-B")
                   Richiedi(f, nome, "sbagliata")
                   Assert.Contains("<result code=""2202"">", f.TextBox1.Text)
                   Richiedi(f, nome, "auth-" & nome)
                   Assert.Contains("<result code=""1001"">", f.TextBox1.Text)
                   Assert.Contains("<domain:trStatus>pending</domain:trStatus><domain:reID>REG-B</domain:reID>", f.TextBox1.Text)
                   Dim prima = f.TextBox1.Text
                   ' An empty authinfo sends nothing, so TextBox1 keeps the previous response.
                   Chiedi(f, "CmdDomQuerytransfer_Click", nome, "")
                   Assert.Equal(prima, f.TextBox1.Text)
                   Chiedi(f, "CmdDomQuerytransfer_Click", nome, "auth-" & nome)
                   Assert.Contains("<domain:trStatus>pending</domain:trStatus>", f.TextBox1.Text)
                   ' An authinfo containing "<" must still yield a valid pending answer.
                   Chiedi(f, "CmdDomQuerytransfer_Click", nome, "a<b")
                   Assert.Contains("<domain:trStatus>pending</domain:trStatus>", f.TextBox1.Text)
                   ' Only the current sponsor, REG-A, may approve.
                   Accedi("REG-A")
                   Chiedi(f, "CmdDomOktransfer_Click", nome, "auth-" & nome)
                   Assert.Contains("<domain:trStatus>clientApproved</domain:trStatus>", f.TextBox1.Text)
                   ' Infodomain is run directly with an empty second argument; clID REG-B shows
                   ' ownership has moved.
                   f.Infodomain(nome, "", f, EventArgs.Empty)
                   Assert.Contains("<domain:clID>REG-B</domain:clID>", f.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Trasferimento_con_trade()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Dim nome = DominiTests.CreaDominio(f)
                   Accedi("REG-B")
                   ' Nuovo gives a unique id such as "trd" followed by 8 hex digits, created as a
                   ' contact under REG-B.
                   Dim nuovoReg = Nuovo("trd")
                   ContattiTests.CreaContatto(f, nuovoReg)
                   ' A trade transfer also sets a new registrant and a new authinfo.
                   Richiedi(f, nome, "auth-" & nome, nuovoReg, "auth-trade")
                   Assert.Contains("<result code=""1001"">", f.TextBox1.Text)
                   Accedi("REG-A")
                   Chiedi(f, "CmdDomOktransfer_Click", nome, "auth-" & nome)
                   Accedi("REG-B")
                   f.Infodomain(nome, "", f, EventArgs.Empty)
                   Assert.Contains("<domain:registrant>" & nuovoReg & "</domain:registrant>", f.TextBox1.Text)
                   Assert.Contains("<domain:pw>auth-trade</domain:pw>", f.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Rifiuto()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Dim nome = DominiTests.CreaDominio(f)
                   Accedi("REG-B")
                   Richiedi(f, nome, "auth-" & nome)
                   Accedi("REG-A")
                   ' After the denial, REG-A stays the sponsor.
                   Chiedi(f, "CmdDomDenytransfer_Click", nome, "auth-" & nome)
                   Assert.Contains("<domain:trStatus>clientRejected</domain:trStatus>", f.TextBox1.Text)
                   f.Infodomain(nome, "", f, EventArgs.Empty)
                   Assert.Contains("<domain:clID>REG-A</domain:clID>", f.TextBox1.Text)
               End Sub)
    End Sub
End Class
