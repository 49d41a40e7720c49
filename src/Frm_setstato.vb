''' <summary>
''' Passes the domain and status fields to Frm_principale.setStatus, with "add" from CmdSalva and
''' "remove" from Button1.
''' </summary>
Public Class Frm_setstato


    Private Sub CmdSalva_Click(sender As Object, e As EventArgs) Handles CmdSalva.Click

		Call Frm_principale.setStatus(Txtdominio.Text, status.Text, "add", sender, e)


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
		Call Frm_principale.setStatus(Txtdominio.Text, status.Text, "remove", sender, e)

    End Sub
End Class
