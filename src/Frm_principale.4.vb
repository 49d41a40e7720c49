' Builds EPP command XML for the main form's contact and domain operations and optionally sends
' it. Each operation loads a template with GetXML, fills its bracketed placeholders from a child
' form or an input box, and stamps [CLIENTTRID] with StrRnd. It then puts the XML in TextBox1 and,
' unless VerificaXML is checked, calls CmdSendEPP_Click. Where an outcome matters, success is
' judged by finding the string <result code="1000"> in TextBox1 after the send. Child forms are
' located through Application.OpenForms, so the matching form must be open when create_contact,
' create_domain or modContacts runs.
Imports System.Net
Imports MimeKit
Imports MailKit.Net.Smtp
Imports MailKit
Imports Microsoft.Web.WebView2.WinForms
Imports Newtonsoft.Json
Imports System.Net.Http

Partial Public Class Frm_principale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' azione picks the template: "creacont", "creareg" or "modcont". Any other value loads no
    ''' template, so none of the replacements below has anything to act on.
    ''' </summary>
    Public Sub create_contact(azione As String, sender As Object, e As EventArgs)
        Dim frm_cont As Frm_creacontatto = Application.OpenForms.OfType(Of Frm_creacontatto)().FirstOrDefault
        Dim strcontact As String = ""
        If azione = "creacont" Then strcontact = GetXML("create-contact")
        If azione = "creareg" Then strcontact = GetXML("create-registrant")
        If azione = "modcont" Then strcontact = GetXML("update-contact")

        ' [NOMEORG] is filled only once, because each Replace consumes the placeholder. When
        ' Contact_cf is disabled and Contact_type is not "1", the name element takes it and the
        ' org branch below finds nothing left to replace. When Contact_type is "1", it gets the
        ' org element if Contact_org is non-empty and enabled, and otherwise it is removed.
        If frm_cont.Contact_cf.Enabled = True Then
            strcontact = Replace(strcontact, "[NOMEORG]", "<contact:name>" & Ecomm(frm_cont.Contact_name.Text) & "</contact:name><contact:org>" & Ecomm(frm_cont.Contact_org.Text) & "</contact:org>")
        Else
            If frm_cont.Contact_type.Text <> "1" Then
                strcontact = Replace(strcontact, "[NOMEORG]", "<contact:name>" & Ecomm(frm_cont.Contact_name.Text) & "</contact:name>")
            End If
            If frm_cont.Contact_org.Text <> "" And frm_cont.Contact_org.Enabled = True Then
                strcontact = Replace(strcontact, "[NOMEORG]", "<contact:org>" & Ecomm(frm_cont.Contact_org.Text) & "</contact:org>")
            Else
                strcontact = Replace(strcontact, "[NOMEORG]", "")
            End If
        End If

        strcontact = Replace(strcontact, "[CONTACT-ID]", Ecomm(frm_cont.Contact_id.Text))
        strcontact = Replace(strcontact, "[CONTACT-NAME]", Ecomm(frm_cont.Contact_name.Text))
        ' When Contact_org is disabled, [CONTACT-ORG] is left in the text as it is.
        If frm_cont.Contact_org.Enabled = True Then
            strcontact = Replace(strcontact, "[CONTACT-ORG]", Ecomm(frm_cont.Contact_org.Text))
        End If
        strcontact = Replace(strcontact, "[ADDRESS]", Ecomm(frm_cont.Address.Text))
        strcontact = Replace(strcontact, "[CITY]", Ecomm(frm_cont.City.Text))
        ' Unlike the fields above, state, zipcode, telephone, country and email are inserted
        ' without going through Ecomm.
        strcontact = Replace(strcontact, "[STATE]", frm_cont.State.Text)
        strcontact = Replace(strcontact, "[ZIPCODE]", frm_cont.Zipcode.Text)
        strcontact = Replace(strcontact, "[TELEPHONE]", frm_cont.Telephone.Text)
        strcontact = Replace(strcontact, "[COUNTRY]", frm_cont.Country.Text)
        strcontact = Replace(strcontact, "[EMAIL]", frm_cont.Email.Text)

        ' The password goes in by matching an empty pw element rather than a placeholder. If the
        ' template has no literal <contact:pw></contact:pw>, no password is inserted.
        strcontact = Replace(strcontact, "<contact:pw></contact:pw>", "<contact:pw>" & Ecomm(frm_cont.Passwd.Text) & "</contact:pw>")
        strcontact = Replace(strcontact, "[PUBBLISH]", frm_cont.Publish.Text)
        strcontact = Replace(strcontact, "[CLIENTTRID]", StrRnd)

        strcontact = Replace(strcontact, "[CONTACT-NT]", frm_cont.Contact_nt.Text)
        strcontact = Replace(strcontact, "[CONTACT-TYPE]", frm_cont.Contact_type.Text)
        strcontact = Replace(strcontact, "[CONTACT-CF]", frm_cont.Contact_cf.Text)

        ' schoolCode is spliced in right after the closing regCode tag, so it only appears when
        ' the template contains </extcon:regCode>.
        If frm_cont.Schoolcode.Text <> "" Then
            strcontact = Replace(strcontact, "</extcon:regCode>", "</extcon:regCode><extcon:schoolCode>" & frm_cont.Schoolcode.Text & "</extcon:schoolCode>")
        End If

        TextBox1.Text = strcontact

        Dim frm_dom As Frm_creadominio

        ' With VerificaXML checked, the XML is only shown in TextBox1 and nothing is sent or
        ' checked.
        If VerificaXML.Checked = False Then
            CmdSendEPP_Click(sender, e)
            ' The check reads TextBox1 after the send, so it relies on CmdSendEPP_Click leaving
            ' the server reply there.
            If InStr(TextBox1.Text, "<result code=""1000"">") Then
                ' When procedura is set, the saved contact id goes into id1 and a fresh
                ' domain-creation form is opened, chaining contact creation into domain creation.
                If procedura = True Then
                    id1 = frm_cont.Contact_id.Text
                    frm_cont.Close()
                    For Each frm_dom In Application.OpenForms.OfType(Of Frm_creadominio)().ToList
                        frm_dom.Close()
                    Next
                    frm_dom = New Frm_creadominio
                    frm_dom.Show()
                    Exit Sub
                End If
                frm_cont.Close()
            Else
                MsgBox("Comando Fallito.", MsgBoxStyle.Information, str_titolo_app)
                ' On failure the contact form stays open and its cliccato flag is cleared.
                frm_cont.cliccato = False
            End If
        End If

    End Sub

    Private Sub Frm_principale_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' ToList takes a snapshot first, because closing forms changes Application.OpenForms
        ' during the loop. Logout runs only after the other forms are closed, and only if
        ' effettualogout is set.
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList
            If frm IsNot Me Then
                frm.Close()
            End If
        Next
        If effettualogout = True Then
            CmdLogout_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Returns the current EPP text as an Object for callers outside this form.
    ''' </summary>
    Public Function textbox1_testo() As Object
        Return TextBox1.Text
    End Function

    Private Sub CmdConElimina_Click(sender As System.Object, e As System.EventArgs) Handles CmdConElimina.Click
        Dim strID As String
        ' InputBox returns an empty string both on Cancel and on empty input, so either one ends
        ' the command.
        strID = InputBox("Inserire il contact-id", "Epp Client - Elimina contatto")
        If strID <> "" Then
            If MsgBox("Sicuro di voler cancellare il contatto " & strID, MsgBoxStyle.OkCancel, str_titolo_app) = MsgBoxResult.Ok Then
                del_contact(strID, sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends whatever id it receives without a check. The prompt and confirmation happen in
    ''' CmdConElimina_Click.
    ''' </summary>
    Private Sub del_contact(id As String, sender As Object, e As EventArgs)
        Dim strcontact As String = GetXML("delete-contact")
        strcontact = Replace(strcontact, "[CONTACT-ID]", id)
        strcontact = Replace(strcontact, "[CLIENTTRID]", StrRnd)

        TextBox1.Text = strcontact
        If VerificaXML.Checked = False Then
            CmdSendEPP_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Closes every open check form before showing a new one, so only one instance exists and it
    ''' starts with fresh fields. The same pattern is used for the info, new-domain, contact-change
    ''' and DNS forms.
    ''' </summary>
    Private Sub CmdDomCheck_Click(sender As System.Object, e As System.EventArgs) Handles CmdDomCheck.Click
        Dim frm_check As Frm_checkdomini
        For Each frm_check In Application.OpenForms.OfType(Of Frm_checkdomini)().ToList
            frm_check.Close()
        Next
        frm_check = New Frm_checkdomini
        frm_check.Show()
    End Sub

    ''' <summary>
    ''' Shared by the info command and by the modify flows below, which read the result from
    ''' TextBox1 afterwards.
    ''' </summary>
    Sub Infodomain(Domain As String, Authinfo As String, sender As Object, e As EventArgs)
        Dim strdomain As String = GetXML("info-domain")
        strdomain = Replace(strdomain, "[DOMAIN]", Domain)
        strdomain = Replace(strdomain, "[CLIENTTRID]", StrRnd)

        ' An empty Authinfo sends the query without an authInfo element.
        If Authinfo <> "" Then
            strdomain = Replace(strdomain, "</domain:info>", "<domain:authInfo><domain:pw>" & Ecomm(Authinfo) & "</domain:pw></domain:authInfo></domain:info>")
        End If

        TextBox1.Text = strdomain
        If VerificaXML.Checked = False Then
            CmdSendEPP_Click(sender, e)
        End If
    End Sub

    Private Sub CmdDomInfo_Click(sender As System.Object, e As System.EventArgs) Handles CmdDomInfo.Click
        Dim frm_infdom As Frm_infodomain
        For Each frm_infdom In Application.OpenForms.OfType(Of Frm_infodomain)().ToList
            frm_infdom.Close()
        Next
        frm_infdom = New Frm_infodomain
        frm_infdom.Show()
    End Sub

    ''' <summary>
    ''' The domain-creation form must be open, because every field is read from it.
    ''' </summary>
    Sub create_domain(sender As Object, e As EventArgs)
        Dim frm_crea As Frm_creadominio = Application.OpenForms.OfType(Of Frm_creadominio)().FirstOrDefault
        Dim str_domain As String = GetXML("create-domain-6dns")
        str_domain = Replace(str_domain, "[DOMAIN]", frm_crea.Domain.Text)
        ' The registration period is always one year, whatever the form holds.
        str_domain = Replace(str_domain, "[DOMAIN-YEARS]", "1")

        ' strnamesr collects one hostAttr block for each of the six nameserver slots whose host
        ' name is non-empty. An empty name skips the slot, even if its IP boxes are filled. For
        ' example, with Ns1 and Ip1 filled and Ip16 empty, the block holds the hostName and one v4
        ' hostAddr.
        Dim strnamesr As String = ""
        If frm_crea.Ns1.Text <> "" Then
            strnamesr = strnamesr & "<domain:hostAttr>" & vbNewLine
            strnamesr = strnamesr & "<domain:hostName>" & frm_crea.Ns1.Text & "</domain:hostName>" & vbNewLine
            If frm_crea.Ip1.Text <> "" Then
                strnamesr = strnamesr & "<domain:hostAddr ip=""v4"">" & frm_crea.Ip1.Text & "</domain:hostAddr>" & vbNewLine
            End If
            If frm_crea.Ip16.Text <> "" Then
                strnamesr = strnamesr & "<domain:hostAddr ip=""v6"">" & frm_crea.Ip16.Text & "</domain:hostAddr>" & vbNewLine
            End If
            strnamesr = strnamesr & "</domain:hostAttr>" & vbNewLine
        End If
        If frm_crea.Ns2.Text <> "" Then
            strnamesr = strnamesr & "<domain:hostAttr>" & vbNewLine
            strnamesr = strnamesr & "<domain:hostName>" & frm_crea.Ns2.Text & "</domain:hostName>" & vbNewLine
            If frm_crea.Ip2.Text <> "" Then
                strnamesr = strnamesr & "<domain:hostAddr ip=""v4"">" & frm_crea.Ip2.Text & "</domain:hostAddr>" & vbNewLine
            End If
            If frm_crea.Ip26.Text <> "" Then
                strnamesr = strnamesr & "<domain:hostAddr ip=""v6"">" & frm_crea.Ip26.Text & "</domain:hostAddr>" & vbNewLine
            End If
            strnamesr = strnamesr & "</domain:hostAttr>" & vbNewLine
        End If
        If frm_crea.Ns3.Text <> "" Then
            strnamesr = strnamesr & "<domain:hostAttr>" & vbNewLine
            strnamesr = strnamesr & "<domain:hostName>" & frm_crea.Ns3.Text & "</domain:hostName>" & vbNewLine
            If frm_crea.Ip3.Text <> "" Then
                strnamesr = strnamesr & "<domain:hostAddr ip=""v4"">" & frm_crea.Ip3.Text & "</domain:hostAddr>" & vbNewLine
            End If
            If frm_crea.Ip36.Text <> "" Then
                strnamesr = strnamesr & "<domain:hostAddr ip=""v6"">" & frm_crea.Ip36.Text & "</domain:hostAddr>" & vbNewLine
            End If
            strnamesr = strnamesr & "</domain:hostAttr>" & vbNewLine
        End If
        If frm_crea.Ns4.Text <> "" Then
            strnamesr = strnamesr & "<domain:hostAttr>" & vbNewLine
            strnamesr = strnamesr & "<domain:hostName>" & frm_crea.Ns4.Text & "</domain:hostName>" & vbNewLine
            If frm_crea.Ip4.Text <> "" Then
                strnamesr = strnamesr & "<domain:hostAddr ip=""v4"">" & frm_crea.Ip4.Text & "</domain:hostAddr>" & vbNewLine
            End If
            If frm_crea.Ip46.Text <> "" Then
                strnamesr = strnamesr & "<domain:hostAddr ip=""v6"">" & frm_crea.Ip46.Text & "</domain:hostAddr>" & vbNewLine
            End If
            strnamesr = strnamesr & "</domain:hostAttr>" & vbNewLine
        End If
        If frm_crea.Ns5.Text <> "" Then
            strnamesr = strnamesr & "<domain:hostAttr>" & vbNewLine
            strnamesr = strnamesr & "<domain:hostName>" & frm_crea.Ns5.Text & "</domain:hostName>" & vbNewLine
            If frm_crea.Ip5.Text <> "" Then
                strnamesr = strnamesr & "<domain:hostAddr ip=""v4"">" & frm_crea.Ip5.Text & "</domain:hostAddr>" & vbNewLine
            End If
            If frm_crea.Ip56.Text <> "" Then
                strnamesr = strnamesr & "<domain:hostAddr ip=""v6"">" & frm_crea.Ip56.Text & "</domain:hostAddr>" & vbNewLine
            End If
            strnamesr = strnamesr & "</domain:hostAttr>" & vbNewLine
        End If
        If frm_crea.Ns6.Text <> "" Then
            strnamesr = strnamesr & "<domain:hostAttr>" & vbNewLine
            strnamesr = strnamesr & "<domain:hostName>" & frm_crea.Ns6.Text & "</domain:hostName>" & vbNewLine
            If frm_crea.Ip6.Text <> "" Then
                strnamesr = strnamesr & "<domain:hostAddr ip=""v4"">" & frm_crea.Ip6.Text & "</domain:hostAddr>" & vbNewLine
            End If
            If frm_crea.Ip66.Text <> "" Then
                strnamesr = strnamesr & "<domain:hostAddr ip=""v6"">" & frm_crea.Ip66.Text & "</domain:hostAddr>" & vbNewLine
            End If
            strnamesr = strnamesr & "</domain:hostAttr>" & vbNewLine
        End If
        ' If no nameserver is filled in, [NS] is replaced with an empty string.
        str_domain = Replace(str_domain, "[NS]", strnamesr)

        str_domain = Replace(str_domain, "[REGISTRANT-ID]", Ecomm(frm_crea.Registrant_id.Text))
        str_domain = Replace(str_domain, "[AUTHCODE]", Ecomm(frm_crea.Authinfo.Text))
        str_domain = Replace(str_domain, "[CLIENTTRID]", StrRnd)

        TextBox1.Text = str_domain
        If VerificaXML.Checked = False Then
            CmdSendEPP_Click(sender, e)
            ' On success the form closes. In the guided procedure the user is also told, and
            ' esciprocedura is called before focus returns here.
            If InStr(TextBox1.Text, "<result code=""1000"">") Then
                frm_crea.Close()
                If procedura = True Then
                    MsgBox("Registrazione effettuata con successo.", MsgBoxStyle.Information, str_titolo_app)
                    esciprocedura()
                End If
                Me.Focus()
            Else
                MsgBox("Comando fallito.", MsgBoxStyle.Information, str_titolo_app)
            End If
        End If
    End Sub

    Private Sub CmdDomNuovo_Click(sender As System.Object, e As System.EventArgs) Handles CmdDomNuovo.Click
        Dim frm_newdomain As Frm_creadominio
        For Each frm_newdomain In Application.OpenForms.OfType(Of Frm_creadominio)().ToList
            frm_newdomain.Close()
        Next
        frm_newdomain = New Frm_creadominio
        frm_newdomain.Show()
    End Sub

    ''' <summary>
    ''' A successful info query is needed before the contact-change form opens. The domain name is
    ''' passed to that form through its LabelDominio label, which modContacts later reads.
    ''' </summary>
    Private Sub CmdDomModifica_Click(sender As System.Object, e As System.EventArgs) Handles CmdDomModifica.Click
        Dim strdominio As String = InputBox("Inserire il dominio", "Epp Client - Modifica contatti dominio")
        If strdominio <> "" Then
            Infodomain(strdominio, "", sender, e)
            If InStr(TextBox1.Text, "<result code=""1000"">") Then
                Dim frm_cambia As Frm_cambiacontatti
                For Each frm_cambia In Application.OpenForms.OfType(Of Frm_cambiacontatti)().ToList
                    frm_cambia.Close()
                Next
                frm_cambia = New Frm_cambiacontatti
                frm_cambia.Show()
                ' The label is set after Show, so the form's own load code cannot see the domain
                ' name.
                frm_cambia.LabelDominio.Text = strdominio
            Else
                MsgBox("Impossibile caricare i dati del dominio.", MsgBoxStyle.Information, str_titolo_app)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the open contact-change form, builds the update for the domain named in its
    ''' LabelDominio, and closes the form before sending.
    ''' </summary>
    Sub modContacts(sender As Object, e As EventArgs)
        Dim xadd As String = ""
        Dim xadd1 As String = ""
        Dim xrem As String = ""
        Dim xrem1 As String = ""
        Dim xchange As String = ""
        Dim frm_cambia As Frm_cambiacontatti = Application.OpenForms.OfType(Of Frm_cambiacontatti)().FirstOrDefault
        Dim StrDom As String = GetXML("change-admin-registrant")
        StrDom = Replace(StrDom, "[DOMAIN]", frm_cambia.LabelDominio.Text)

        ' A new registrant and a new authInfo each add an element to a shared domain:chg block. If
        ' both are empty, xchange stays empty and [CHANGEREG] is removed.
        If frm_cambia.Newreg.Text <> "" Then
            xchange = xchange & "<domain:registrant>" & Ecomm(frm_cambia.Newreg.Text) & "</domain:registrant>"
        End If
        If frm_cambia.Newauthinfo.Text <> "" Then
            xchange = xchange & "<domain:authInfo><domain:pw>" & Ecomm(frm_cambia.Newauthinfo.Text) & "</domain:pw></domain:authInfo>"
        End If
        If xchange <> "" Then
            xchange = "<domain:chg>" & xchange & "</domain:chg>"
        End If

        If xadd1 <> "" Then
            xadd = "<domain:add>" & xadd1 & "</domain:add>" & vbNewLine
            xadd = xadd & "<domain:rem>" & xrem1 & "</domain:rem>" & vbNewLine
        End If

        ' [ADDREMCONTACT] receives xadd, which holds add and rem elements only when xadd1 is
        ' non-empty.
        StrDom = Replace(StrDom, "[ADDREMCONTACT]", xadd)
        StrDom = Replace(StrDom, "[CHANGEREG]", xchange)
        StrDom = Replace(StrDom, "[CLIENTTRID]", StrRnd)

        TextBox1.Text = StrDom
        ' The form is closed before the send, so the outcome of the command is not shown on it.
        frm_cambia.Close()

        If VerificaXML.Checked = False Then
            CmdSendEPP_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Unlike CmdDomModifica_Click, the DNS form opens whatever the result of the info query, and
    ''' the domain name reaches it through LabelDominio after Show.
    ''' </summary>
    Private Sub CmdDomModns_Click(sender As System.Object, e As System.EventArgs) Handles CmdDomModns.Click
        Dim strdominio As String = InputBox("Inserire il dominio", "Epp Client - Gestione DNS domini")
        If strdominio <> "" Then
            Infodomain(strdominio, "", sender, e)
            Dim frm_modns As Frm_modificadns
            For Each frm_modns In Application.OpenForms.OfType(Of Frm_modificadns)().ToList
                frm_modns.Close()
            Next
            frm_modns = New Frm_modificadns
            frm_modns.Show()
            frm_modns.LabelDominio.Text = strdominio
        End If
    End Sub

End Class
