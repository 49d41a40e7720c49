''' <summary>
''' Loads six name-server values from the first row of the settings table into text boxes when the
''' form opens, and prefills the domain and registrant fields from the main form while its
''' guided-procedure flag is set. The save button marks the form as clicked, then hands off to the
''' main form's domain-creation routine. Closing during the guided procedure without that click asks
''' the user to confirm leaving; confirming ends the procedure on the open main form.
''' </summary>
Public Class Frm_creadominio

    ''' <summary>
    ''' Tells a close after saving apart from a close by the user; the closing handler prompts only
    ''' while this is False.
    ''' </summary>
    Public cliccato As Boolean

    Private Sub Frm_creadominio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim mainform As Frm_principale
        mainform = Application.OpenForms.OfType(Of Frm_principale).FirstOrDefault()

        ' Reset on load so the closing check starts from the unsaved state.
        cliccato = False

        'Connessione col DB
        'Connessione col DB
        Dim connessione_settings As New ADODB.Connection

        connessione_settings.ConnectionString = Str_ConnectionString
        connessione_settings.Open()

        Dim cmd_settings As New ADODB.Command
        With cmd_settings
            .ActiveConnection = connessione_settings
            .CommandText = "SELECT * FROM T_setting;"
        End With

        Dim rs_settings As New ADODB.Recordset()
        rs_settings.ActiveConnection = connessione_settings
        rs_settings.Source = cmd_settings
        rs_settings.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rs_settings.CursorLocation = ADODB.CursorLocationEnum.adUseServer
        rs_settings.LockType = ADODB.LockTypeEnum.adLockOptimistic
        rs_settings.Open()


        ' Appending "" turns a null field value into an empty string before it reaches the text
        ' box.
        Ns1.Text = rs_settings.Fields.Item("ns1").Value & ""
        Ns2.Text = rs_settings.Fields.Item("ns2").Value & ""
        Ns3.Text = rs_settings.Fields.Item("ns3").Value & ""
        Ns4.Text = rs_settings.Fields.Item("ns4").Value & ""
        Ns5.Text = rs_settings.Fields.Item("ns5").Value & ""
        Ns6.Text = rs_settings.Fields.Item("ns6").Value & ""

        rs_settings.Close()
        rs_settings = Nothing
        cmd_settings = Nothing
        connessione_settings.Close()
        connessione_settings = Nothing
        'Connessione col db


        If Frm_principale.procedura = True Then
            Domain.Text = Frm_principale.nomedominio
            Registrant_id.Text = Frm_principale.id1
        End If
    End Sub

    Private Sub CmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalva.Click
        ' Set before the hand-off so any close that follows skips the exit prompt.
        cliccato = True
        Frm_principale.create_domain(sender, e)
    End Sub
    Private Sub Frm_creadominio_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim mainform As Frm_principale
        mainform = Application.OpenForms.OfType(Of Frm_principale).FirstOrDefault()
        If Frm_principale.procedura = True And cliccato = False Then
            If MsgBox("Sicuro di voler uscire dalla procedura guidata?", vbOKCancel, str_titolo_app) = vbOK Then
                mainform.esciprocedura()
            Else
                ' Cancelling the close keeps this form open and the procedure running.
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub
End Class
