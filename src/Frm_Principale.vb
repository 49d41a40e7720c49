' Each button handler builds a protocol command by fetching a named XML template with GetXML,
' replacing its bracketed placeholders with values from the form's text boxes, and writing the
' result into TextBox1. When VerificaXML is unchecked, the handler then calls CmdSendEPP_Click
' itself. When it is checked, the text stays in TextBox1 for checking.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Schema
Imports System.Security.Cryptography
Imports System.Net.Http
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
Partial Public Class Frm_principale
    Inherits System.Windows.Forms.Form

    Dim urlEPP As String
    Dim msgid As String
    Dim label As String
    Dim testo As String
    Dim strOut As String
    Dim pagina As Int16
    Dim showsettings As Boolean
    Dim autologin As Boolean
    Dim autologged As Boolean
    Dim autopollreq As Boolean
    Dim Form_width As Long
    Dim Form_height As Long
    ''' <summary>
    ''' Shared fields are reachable from other forms through the class name, without a reference to
    ''' this instance.
    ''' </summary>
    Public Shared maxtentativi As Integer
    Public Shared effettuaautologin As Boolean
    Public Shared procedura As Boolean
    Public Shared bool_procedura As Boolean
    Public Shared str_nomedominio As String
    Public Shared nomedominio As String
    Public Shared int_intestatoa As Integer
    Public Shared intestatoa As Integer
    Public Shared contact1 As Boolean
    Public Shared bool_contact1 As Boolean
    Public Shared contact2 As Boolean
    Public Shared bool_contact2 As Boolean
    Public Shared str_id1 As String
    Public Shared str_id2 As String
    Public Shared id1 As String
    Public Shared id2 As String

    Public Shared pollreq_ind As Int16

    Public Shared effettualogout As Boolean

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Databbonamento As TextBox
    Friend WithEvents Attivo As TextBox
    Friend WithEvents Dataverifica As TextBox
    Friend WithEvents Tentativi As TextBox
    Friend WithEvents WebView21 As Microsoft.Web.WebView2.WinForms.WebView2

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub CmdHello_Click(sender As Object, e As EventArgs) Handles CmdHello.Click
        Dim res As String
        res = GetXML("hello")
        TextBox1.Text = res
        ' Passes its own sender and arguments through, so the send handler runs as if its button
        ' had been clicked.
        If VerificaXML.Checked = False Then CmdSendEPP_Click(sender, e)
    End Sub

    Private Sub CmdLogin_Click(sender As Object, e As EventArgs) Handles CmdLogin.Click
        Dim res As String
        res = GetXML("login")
        ' This only matches the exact literal "<lang>it</lang>". A template with any other value
        ' keeps it. For example, Lang.Text "EN" yields "<lang>en</lang>".
        res = Replace(res, "<lang>it</lang>", "<lang>" & LCase(Lang.Text) & "</lang>")
        res = Replace(res, "[EPPUSERNAME]", Ecomm(Registrar.Text))
        res = Replace(res, "[EPPPASSWORD]", Ecomm(Password.Text))
        ' Replace substitutes every occurrence, so repeated placeholders all get the same StrRnd
        ' value.
        res = Replace(res, "[CLIENTTRID]", StrRnd())
        TextBox1.Text = res
        If VerificaXML.Checked = False Then CmdSendEPP_Click(sender, e)
    End Sub

    Private Sub CmdPassword_Click(sender As Object, e As EventArgs) Handles CmdPassword.Click
        ' Logout is built, and possibly sent, before the password form opens.
        CmdLogout_Click(sender, e)
        ' ToList takes a snapshot first, because closing forms changes OpenForms during
        ' enumeration.
        For Each f As Frm_modificapassword In Application.OpenForms.OfType(Of Frm_modificapassword)().ToList
            f.Close()
        Next

        Dim Frm_modificapassword As New Frm_modificapassword
        ' Show is modeless, so this handler returns without waiting for the new form.
        Frm_modificapassword.Show()
    End Sub

    Private Sub CmdLogout_Click(sender As Object, e As EventArgs) Handles CmdLogout.Click
        Dim res As String
        res = GetXML("logout")
        res = Replace(res, "[CLIENTTRID]", StrRnd())
        TextBox1.Text = res
        If VerificaXML.Checked = False Then CmdSendEPP_Click(sender, e)
    End Sub
End Class
