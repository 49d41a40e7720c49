''' <summary>
''' Lets the save go ahead only when at least one of five contact fields is filled, passing control
''' to the main form's contact check.
''' </summary>
Public Class Frm_checkcontatti
  Private Sub CmdSalva_Click(sender As Object, e As EventArgs) Handles CmdSalva.Click
    ' A single non-empty field is enough to pass, even if the other four are blank.
    If id1.Text <> "" Or id2.Text <> "" Or id3.Text <> "" Or id4.Text <> "" Or id5.Text <> "" Then
      Call Frm_principale.check_contact(sender, e)
    Else
      MsgBox("Inserire almeno un contatto.", vbOKOnly + vbInformation, str_titolo_app)
    End If
  End Sub

  Private Sub Frm_checkcontatti_Load(sender As Object, e As EventArgs) Handles MyBase.Load

  End Sub
End Class
