''' <summary>
''' Exercises the main window's contact commands end to end: check, create, info, update and delete.
''' Each step calls a window's click handler by name and then reads the EPP reply that the main
''' window writes into TextBox1. CreaContatto opens the new-contact window and passes it to Compila,
''' which fills every field with fixed values and saves; most tests build their contacts through
''' these two helpers. Values that a handler asks for, such as a contact id or an OK/Cancel choice,
''' are queued in Risposte before the click, in the order the handler uses them. Messages shown to
''' the user are then read back from Messaggi.
''' </summary>
Public Class ContattiTests
    ''' <summary>Fills the new-contact window as a user would and saves it.</summary>
    Public Shared Sub CreaContatto(f As eppclient4.Frm_principale, id As String, Optional entita As Integer = 0, Optional schoolcode As String = "")
        ' The handler must have shown Frm_creacontatto before Aperta fetches it; other tests
        ' assert that Aperta gives Nothing once that window has closed.
        Clic(f, "CmdConNuovo_Click")
        Compila(Aperta(Of eppclient4.Frm_creacontatto)(), id, entita, schoolcode)
    End Sub

    ''' <summary>
    ''' Only id, entita and schoolcode vary, so two calls with the same id send the same contact
    ''' twice. The guided-registration test also calls this on a window it did not open through
    ''' CreaContatto.
    ''' </summary>
    Public Shared Sub Compila(c As eppclient4.Frm_creacontatto, id As String, entita As Integer, Optional schoolcode As String = "")
        c.Contact_id.Text = id
        c.Contact_name.Text = "Mario Rossi"
        c.Contact_org.Text = "Rossi Srl"
        c.Address.Text = "Via Roma 1"
        c.City.Text = "Pisa"
        c.State.Text = "PI"
        c.Zipcode.Text = "56100"
        c.Country.Text = "IT"
        c.Telephone.Text = "+39.050123456"
        c.Email.Text = "mario@example.it"
        c.Passwd.Text = "segreta1"
        ' The info test expects this to come back as consentForPublishing true.
        c.Publish.Text = "true"
        c.Contact_nt.Text = "IT"
        ' This value comes back in info output as extcon:regCode.
        c.Contact_cf.Text = "RSSMRA80A01G702X"
        ' This is an index, not the entity type itself: the tests pass index 3 and expect
        ' entityType 4 in the info reply.
        c.ComboEntity.SelectedIndex = entita
        c.Schoolcode.Text = schoolcode
        ' Command4 saves a new contact; the update window saves with Command3 instead.
        Clic(c, "Command4_Click")
    End Sub

    <Fact>
    Sub Check_di_uno_o_piu_contatti_e_form_vuoto()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Dim id = Nuovo("chk")
                   CreaContatto(f, id)
                   Clic(f, "CmdConCheck_Click")
                   Dim c = Aperta(Of eppclient4.Frm_checkcontatti)()
                   ' With every id box empty, the only effect checked is the single warning.
                   Clic(c, "CmdSalva_Click")
                   Assert.Equal({"Inserire almeno un contatto."}, Messaggi)
                   c.id1.Text = id
                   ' id2 is left empty between the two filled boxes.
                   c.id3.Text = "libero-" & id
                   Clic(c, "CmdSalva_Click")
                   ' The server marks the id just created as taken (avail 0) and the unused one as
                   ' free (avail 1).
                   Assert.Contains("<contact:id avail=""0"">" & id & "</contact:id>", f.TextBox1.Text)
                   Assert.Contains("<contact:id avail=""1"">libero-" & id & "</contact:id>", f.TextBox1.Text)
                   ' A check that is sent closes the window.
                   Assert.Null(Aperta(Of eppclient4.Frm_checkcontatti)())
               End Sub)
    End Sub

    <Fact>
    Sub Crea_e_info_di_un_registrant_poi_id_esistente_e_id_sconosciuto()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Dim id = Nuovo("reg")
                   ' Entity index 3 makes this contact a registrant, so the info reply carries the
                   ' extcon fields checked below.
                   CreaContatto(f, id, 3)
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   Assert.Null(Aperta(Of eppclient4.Frm_creacontatto)())
                   ' This is the id the info handler asks for when clicked.
                   Risposte.Enqueue(id)
                   Clic(f, "CmdConInfo_Click")
                   Assert.Contains("<contact:name>Mario Rossi</contact:name>", f.TextBox1.Text)
                   Assert.Contains("<extcon:entityType>4</extcon:entityType>", f.TextBox1.Text)
                   Assert.Contains("<extcon:regCode>RSSMRA80A01G702X</extcon:regCode>", f.TextBox1.Text)
                   Assert.Contains("<extcon:consentForPublishing>true</extcon:consentForPublishing>", f.TextBox1.Text)
                   ' Creating the same id a second time gives 2302, object exists. The failure
                   ' message is shown and the window stays open, which is why it is closed by hand
                   ' next.
                   CreaContatto(f, id)
                   Assert.Contains("<result code=""2302"">", f.TextBox1.Text)
                   Assert.Contains("Comando Fallito.", Messaggi)
                   Aperta(Of eppclient4.Frm_creacontatto)().Close()
                   ' An id that was never created gives 2303, object does not exist.
                   Risposte.Enqueue("ignoto-" & id)
                   Clic(f, "CmdConInfo_Click")
                   Assert.Contains("<result code=""2303"">", f.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Modifica_di_un_registrant_con_school_code()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Dim id = Nuovo("scu")
                   CreaContatto(f, id, 8, "SC123")
                   Risposte.Enqueue(id)
                   ' The update handler uses the queued id to fetch the contact and opens
                   ' Frm_creacontatto already filled in, which the asserts below check field by
                   ' field.
                   Clic(f, "CmdConModifica_Click")
                   Dim c = Aperta(Of eppclient4.Frm_creacontatto)()
                   Assert.Equal(id, c.Contact_id.Text)
                   Assert.Equal("Via Roma 1", c.Address.Text)
                   Assert.Equal("SC123", c.Schoolcode.Text)
                   Assert.Equal(8, c.ComboEntity.SelectedIndex)
                   ' For a registrant, the window shows contact type "4", locks the name and shows
                   ' Command3 as the save button.
                   Assert.Equal("4", c.Contact_type.Text)
                   Assert.False(c.Contact_name.Enabled)
                   Assert.True(c.Command3.Visible)
                   c.Address.Text = "Via Pisa 2"
                   Clic(c, "Command3_Click")
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   Risposte.Enqueue(id)
                   Clic(f, "CmdConInfo_Click")
                   Assert.Contains("<contact:street>Via Pisa 2</contact:street>", f.TextBox1.Text)
                   ' The school code is kept after an update that changed only the address.
                   Assert.Contains("<extcon:schoolCode>SC123</extcon:schoolCode>", f.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Modifica_di_un_contatto_non_registrant()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Dim id = Nuovo("tec")
                   ' This contact is built from the raw create-contact template and sent through
                   ' CmdSendEPP. It skips the form, so it carries no registrant extension.
                   f.TextBox1.Text = f.GetXML("create-contact").Replace("[CONTACT-ID]", id).Replace("[CONTACT-NAME]", "Anna Bianchi").Replace("[CONTACT-ORG]", "").Replace("[ADDRESS]", "Via Po 3").Replace("[CITY]", "Torino").Replace("[STATE]", "TO").Replace("[ZIPCODE]", "10100").Replace("[COUNTRY]", "IT").Replace("[TELEPHONE]", "+39.011123").Replace("[EMAIL]", "anna@example.it").Replace("[PUBBLISH]", "false")
                   Clic(f, "CmdSendEPP_Click")
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   Risposte.Enqueue(id)
                   Clic(f, "CmdConModifica_Click")
                   Dim c = Aperta(Of eppclient4.Frm_creacontatto)()
                   Assert.Equal("Anna Bianchi", c.Contact_name.Text)
                   ' For a non-registrant the name can be edited, but the fiscal code field is
                   ' disabled.
                   Assert.True(c.Contact_name.Enabled)
                   Assert.False(c.Contact_cf.Enabled)
                   c.Contact_name.Text = "Anna Verdi"
                   Clic(c, "Command3_Click")
                   Risposte.Enqueue(id)
                   Clic(f, "CmdConInfo_Click")
                   Assert.Contains("<contact:name>Anna Verdi</contact:name>", f.TextBox1.Text)
                   ' Updating a non-registrant must not add the registrant extension.
                   Assert.DoesNotContain("extcon:registrant", f.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Elimina_chiede_conferma()
        Esegui(Sub()
                   Dim f = Accedi("REG-A")
                   Dim id = Nuovo("del")
                   CreaContatto(f, id)
                   Dim prima = f.TextBox1.Text
                   Risposte.Enqueue(id)
                   ' The first queued answer is the id; the second answers the delete
                   ' confirmation.
                   Risposte.Enqueue("Cancel")
                   Clic(f, "CmdConElimina_Click")
                   ' Cancelling sends nothing, so TextBox1 still holds the earlier exchange.
                   Assert.Equal(prima, f.TextBox1.Text)
                   Risposte.Enqueue(id)
                   Risposte.Enqueue("OK")
                   Clic(f, "CmdConElimina_Click")
                   Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
                   Assert.NotEqual(prima, f.TextBox1.Text)
                   Risposte.Enqueue(id)
                   Clic(f, "CmdConInfo_Click")
                   ' After the delete, info on the same id gives 2303.
                   Assert.Contains("<result code=""2303"">", f.TextBox1.Text)
               End Sub)
    End Sub
End Class
