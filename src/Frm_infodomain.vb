''' <summary>
''' Dialog that sends the typed domain and auth info to Frm_principale.Infodomain and then closes,
''' refusing an empty domain.
''' </summary>
Public Class Frm_infodomain

    Private Sub CmdSalva_Click(sender As System.Object, e As System.EventArgs) Handles CmdSalva.Click

        If Not TxtDominio.Text = "" Then
            Frm_principale.Infodomain(TxtDominio.Text, Authinfo.Text, sender, e)
            Me.Close()
        Else
            MsgBox("Inserire il dominio.", vbInformation, generale.str_titolo_app)

        End If

    End Sub


End Class
