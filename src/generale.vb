' Module-wide state and helpers: an Access (Jet OLEDB) connection string for a database file in
' the user's local application data folder, and one shared HttpClient whose handler keeps cookies
' between calls made through it. It also provides checks for mail addresses and domain-like text,
' XML escaping, a pseudo-random string and MD5 hashing.
Imports System.Net.Http
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Text
Imports System.Security.Cryptography

Module generale
    Public str_titolo_app = "Epp Client 4.0.0"
    Public str_versione_app = "4.0.0"
    Public str_chiave = "YOUR_SECRET_KEY"
    ''' <summary>
    ''' GetDatabasePath runs when the module initializes, so the database folder is created when
    ''' this module is first touched.
    ''' </summary>
    Public Str_ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & GetDatabasePath()
    Public ReadOnly handler As New HttpClientHandler() With {.UseCookies = True, .CookieContainer = New CookieContainer()}
    Public ReadOnly client As New HttpClient(handler)
    Public str_webview_class = "<style type=""text/css"">* {background-color: #FFFFFF; font-family: 'Segoe UI', Arial, sans-serif; font-size:12px; line-height:19px;}</style>"


    Public Function GetAppPath() As String
        Return Application.StartupPath & "\"
    End Function

    Public Function GetDatabasePath() As String
        Dim appDataPath As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "WelroDex", "Epp Client 4.0", "Database")
        If Not System.IO.Directory.Exists(appDataPath) Then
            System.IO.Directory.CreateDirectory(appDataPath)
        End If
        Return System.IO.Path.Combine(appDataPath, "database.mdb")
    End Function

    Public Function IsMail(ByVal s As String) As Boolean
        Return Regex.IsMatch(s, "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$")
    End Function
    Public Function IsAlfanumericoETrattini(ByVal testo As String) As Boolean
        If String.IsNullOrEmpty(testo) Then
            Return False
        End If
        ' "my-site" matches and "my_site" fails, because underscore is not allowed.
        Dim pattern As String = "^[a-zA-Z0-9-]+$"
        Return Regex.IsMatch(testo, pattern)
    End Function

    Public Function Ecomm(ByVal strEcomm As String) As String
        If String.IsNullOrEmpty(strEcomm) Then
            Return String.Empty
        End If
        ' XML special characters are escaped, so "a<b" becomes "a&lt;b".
        Return System.Security.SecurityElement.Escape(strEcomm)
    End Function

    Public Function StrRnd() As String
        Randomize()
        ' Rnd() and the current date-time text are joined, then commas, dots, slashes and spaces
        ' are stripped.
        StrRnd = Replace(Replace(Replace(Replace(Rnd() & Now, ",", ""), ".", ""), "/", ""), " ", "")
    End Function

    Public Function CalcolaMD5(input As String) As String
        Using hasher As MD5 = MD5.Create()
            Dim bytesInput As Byte() = Encoding.UTF8.GetBytes(input)
            Dim hashBytes As Byte() = hasher.ComputeHash(bytesInput)
            Dim sb As New StringBuilder()
            For Each b As Byte In hashBytes
                ' The "x2" format gives two lowercase hex digits per byte, so the result is always
                ' 32 characters.
                sb.Append(b.ToString("x2"))
            Next
            Return sb.ToString()
        End Using
    End Function

End Module
