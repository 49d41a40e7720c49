''' <summary>
''' Drives the main window's session commands against the EPP server at Eppurl: start-up, hello,
''' login and its error answers, password change, logout and window close, and sending hand-edited
''' XML. Each test runs its steps on the UI thread through Esegui, logs in with Accedi, calls
''' handlers by name with Clic and checks the raw XML in TextBox1, the rendered text in WebView21
''' and the MsgBox texts gathered in Messaggi. All tests share the program's default main window, so
''' a test leaves its session and checkboxes as later ones expect.
''' </summary>
Public Class SessioneTests
    <Fact>
    Sub Start_carica_le_impostazioni_e_apre_i_settings_con_NOME_REG()
        Esegui(Sub()
                   Dim f = Principale()
                   ' Both flags are recorded only on the first showing of the main window in the
                   ' process, so they describe the program's real start-up.
                   Assert.True(SettingsAllAvvio)
                   Assert.False(ComandiAttiviAllAvvio)
                   Assert.Equal("IT", f.Lang.Text)
                   Assert.True(IO.File.Exists(eppclient4.GetDatabasePath()))
               End Sub)
    End Sub

    <Fact>
    Sub Hello_mostra_il_greeting()
        Esegui(Sub()
                   Dim f = Principale()
                   f.Eppurl.Text = Eppurl
                   ' Unchecked, hello is sent at once instead of being put in TextBox1 for
                   ' editing.
                   f.VerificaXML.Checked = False
                   Clic(f, "CmdHello_Click")
                   Assert.Contains("<greeting>", f.TextBox1.Text)
                   Assert.Contains("svID: EPP server stand-in", f.WebView21.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Login_e_le_sue_risposte_2002()
        Esegui(Sub()
                   ' Accedi has already logged in REG-A, so the second login is refused with
                   ' reason 4014.
                   Dim f = Accedi("REG-A")
                   Clic(f, "CmdLogin_Click")
                   Assert.Contains("<extepp:reasonCode>4014</extepp:reasonCode>", f.TextBox1.Text)
                   Assert.Equal({"La sessione risulta essere già aperta."}, Messaggi)
                   Clic(f, "CmdLogout_Click")
                   ' Cleared so that the later check sees only the message raised by the contact
                   ' command.
                   Messaggi.Clear()
                   ' Answers the first dialog that the contact command opens.
                   Risposte.Enqueue("x")
                   Clic(f, "CmdConInfo_Click")
                   Assert.Contains("<result code=""2002"">", f.TextBox1.Text)
                   Assert.Equal({"Sessione inattiva o scaduta effettuare il login."}, Messaggi)
                   f.Password.Text = "sbagliata"
                   Clic(f, "CmdLogin_Click")
                   Assert.Contains("<result code=""2200"">", f.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Cambio_password_salva_e_rientra_con_la_nuova()
        Esegui(Sub()
                   ' Accedi derives the password from the name after "REG-", so REG-C logs in with
                   ' "passwordC".
                   Dim f = Accedi("REG-C")
                   Clic(f, "CmdPassword_Click")
                   Dim p = Aperta(Of eppclient4.Frm_modificapassword)()
                   p.Oldpasswd.Text = "passwordC"
                   p.Newpasswd.Text = "nuovaC"
                   Clic(p, "BtnModifica_Click")
                   Assert.Contains("Password modificata con successo.", Messaggi)
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   Dim salvata = Sql("SELECT password AS risultato FROM T_setting;")
                   ' The stored password is kept encrypted and is read back with the program's
                   ' key.
                   Assert.Equal("nuovaC", New eppclient4.EnDeCrypt(eppclient4.str_chiave).DecryptData(salvata))
                   Clic(f, "CmdLogout_Click")
                   ' The old password must now be refused with 2200.
                   f.Password.Text = "passwordC"
                   Clic(f, "CmdLogin_Click")
                   Assert.Contains("<result code=""2200"">", f.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Logout_e_chiusura_della_finestra_chiudono_la_sessione()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Clic(f, "CmdLogout_Click")
                   Assert.Contains("<result code=""1500"">", f.TextBox1.Text)
                   f = Accedi("REG-A")
                   f.Close()
                   ' Closing the window ended its session, so a fresh login from the reopened
                   ' window must not hit 4014.
                   f = Principale()
                   f.Eppurl.Text = Eppurl
                   Clic(f, "CmdLogin_Click")
                   Assert.DoesNotContain("4014", f.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Verifica_comando_XML_invia_il_testo_modificato()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   ' Checked, hello only writes its XML to TextBox1 so it can be edited before
                   ' sending.
                   f.VerificaXML.Checked = True
                   Clic(f, "CmdHello_Click")
                   Assert.Contains("<hello/>", f.TextBox1.Text)
                   ' The edited text, now a logout, is what CmdSendEPP_Click sends, hence the 1500
                   ' answer.
                   f.TextBox1.Text = f.TextBox1.Text.Replace("<hello/>", "<command><logout/></command>")
                   Clic(f, "CmdSendEPP_Click")
                   Assert.Contains("<result code=""1500"">", f.TextBox1.Text)
                   Clic(f, "CmdModXML_Click")
                   Assert.False(f.WebView21.Visible)
                   Clic(f, "CmdModTxt_Click")
                   Assert.True(f.WebView21.Visible)
                   Assert.Contains("msg: Command completed successfully; ending session", f.WebView21.Text)
                   ' Restored because later tests reuse this same window.
                   f.VerificaXML.Checked = False
               End Sub)
    End Sub
End Class
