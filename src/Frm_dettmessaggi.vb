' Form that shows one message in two overlapping views, a WebView2 page and a text box, switched
' by two buttons. Each button click disables that button, bolds its caption, re-enables and
' unbolds the other, and shows only its own view. Load puts the buttons in the same state as after
' CmdModTxt is clicked. Content arrives through caricahtml, which readies the WebView2 before
' navigating.
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath
Imports Microsoft.Web.WebView2.Core

Public Class Frm_dettmessaggi


    Private Sub Frm_dettmessaggi_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CmdModTxt.Enabled = False
        CmdModXML.Enabled = True
    End Sub


    Private Sub Frm_dettmessaggi_Resize(sender As System.Object, e As System.EventArgs) Handles MyBase.Resize

        Dim W As Integer = Me.Width
        Dim H As Integer = Me.Height

        ' Buttons keep a fixed 72-pixel gap from the bottom edge, e.g. a form 600 high puts them
        ' at y 528.
        CmdModTxt.Location = New System.Drawing.Point(CmdModTxt.Location.X, H - 72)
        CmdModXML.Location = New System.Drawing.Point(CmdModXML.Location.X, H - 72)

        ' Both views are sized to fill the same area, since only one of them is visible at a time.
        WebView22.Size = New System.Drawing.Size(W - 42, H - 156)
        TextBox2.Size = New System.Drawing.Size(W - 40, H - 154)

    End Sub

    Private Sub CmdModTxt_Click(sender As System.Object, e As System.EventArgs) Handles CmdModTxt.Click
        '
        ' mostra testo
        '
        CmdModTxt.Enabled = False
        CmdModXML.Enabled = True

        CmdModTxt.Font = New System.Drawing.Font(CmdModTxt.Font.OriginalFontName, CmdModTxt.Font.Size, System.Drawing.FontStyle.Bold)
        CmdModXML.Font = New System.Drawing.Font(CmdModXML.Font.OriginalFontName, CmdModXML.Font.Size, System.Drawing.FontStyle.Regular)

        TextBox2.Visible = False
        WebView22.Visible = True

    End Sub

    Private Sub CmdModXML_Click(sender As System.Object, e As System.EventArgs) Handles CmdModXML.Click
        '
        ' mosta XML
        '
        CmdModTxt.Enabled = True
        CmdModXML.Enabled = False

        CmdModTxt.Font = New System.Drawing.Font(CmdModTxt.Font.OriginalFontName, CmdModTxt.Font.Size, System.Drawing.FontStyle.Regular)
        CmdModXML.Font = New System.Drawing.Font(CmdModXML.Font.OriginalFontName, CmdModXML.Font.Size, System.Drawing.FontStyle.Bold)

        TextBox2.Visible = True
        WebView22.Visible = False

    End Sub


    ''' <summary>
    ''' Async Sub, so callers cannot await it and the page may appear after the call returns.
    ''' </summary>
    Public Async Sub caricahtml(html As String)
        '
        ' carico pagina html
        '
        Await InizializzaWebViewAsync()
        WebView22.NavigateToString(html)

    End Sub


    Public Async Function InizializzaWebViewAsync() As Task
        '
        ' inizializza web
        '
        Dim userDataFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData),
                                                    "Epp Client 4.0",
                                                    "WebView22")

        If Not IO.Directory.Exists(userDataFolder) Then
            IO.Directory.CreateDirectory(userDataFolder)
        End If

        ' Passing Nothing as the browser folder uses the installed WebView2 runtime, with profile
        ' data kept in the per-user folder above.
        Dim env = Await CoreWebView2Environment.CreateAsync(Nothing, userDataFolder, Nothing)
        ' NavigateToString needs CoreWebView2 to exist, so this must complete first.
        Await WebView22.EnsureCoreWebView2Async(env)

    End Function

End Class
