' Builds and shows the form for creating or editing an EPP contact and its registry registrant
' extension. On load it fills the entity combo and, if the main form's text holds a contact info
' response, parses it with XPath into the fields and switches to edit mode. The combo's index is
' converted to the numeric entityType kept in Contact_type. Both buttons pass the request type to
' Frm_principale.create_contact, and the closing handler uses the cliccato flag to decide whether
' leaving the guided procedure needs confirmation.
Imports System.Xml

Public Class Frm_creacontatto
    ''' <summary>
    ''' Reset on every load and set True only by Command4, so closing right after a create request
    ''' skips the exit confirmation.
    ''' </summary>
    Public cliccato As Boolean
    Public Sub Frm_creacontatto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cliccato = False
        ' The item order is significant: indices 0–6 become entityType index+1, and indices 7–9
        ' are school variants of types 2, 4 and 5.
        ComboEntity.Items.Add("Persona fisica")
        ComboEntity.Items.Add("Società")
        ComboEntity.Items.Add("Imprese individuali / Liberi professionisti / Ordini professionali")
        ComboEntity.Items.Add("Ente non profit")
        ComboEntity.Items.Add("Ente pubblico")
        ComboEntity.Items.Add("Altri soggetti")
        ComboEntity.Items.Add("Soggetti stranieri equiparati ai precedenti escluso le persone fisiche")
        ComboEntity.Items.Add("Istituto scolastico paritario con finalità di lucro")
        ComboEntity.Items.Add("Istituto scolastico paritario no profit")
        ComboEntity.Items.Add("Istituto scolastico, Ente pubblico")
        Schoolcode.Enabled = False
        ' Registrant creation inside the guided procedure presets the entity from
        ' Frm_principale.intestatoa. Setting SelectedIndex raises SelectedIndexChanged, which
        ' fills Contact_type before both controls are locked.
        If Frm_principale.procedura AndAlso Not Frm_principale.contact1 Then
            Text = " Epp Client - Crea Registrant"
            ComboEntity.SelectedIndex = Frm_principale.intestatoa
            Contact_type.Enabled = False
            ComboEntity.Enabled = False
        End If
        ' If the main form's text contains "contact:name", it is treated as a contact info
        ' response and the form switches to edit mode.
        Dim txt As Object = Frm_principale.textbox1_testo()
        If InStr(txt, "contact:name") > 0 Then
            Command3.Visible = True
            Command4.Visible = False
            Label11.ForeColor = Color.Gray
            Text = "Epp Client - Modifica contatto"
            Dim xmlDoc As New XmlDocument
            Try
                ' A parse error, or a mandatory node that is absent (SelectSingleNode returns
                ' Nothing, so InnerText throws), ends in the Catch with a message, and the fields
                ' already filled keep their values.
                xmlDoc.LoadXml(txt)
                Dim nsmgr As New XmlNamespaceManager(xmlDoc.NameTable)
                nsmgr.AddNamespace("epp", "urn:ietf:params:xml:ns:epp-1.0")
                nsmgr.AddNamespace("contact", "urn:ietf:params:xml:ns:contact-1.0")
                nsmgr.AddNamespace("extcon", "http://www.nic.it/ITNIC-EPP/extcon-1.0")
                Contact_id.Text = xmlDoc.SelectSingleNode("//contact:infData/contact:id", nsmgr).InnerText
                Contact_name.Text = xmlDoc.SelectSingleNode("//contact:infData/contact:postalInfo/contact:name", nsmgr).InnerText
                ' Optional elements are queried only after an InStr check on the raw text, so
                ' their absence does not throw.
                If InStr(txt, "contact:org") > 0 Then Contact_org.Text = xmlDoc.SelectSingleNode("//contact:infData/contact:postalInfo/contact:org", nsmgr).InnerText
                Address.Text = xmlDoc.SelectSingleNode("//contact:infData/contact:postalInfo/contact:addr/contact:street", nsmgr).InnerText
                City.Text = xmlDoc.SelectSingleNode("//contact:infData/contact:postalInfo/contact:addr/contact:city", nsmgr).InnerText
                If InStr(txt, "contact:sp") > 0 Then State.Text = xmlDoc.SelectSingleNode("//contact:infData/contact:postalInfo/contact:addr/contact:sp", nsmgr).InnerText
                If InStr(txt, "contact:pc") > 0 Then Zipcode.Text = xmlDoc.SelectSingleNode("//contact:infData/contact:postalInfo/contact:addr/contact:pc", nsmgr).InnerText
                If InStr(txt, "contact:cc") > 0 Then Country.Text = xmlDoc.SelectSingleNode("//contact:infData/contact:postalInfo/contact:addr/contact:cc", nsmgr).InnerText
                If InStr(txt, "contact:voice") > 0 Then Telephone.Text = xmlDoc.SelectSingleNode("//contact:infData/contact:voice", nsmgr).InnerText
                Email.Text = xmlDoc.SelectSingleNode("//contact:infData/contact:email", nsmgr).InnerText
                Publish.Text = xmlDoc.SelectSingleNode("//extcon:consentForPublishing", nsmgr).InnerText
                If InStr(txt, "extcon:registrant") > 0 Then
                    Contact_nt.Text = xmlDoc.SelectSingleNode("//extcon:registrant/extcon:nationalityCode", nsmgr).InnerText
                    Contact_type.Text = xmlDoc.SelectSingleNode("//extcon:registrant/extcon:entityType", nsmgr).InnerText
                    ComboEntity.Enabled = False
                    ' Reverses the combo mapping. For example, entityType 4 gives index 3, "Ente
                    ' non profit".
                    ComboEntity.SelectedIndex = CInt(Contact_type.Text) - 1
                    If InStr(txt, "extcon:regCode") > 0 Then Contact_cf.Text = xmlDoc.SelectSingleNode("//extcon:registrant/extcon:regCode", nsmgr).InnerText
                    If InStr(txt, "extcon:schoolCode") > 0 Then
                        Schoolcode.Text = xmlDoc.SelectSingleNode("//extcon:registrant/extcon:schoolCode", nsmgr).InnerText
                        ' When a schoolCode is present, types 2, 4 and 5 are moved to the school
                        ' entries 7, 8 and 9, mirroring SelectedIndexChanged. Any other type keeps
                        ' the index set above.
                        Select Case CInt(Contact_type.Text)
                            Case 2
                                ComboEntity.SelectedIndex = 7
                            Case 4
                                ComboEntity.SelectedIndex = 8
                            Case 5
                                ComboEntity.SelectedIndex = 9
                        End Select
                        ComboEntity.Enabled = False
                        Schoolcode.Enabled = False
                    End If
                    If Contact_type.Text = "1" Then Contact_name.Enabled = False
                    Contact_id.Enabled = False
                    Contact_name.Enabled = False
                    Contact_org.Enabled = False
                Else
                    Contact_nt.Enabled = False
                    Contact_type.Enabled = False
                    ComboEntity.Enabled = False
                    Contact_cf.Enabled = False
                End If
                ' disabilito tutte le scelte
                Contact_nt.Enabled = False
                Contact_type.Enabled = False
                Contact_cf.Enabled = False
                ComboEntity.Enabled = False
            Catch ex As Exception
                MsgBox("Impossibile leggere la risposta XML", vbOKOnly + vbInformation, generale.str_titolo_app)
            End Try
        End If
    End Sub

    Private Sub ComboEntity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboEntity.SelectedIndexChanged
        If ComboEntity.SelectedIndex < 7 Then
            ' The integer is converted to text. For example, index 3 gives "4". Non-school entries
            ' also clear and disable the school code.
            Contact_type.Text = ComboEntity.SelectedIndex + 1
            Schoolcode.Enabled = False
            Schoolcode.Text = ""
        Else
            Schoolcode.Enabled = True
            ' Each school entry shares an entityType with a plain entry: 7 gives 2, 8 gives 4, and
            ' 9 gives 5.
            Select Case ComboEntity.SelectedIndex
                Case 7
                    Contact_type.Text = 2
                Case 8
                    Contact_type.Text = 4
                Case 9
                    Contact_type.Text = 5
            End Select
        End If
    End Sub
    Private Sub Frm_creacontatto_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' This applies only during the guided procedure and when no create request was sent. OK
        ' leaves the procedure through esciprocedura, while Cancel keeps the form open.
        If Frm_principale.procedura = True And cliccato = False Then
            If MsgBox("Sicuro di voler uscire dalla procedura guidata?", vbOKCancel, generale.str_titolo_app) = vbOK Then
                Frm_principale.esciprocedura()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Command4_Click(sender As Object, e As EventArgs) Handles Command4.Click
        cliccato = True
        ' Command4 stays visible only in creation mode, because edit mode hides it.
        Frm_principale.create_contact("creareg", sender, e)
    End Sub

    Private Sub Command3_Click(sender As Object, e As EventArgs) Handles Command3.Click
        ' Command3 is shown only when the form was loaded from an info response.
        Frm_principale.create_contact("modcont", sender, e)
    End Sub
End Class
