''' <summary>
''' Tests polling, mail forwarding, listing, detail view and import of the service messages stored
''' in T_messaggi. MessaggioInCoda produces a real queued message: it creates a domain as REG-D,
''' asks to transfer it as REG-B and logs back in as REG-D, whose poll then returns the transfer
''' request. Righe counts stored rows whose text ends with the domain name. DatabaseAperto counts
''' this process's open file descriptors that point at database.mdb. Together they let tests check
''' that each message is stored once and that the database is closed afterwards. The list, detail
''' and import tests insert rows directly instead of polling.
''' </summary>
Public Class MessaggiTests
    ''' <summary>Queues a transfer request message for REG-D and logs in as REG-D; gives the domain.</summary>
    Private Shared Function MessaggioInCoda(f As eppclient4.Frm_principale) As String
        ' Creating the domain as REG-D makes REG-D its sponsor, so the transfer request is queued
        ' for REG-D.
        Accedi("REG-D")
        Dim nome = DominiTests.CreaDominio(f)
        Accedi("REG-B")
        ' The auth info is the one CreaDominio set.
        TrasferimentiTests.Richiedi(f, nome, "auth-" & nome)
        Accedi("REG-D")
        Return nome
    End Function

    Private Shared Function Righe(nome As String) As Long
        ' LIKE '%name' matches only rows whose msg ends with the name; callers compare the count
        ' with a Long.
        Return Sql("SELECT count(*) AS risultato FROM T_messaggi WHERE msg LIKE '%" & nome & "';")
    End Function

    ''' <summary>The files of this process open on the program's database.</summary>
    Private Shared Function DatabaseAperto() As Integer
        ' Each entry under /proc/self/fd is a link to an open file. Entries whose link cannot be
        ' read count as empty and do not match.
        Return IO.Directory.GetFiles("/proc/self/fd").Count(Function(d) If(Mono.Unix.UnixPath.TryReadLink(d), "").EndsWith("database.mdb"))
    End Function

    <Fact>
    Sub Poll_salva_conta_e_conferma_ogni_messaggio_in_coda()
        Esegui(Sub()
                   Dim f = Principale()
                   Dim primo = MessaggioInCoda(f)
                   Dim secondo = MessaggioInCoda(f)
                   Clic(f, "CmdMesMessaggi_Click")
                   Aperta(Of eppclient4.Frm_messaggi)().Close()
                   Clic(f, "CmdMesPollreq_Click")
                   ' Both queued messages are polled in one click, the button shows their count,
                   ' and each is stored exactly once with today's date.
                   Assert.Equal("2 messaggi", f.CmdMesMessaggi.Text)
                   Assert.Equal(1L, Righe(primo))
                   Assert.Equal(1L, Righe(secondo))
                   Assert.Equal(DateTime.Today, CDate(Sql("SELECT data AS risultato FROM T_messaggi WHERE msg LIKE '%" & primo & "';")).Date)
                   Assert.Empty(Messaggi)
                   ' With the queue now empty, the poll reply is 1300 (no messages) in TextBox2,
                   ' and a completion message is shown.
                   Clic(f, "CmdMesPollreq_Click")
                   Assert.Contains("<result code=""1300"">", f.TextBox2.Text)
                   Assert.Equal({"Controllo ultimato con successo."}, Messaggi)
                   ' No handle on the database is left open after polling.
                   Assert.Equal(0, DatabaseAperto())
                   f.start_timer()
                   Assert.True(f.Timer1.Enabled)
                   ' The timer interval is 60000 ms, one minute.
                   Assert.Equal(60000, f.Timer1.Interval)
                   f.ferma_timer()
               End Sub)
    End Sub

    <Fact>
    Sub Inoltro_per_mail_e_inoltro_fallito_che_lascia_il_messaggio_in_coda()
        Esegui(Sub()
                   Dim f = Principale()
                   Dim nome = MessaggioInCoda(f)
                   f.Inoltra.Checked = True
                   f.Not_mittente.Text = "epp@example.it"
                   f.Not_destinatario.Text = "noc@example.it"
                   f.Not_smtp.Text = "127.0.0.1"
                   ' The port of the test's local mail server.
                   f.Not_porta.Text = Smtp.Porta
                   f.Not_user.Text = "utente"
                   f.Not_password.Text = "segreta"
                   f.UtilizzaSsl.SelectedIndex = 2
                   Try
                       Clic(f, "CmdMesPollreq_Click")
                       ' With this SSL choice forwarding fails. The message is still stored once,
                       ' and it stays in the queue.
                       Assert.Equal({"Impossibile effettuare l'inoltro dei messaggi." & vbCrLf & "Verificare i parametri impostati nell'area settings."}, Messaggi)
                       Assert.Equal(1L, Righe(nome))
                       f.UtilizzaSsl.SelectedIndex = 0
                       Clic(f, "CmdMesPollreq_Click")
                       ' The same message is polled again, sent by mail this time, and still not
                       ' stored twice.
                       Assert.Equal(1L, Righe(nome))
                       Assert.Contains(Smtp.Posta, Function(m) m.Contains("Subject: Epp Client - Richiesta di trasferimento del dominio " & nome) AndAlso m.Contains("noc@example.it"))
                       Clic(f, "CmdMesPollreq_Click")
                       ' Once it has been forwarded, the message was acknowledged, so the next
                       ' poll finds an empty queue.
                       Assert.Contains("<result code=""1300"">", f.TextBox2.Text)
                   Finally
                       ' Forwarding is switched off even if an assertion fails, since later tests
                       ' poll through the same settings.
                       f.Inoltra.Checked = False
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub Lista_a_pagine_ordinata_con_ricerca_ed_eliminazione()
        Esegui(Sub()
                   Dim f = Principale()
                   Dim etichetta = Nuovo("lista")
                   ' Sixty rows with ids from label00 to label59. The day cycles 1 to 9 through i
                   ' Mod 9 + 1; for example i = 10 gives day 2.
                   For i = 0 To 59
                       Sql("INSERT INTO T_messaggi (id, msg, data, xml, rif) VALUES ('" & etichetta & i.ToString("00") & "', 'messaggio " & i & "', '2026-12-0" & (i Mod 9 + 1) & "', '<epp>" & etichetta & "</epp>', '');")
                   Next
                   Clic(f, "CmdMesMessaggi_Click")
                   Dim m = Aperta(Of eppclient4.Frm_messaggi)()
                   m.Dominio.Text = etichetta
                   Clic(m, "CmdCerca_Click")
                   ' The list shows 52 rows a page, so 60 rows make a first page of 52 and a
                   ' second of 8, and label59 heads page 1.
                   Assert.Equal(52, m.ListMessaggi.Items.Count)
                   Assert.Equal(etichetta & "59", m.ListMessaggi.Items(0).Text)
                   Assert.Equal("Pagina n° 1 di 2", m.Label3.Text)
                   Clic(m, "Nextmsg_Click")
                   Assert.Equal(8, m.ListMessaggi.Items.Count)
                   Assert.False(m.Nextmsg.Enabled)
                   Assert.True(m.Prevmsg.Enabled)
                   ' Sorting by the first column goes back to page 1 and puts label00 first.
                   Clic(m, "ListMessaggi_ColumnClick", New ColumnClickEventArgs(0))
                   Assert.Equal("Pagina n° 1 di 2", m.Label3.Text)
                   Assert.Equal(etichetta & "00", m.ListMessaggi.Items(0).Text)
                   m.ListMessaggi.Items(0).Selected = True
                   Risposte.Enqueue("OK")
                   ' OK confirms the delete; the list reloads with label01 first and the row is
                   ' gone from the table.
                   Clic(m, "Elimina_Click")
                   Assert.Equal(etichetta & "01", m.ListMessaggi.Items(0).Text)
                   Assert.Equal(0L, Sql("SELECT count(*) AS risultato FROM T_messaggi WHERE id = '" & etichetta & "00';"))
                   m.Close()
               End Sub)
    End Sub

    <Fact>
    Sub Dettaglio_del_messaggio()
        Esegui(Sub()
                   Dim f = Principale()
                   Dim id = Nuovo("det")
                   Sql("INSERT INTO T_messaggi (id, msg, data, xml, rif) VALUES ('" & id & "', 'Testo di prova', '2026-12-03', '<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"">" & vbLf & "<msg>" & id & "</msg></epp>', '');")
                   Clic(f, "CmdMesMessaggi_Click")
                   Dim m = Aperta(Of eppclient4.Frm_messaggi)()
                   m.Dominio.Text = id
                   Clic(m, "CmdCerca_Click")
                   m.ListMessaggi.Items(0).Selected = True
                   Clic(m, "Cerca_Click")
                   Dim d = Aperta(Of eppclient4.Frm_dettmessaggi)()
                   Assert.Equal("id: " & id, d.Label1.Text)
                   ' The stored year-month-day date is shown as day/month/year.
                   Assert.Equal("data: 03/12/2026", d.Label2.Text)
                   Assert.Equal("Testo di prova", d.Textbox1.Text)
                   ' The bare line feed in the stored XML is shown as CrLf.
                   Assert.Contains(vbCrLf & "<msg>" & id, d.TextBox2.Text)
                   ' The rendered view shows the msg element as "msg: " followed by its text.
                   Assert.Contains("msg: " & id, d.WebView22.Text)
                   d.Close()
                   m.Close()
               End Sub)
    End Sub

    <Fact>
    Sub Importa_i_messaggi_di_un_altro_database()
        Esegui(Sub()
                   Principale()
                   ' A temporary copy of the program's database gets a row through its own ADODB
                   ' connection, so only the copy has it.
                   Dim altro = IO.Path.GetTempFileName()
                   IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "database", "database.mdb"), altro, True)
                   Dim id = Nuovo("imp")
                   Dim cn As New ADODB.Connection With {.ConnectionString = "Data Source=" & altro}
                   cn.Open()
                   cn.Execute("INSERT INTO T_messaggi (id, msg, data, xml, rif) VALUES ('" & id & "', 'importato', '2026-12-01', '<epp/>', '');")
                   cn.Close()
                   Dim s As New eppclient4.Frm_settings
                   s.Show()
                   s.fileMessaggi.Text = altro & ".manca"
                   ' A path that does not exist gives "Impossibile trovare il file." and imports
                   ' nothing.
                   Clic(s, "Importa_Click")
                   s.fileMessaggi.Text = altro
                   Clic(s, "Importa_Click")
                   Assert.Equal({"Impossibile trovare il file.", "I messaggi sono stati importati correttamente."}, Messaggi)
                   ' After the real import, the row from the copy can be read from the program's
                   ' own database.
                   Assert.Equal("importato", Sql("SELECT msg AS risultato FROM T_messaggi WHERE id = '" & id & "';"))
                   s.Close()
               End Sub)
    End Sub
End Class
