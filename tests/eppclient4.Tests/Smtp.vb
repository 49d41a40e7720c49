Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Takes the forwarded mail in the tests. smtp-sink, Debian's SMTP sink, answers AUTH with 250 where
''' MailKit needs 235, so this small SMTP receiver on a free local port stands in: it offers AUTH
''' PLAIN without TLS and keeps each message it receives in Posta.
''' </summary>
Public Module Smtp
    Public ReadOnly Posta As New Concurrent.ConcurrentBag(Of String)
    Private ReadOnly listener As New TcpListener(IPAddress.Loopback, 0)
    Public ReadOnly Porta As Integer = Avvia()

    Private Function Avvia() As Integer
        listener.Start()
        Dim t As New Threading.Thread(AddressOf Servi) With {.IsBackground = True}
        t.Start()
        Return CType(listener.LocalEndpoint, IPEndPoint).Port
    End Function

    Private Sub Servi()
        Do
            Using c = listener.AcceptTcpClient(), s = c.GetStream(), r As New IO.StreamReader(s), w As New IO.StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
                w.WriteLine("220 localhost")
                Dim dati As String = Nothing
                Do
                    Dim riga = r.ReadLine()
                    If riga Is Nothing Then Exit Do
                    If dati IsNot Nothing Then
                        If riga = "." Then
                            Posta.Add(dati)
                            dati = Nothing
                            w.WriteLine("250 OK")
                        Else
                            dati &= riga & vbLf
                        End If
                        Continue Do
                    End If
                    Select Case riga.Split(" "c)(0).ToUpperInvariant()
                        Case "EHLO"
                            w.WriteLine("250-localhost" & vbCrLf & "250 AUTH PLAIN")
                        Case "AUTH"
                            w.WriteLine("235 Authentication successful")
                        Case "DATA"
                            dati = ""
                            w.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                        Case "QUIT"
                            w.WriteLine("221 Bye")
                            Exit Do
                        Case Else
                            w.WriteLine("250 OK")
                    End Select
                Loop
            End Using
        Loop
    End Sub
End Module
