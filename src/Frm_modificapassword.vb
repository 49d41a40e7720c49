''' <summary>
''' Frm_modificapassword 
''' </summary>
Public Class Frm_modificapassword


    Private Sub BtnModifica_Click(sender As Object, e As EventArgs) Handles BtnModifica.Click
        ' Both fields must be non-empty; a blank in either shows the reminder instead of calling
        ' the main form.
        If Oldpasswd.Text <> "" And Newpasswd.Text <> "" Then
            ' Forwards this click's sender and args unchanged.
            Frm_principale.ModPasswd(sender, e)
        Else
            MsgBox("Inserire la vecchia e la nuova password.", MsgBoxStyle.Information, str_titolo_app)
        End If
    End Sub

    Private Sub Frm_modificapassword_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
