''' <summary>
''' Collects a domain name and a holder category, hands them to the main form and moves on to
''' contact creation. The combobox order matters because SelectedIndex is zero-based: picking
''' "Persona fisica" stores 0 in Frm_principale.intestatoa, and "Istituto scolastico, Ente pubblico"
''' stores 9, one less than the inline numbering. Continue builds one message that lists every empty
''' field and stops there if any is missing. Otherwise it writes nomedominio and intestatoa, sets
''' procedura to True and contact1 and contact2 to False, closes itself and any open
''' Frm_creacontatto, and then shows a new Frm_creacontatto.
''' </summary>
Public Class Frm_nuovodominio
    Private Sub Frm_nuovodominio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Popolazione delle entries del combobox
        Intestatoa.Items.Add("Persona fisica") '1
        Intestatoa.Items.Add("Società")     '2
        Intestatoa.Items.Add("Imprese individuali / Liberi professionisti / Ordini professionali")
        Intestatoa.Items.Add("Ente non profit") '4
        Intestatoa.Items.Add("Ente pubblico")      '5
        Intestatoa.Items.Add("Altri soggetti")        '6
        Intestatoa.Items.Add("Soggetti stranieri equiparati ai precedenti escluso le persone fisiche") '7

        Intestatoa.Items.Add("Istituto scolastico paritario con finalità di lucro") '8

        Intestatoa.Items.Add("Istituto scolastico paritario no profit") '9

        Intestatoa.Items.Add("Istituto scolastico, Ente pubblico") '10
    End Sub

    Private Sub CmdContinua_Click(sender As Object, e As EventArgs) Handles CmdContinua.Click
        Dim errori As String = ""
        If Dominio.Text = "" Then
            errori = errori & "Inserire il dominio." & vbNewLine
        End If
        If Intestatoa.Text = "" Then
            errori = errori & "Selezionare la tipologia dell'intestatario." & vbNewLine

        End If
        If errori <> "" Then
            MsgBox(errori, vbInformation, str_titolo_app)
        Else
            'Recupero il form principale dall'elenco degli openforms.
            Dim f = Application.OpenForms.OfType(Of Frm_principale).FirstOrDefault()
            Frm_principale.nomedominio = Me.Dominio.Text
            Frm_principale.intestatoa = Me.Intestatoa.SelectedIndex
            Frm_principale.procedura = True
            Frm_principale.contact1 = False
            Frm_principale.contact2 = False
            Me.Close()
            For Each f2 In Application.OpenForms.OfType(Of Frm_creacontatto).ToList()
                f2.Close()
            Next
            Dim Frm_creacontatto As New Frm_creacontatto()
            Frm_creacontatto.Show()

        End If
    End Sub
End Class
