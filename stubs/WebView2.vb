' Stand-in for Microsoft Edge WebView2, a browser engine with no runtime for Mono: a plain control
' that shows the text of the page it is given (head and tags dropped, <br> as a line break).
Imports System.ComponentModel
Imports System.Net
Imports System.Text.RegularExpressions

Namespace Global.Microsoft.Web.WebView2.Core
    Public Class CoreWebView2Environment
        Public Shared Function CreateAsync(Optional browserExecutableFolder As String = Nothing, Optional userDataFolder As String = Nothing, Optional options As Object = Nothing) As Task(Of CoreWebView2Environment)
            Return Task.FromResult(New CoreWebView2Environment)
        End Function
    End Class
End Namespace

Namespace Global.Microsoft.Web.WebView2.WinForms
    Public Class WebView2
        Inherits TextBox
        Implements ISupportInitialize

        Public Property AllowExternalDrop As Boolean
        Public Property CreationProperties As Object
        Public Property DefaultBackgroundColor As Color
        Public Property ZoomFactor As Double

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = ScrollBars.Vertical
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            BackColor = DefaultBackgroundColor
        End Sub

        Public Function EnsureCoreWebView2Async(Optional environment As Core.CoreWebView2Environment = Nothing) As Task
            Return Task.CompletedTask
        End Function

        Public Sub NavigateToString(htmlContent As String)
            Dim testo As String = Regex.Replace(htmlContent, "<head>.*?</head>", "", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
            testo = Regex.Replace(testo, "<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase)
            ' Tags are stripped instead of rendered. Scripts never run, and any script or style
            ' text outside the head shows up as plain text.
            Text = WebUtility.HtmlDecode(Regex.Replace(testo, "<[^>]*>", ""))
        End Sub
    End Class
End Namespace
