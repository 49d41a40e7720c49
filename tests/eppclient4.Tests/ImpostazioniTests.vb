''' <summary>
''' Covers the settings window and the guided registration of a new domain. ApriSettings opens
''' Frm_settings from the main window. The tests then fill its fields, save, and check three things:
''' the validation messages, the values copied back onto the main window and the rows written to
''' T_setting. The guided tests follow the chain from Frm_nuovodominio to a locked new-contact
''' window and then to a filled-in new-domain window. They also check that quitting the procedure
''' stops later contacts from continuing it.
''' </summary>
Public Class ImpostazioniTests
    Private Shared Function ApriSettings(f As eppclient4.Frm_principale) As eppclient4.Frm_settings
        Clic(f, "CmdStrSettings_Click")
        Return Aperta(Of eppclient4.Frm_settings)()
    End Function

    <Fact>
    Sub Settings_rifiuta_input_errati()
        Esegui(Sub()
                   Dim s = ApriSettings(Principale())
                   s.Registrar.Text = ""
                   s.Lingua.Text = ""
                   s.Password.Text = ""
                   s.Eppurl.Text = ""
                   ' With Inoltra checked, the mail fields are validated as well, and with these
                   ' values all four fail.
                   s.Inoltra.Checked = True
                   s.Not_mittente.Text = "non-una-mail"
                   s.Not_destinatario.Text = ""
                   s.Not_smtp.Text = ""
                   s.Not_porta.Text = ""
                   ' All errors are joined into a single message, each line ending in vbCrLf, in
                   ' the order shown in the first expected string.
                   Clic(s, "CmdSalva_Click")
                   s.Registrar.Text = "NOME-REG"
                   ' With Inoltra unchecked, the second message no longer has the four mail lines.
                   s.Inoltra.Checked = False
                   Clic(s, "CmdSalva_Click")
                   ' A registrar with a space and "!" gets the "correttamente" wording instead of
                   ' the plain one.
                   s.Registrar.Text = "REG A!"
                   Clic(s, "CmdSalva_Click")
                   Assert.Equal({"Inserire il registrar." & vbCrLf & "Inserire la lingua." & vbCrLf & "Inserire la passwword." & vbCrLf & "Inserire l'eppurl." & vbCrLf &
                                 "Inserire l'indirizzo e-mail del mittente correttamente." & vbCrLf & "Inserire l'indirizzo e-mail del destinatario correttamente." & vbCrLf &
                                 "Inserire l'indirizzo del server smtp." & vbCrLf & "Inserire la porta del server smtp." & vbCrLf,
                                 "Inserire il registrar." & vbCrLf & "Inserire la lingua." & vbCrLf & "Inserire la passwword." & vbCrLf & "Inserire l'eppurl." & vbCrLf,
                                 "Inserire il registrar correttamente." & vbCrLf & "Inserire la lingua." & vbCrLf & "Inserire la passwword." & vbCrLf & "Inserire l'eppurl." & vbCrLf}, Messaggi)
                   ' Failed saves leave the window open.
                   Assert.NotNull(Aperta(Of eppclient4.Frm_settings)())
                   s.Close()
               End Sub)
    End Sub

    <Fact>
    Sub Settings_salva_tutto_e_un_nuovo_registrar_azzera_l_abbonamento()
        Esegui(Sub()
                   Dim f = Principale()
                   f.Registrar.Text = "REG-X"
                   ' The subscription columns are set to known values so the effect of saving a
                   ' new registrar can be seen.
                   Sql("UPDATE T_setting SET attivo = 1, tentativi = 3;")
                   Dim s = ApriSettings(f)
                   s.Registrar.Text = "REG-S"
                   s.Lingua.Text = "EN"
                   s.Password.Text = "segreta-S"
                   s.Eppurl.Text = Eppurl
                   s.Ns1.Text = "ns1.example.it"
                   s.CheckBox2.Checked = True
                   s.Inoltra.Checked = True
                   s.Not_mittente.Text = "epp@example.it"
                   s.Not_destinatario.Text = "noc@example.it"
                   s.Not_smtp.Text = "127.0.0.1"
                   s.Not_porta.Text = "2525"
                   s.Not_password.Text = "smtp-S"
                   s.UtilizzaSSL.SelectedIndex = 2
                   Clic(s, "CmdSalva_Click")
                   ' A valid save shows no message and closes the window.
                   Assert.Empty(Messaggi)
                   Assert.Null(Aperta(Of eppclient4.Frm_settings)())
                   ' Saving copies registrar, password, language and SMTP password onto the main
                   ' window's fields.
                   Assert.Equal({"REG-S", "segreta-S", "EN", "smtp-S"}, {f.Registrar.Text, f.Password.Text, f.Lang.Text, f.Not_password.Text})
                   Assert.Equal(2, f.UtilizzaSsl.SelectedIndex)
                   ' With CheckBox2 checked, saving starts the main window's timer and CmdHello is
                   ' disabled.
                   Assert.True(f.Timer1.Enabled)
                   Assert.False(f.CmdHello.Enabled)
                   Dim dc As New eppclient4.EnDeCrypt(eppclient4.str_chiave)
                   ' The password is stored encrypted and decrypts back with EnDeCrypt and
                   ' str_chiave.
                   Assert.Equal("segreta-S", dc.DecryptData(Sql("SELECT password AS risultato FROM T_setting;")))
                   ' Saving a different registrar changes attivo from the 1 set above to 4.
                   Assert.Equal(4L, Sql("SELECT attivo AS risultato FROM T_setting;"))
                   ' The stored code decrypts to the fixed prefix followed by the current
                   ' tentativi value.
                   Assert.Equal("4-1970-01-01-1970-01-01-" & Sql("SELECT tentativi AS risultato FROM T_setting;"), dc.DecryptData(Sql("SELECT codice AS risultato FROM T_setting;")))
                   s = ApriSettings(f)
                   Assert.Equal({"REG-S", "segreta-S", "EN", "ns1.example.it", "2525", "smtp-S"}, {s.Registrar.Text, s.Password.Text, s.Lingua.Text, s.Ns1.Text, s.Not_porta.Text, s.Not_password.Text})
                   Assert.True(s.CheckBox2.Checked AndAlso s.Inoltra.Checked)
                   s.CheckBox2.Checked = False
                   s.Inoltra.Checked = False
                   Clic(s, "CmdSalva_Click")
                   ' With CheckBox2 unchecked, a save stops the timer.
                   Assert.False(f.Timer1.Enabled)
                   ' The shared flag is cleared before this main window is closed and a new one is
                   ' built, which must show the saved registrar with no message.
                   eppclient4.Frm_principale.effettualogout = False
                   f.Close()
                   f = Principale()
                   Assert.Empty(Messaggi)
                   Assert.Equal("REG-S", f.Registrar.Text)
                   Assert.False(f.CmdHello.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub Registrazione_guidata_di_un_nuovo_dominio()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Clic(f, "CmdStrNuovodominio_Click")
                   Dim n = Aperta(Of eppclient4.Frm_nuovodominio)()
                   Clic(n, "CmdContinua_Click")
                   ' Missing domain and missing holder type are reported together in one message.
                   Assert.Equal({"Inserire il dominio." & vbCrLf & "Selezionare la tipologia dell'intestatario." & vbCrLf}, Messaggi)
                   Dim nome = Nuovo("guida") & ".it"
                   n.Dominio.Text = nome
                   n.Intestatoa.SelectedIndex = 1
                   Clic(n, "CmdContinua_Click")
                   Dim c = Aperta(Of eppclient4.Frm_creacontatto)()
                   ' The holder type chosen in the wizard fixes the entity: index 1 gives contact
                   ' type "2" and a locked combo.
                   Assert.Equal(1, c.ComboEntity.SelectedIndex)
                   Assert.Equal("2", c.Contact_type.Text)
                   Assert.False(c.ComboEntity.Enabled)
                   ContattiTests.Compila(c, Nuovo("int"), 1)
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   ' Saving the contact within the procedure opens the new-domain window, filled
                   ' in with the wizard's domain and the new contact as registrant.
                   Dim d = Aperta(Of eppclient4.Frm_creadominio)()
                   Assert.Equal(nome, d.Domain.Text)
                   Assert.StartsWith("int", d.Registrant_id.Text)
                   d.Authinfo.Text = "auth-guida"
                   Clic(d, "CmdSalva_Click")
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   Assert.Equal("Registrazione effettuata con successo.", Messaggi.Last())
                   ' The procedure flag is cleared once the domain is registered.
                   Assert.False(eppclient4.Frm_principale.procedura)
               End Sub)
    End Sub

    <Fact>
    Sub Uscire_dalla_procedura_la_chiude_e_i_nuovi_contatti_non_ne_fanno_parte()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Clic(f, "CmdStrNuovodominio_Click")
                   Dim n = Aperta(Of eppclient4.Frm_nuovodominio)()
                   n.Dominio.Text = Nuovo("esci") & ".it"
                   n.Intestatoa.SelectedIndex = 0
                   Clic(n, "CmdContinua_Click")
                   ' This answers the exit confirmation that Close asks for; Cancel keeps the
                   ' window open.
                   Risposte.Enqueue("Cancel")
                   Aperta(Of eppclient4.Frm_creacontatto)().Close()
                   Assert.NotNull(Aperta(Of eppclient4.Frm_creacontatto)())
                   Risposte.Enqueue("OK")
                   Aperta(Of eppclient4.Frm_creacontatto)().Close()
                   ' Both close attempts asked the same question, and nothing else was shown.
                   Assert.Equal(2, Messaggi.Count)
                   Assert.All(Messaggi, Sub(m) Assert.Equal("Sicuro di voler uscire dalla procedura guidata?", m))
                   Assert.Null(Aperta(Of eppclient4.Frm_creacontatto)())
                   ContattiTests.CreaContatto(f, Nuovo("dopo"), 2)
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   ' A contact made after quitting does not open the new-domain window or show any
                   ' message.
                   Assert.Null(Aperta(Of eppclient4.Frm_creadominio)())
                   Assert.Equal(2, Messaggi.Count)
               End Sub)
    End Sub
End Class
