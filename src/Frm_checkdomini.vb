Public Class Frm_checkdomini
    Private Sub CmdSalva_Click(sender As Object, e As EventArgs) Handles CmdSalva.Click
        If Dom1.Text <> "" Or Dom2.Text <> "" Or Dom3.Text <> "" Or Dom4.Text <> "" Or Dom5.Text <> "" Then
            ' Passes the click to the main form's domain check as soon as any one of the five
            ' fields has text.
            Frm_principale.check_domain(sender, e)
            Exit Sub
        End If
        ' Reached only when all five fields are empty.
        MsgBox("Inserire almeno un contatto.", MsgBoxStyle.Information, str_titolo_app)
    End Sub
End Class
