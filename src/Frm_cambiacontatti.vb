' Shows the registrant and auth code of a domain, read from the main form's raw XML text, and
' saves contact changes through the main form. Load parses that text with an XmlDocument and fills
' Oldreg and Oldauthinfo. Any parse or lookup failure ends in one information message. The save
' button passes its event straight to Frm_principale.modContacts.
Imports System.Xml

Public Class Frm_cambiacontatti
    Private Sub Frm_cambiacontatti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ''''XML RAW
        Dim datiraw = Frm_principale.textbox1_testo()
        ' Text without "1000" is skipped without any message, so the fields stay empty.
        If InStr(datiraw, "1000") > 0 Then
            Dim xmlDoc As New XmlDocument()
            xmlDoc.XmlResolver = Nothing
            Try
                xmlDoc.LoadXml(datiraw)
                Dim nsmgr As New XmlNamespaceManager(xmlDoc.NameTable)
                nsmgr.AddNamespace("domain", "urn:ietf:params:xml:ns:domain-1.0")
                ' A missing registrant or authInfo/pw element makes SelectSingleNode return
                ' Nothing, so InnerText throws and the Catch shows the message.
                Dim registrant As String = xmlDoc.SelectSingleNode("//domain:registrant", nsmgr).InnerText
                Dim authinfo As String = xmlDoc.SelectSingleNode("//domain:authInfo/domain:pw", nsmgr).InnerText

                Oldreg.Text = registrant
                Oldauthinfo.Text = authinfo
                Dim contattinode = xmlDoc.SelectNodes("//domain:contact", nsmgr)
                For Each contatto As XmlNode In contattinode
                    Dim tipocontatto As String = contatto.Attributes("type").Value
                    Select Case tipocontatto
                        Case "tech"

                        Case "admin"

                    End Select
                Next
                nsmgr = Nothing
                contattinode = Nothing
                xmlDoc = Nothing
            Catch
                MsgBox("Impossibile leggere i dati del dominio.", vbInformation, str_titolo_app)
            End Try
        End If

    End Sub

    Private Sub CmdSalva_Click(sender As Object, e As EventArgs) Handles CmdSalva.Click
        Frm_principale.modContacts(sender, e)
    End Sub
End Class
