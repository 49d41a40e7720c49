''' <summary>
''' The Save button sends the typed domain to Frm_principale.transfDomain as a "request", then
''' closes the form.
''' </summary>
Public Class Frm_trasfdomini

    Private Sub CmdSalva_Click(sender As Object, e As EventArgs) Handles CmdSalva.Click
        Frm_principale.transfDomain(Me.TxtDominio.Text, "request", "", sender, e)
        Me.Close()
    End Sub
End Class
