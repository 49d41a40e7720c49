' On load, reads the domain XML held by the main form and copies its hostName values, in document
' order, into up to six DNS boxes; the button hands the change back to the main form's modDNS.
Imports System.Xml
Public Class Frm_modificadns
    Private Sub Frm_modificadns_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim testo As Object = Frm_principale.textbox1_testo
        Dim d As Integer = 0
        Dim doc As New System.Xml.XmlDocument
        Try
            doc.LoadXml(testo)
            Dim nsmgr As XmlNamespaceManager
            nsmgr = New XmlNamespaceManager(doc.NameTable)
            ' The prefix must be mapped here, because XPath can only match namespaced hostName
            ' elements through a registered prefix.
            nsmgr.AddNamespace("domain", "urn:ietf:params:xml:ns:domain-1.0")
            Dim xnList As XmlNodeList
            xnList = doc.SelectNodes("//domain:hostName", nsmgr)
            For Each node As XmlNode In xnList
                d = d + 1
                ' Only the first six matches fill boxes, so a seventh host name is counted but not
                ' shown.
                If d < 7 Then
                    If d = 1 Then
                        Dns1.Text = node.InnerText
                    End If
                    If d = 2 Then
                        Dns2.Text = node.InnerText
                    End If
                    If d = 3 Then
                        Dns3.Text = node.InnerText
                    End If
                    If d = 4 Then
                        Dns4.Text = node.InnerText
                    End If
                    If d = 5 Then
                        Dns5.Text = node.InnerText
                    End If
                    If d = 6 Then
                        Dns6.Text = node.InnerText
                    End If
                End If
            Next

            nsmgr = Nothing
            xnList = Nothing
            doc = Nothing
        Catch
            ' Any failure, such as text that is not well-formed XML, ends up here.
            MsgBox("Impossibile leggere i dati del dominio.", MsgBoxStyle.Information, str_titolo_app)
        End Try

    End Sub

    Private Sub BtnModifica_Click(sender As System.Object, e As System.EventArgs) Handles BtnModifica.Click
        ' Passes this button as the sender.
        Frm_principale.modDNS(sender, e)
    End Sub
End Class
