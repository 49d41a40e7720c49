Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's windows live on one UI thread with its message loop, as in the program; each test
''' runs its steps there. Dialogs (MsgBox, InputBox) are answered as a user would: each takes the
''' next of Risposte (a text for an InputBox, "OK" or "Cancel" for a MsgBox; none: Cancel and OK),
''' and the text of every MsgBox is kept in Messaggi.
''' </summary>
Public Module Ui
    Public ReadOnly Risposte As New Queue(Of String)
    Public ReadOnly Messaggi As New List(Of String)
    Public ReadOnly Eppurl As String = "localhost:" & If(Environment.GetEnvironmentVariable("EPP_PORT"), "7700") & "/"
    Public SettingsAllAvvio As Boolean
    Public ComandiAttiviAllAvvio As Boolean
    Private contesto As Control
    Private avviata As Boolean

    Private Sub Avvia()
        Dim pronto As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                contesto = New Control
                                contesto.CreateControl()
                                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler timer.Tick, AddressOf Rispondi
                                timer.Start()
                                pronto.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        pronto.WaitOne()
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                             contesto.BeginInvoke(New Action(AddressOf Application.ExitThread))
                                                             t.Join(10000)
                                                         End Sub
    End Sub

    Public Sub Esegui(passi As Action)
        If contesto Is Nothing Then Avvia()
        Dim errore As Exception = Nothing
        contesto.Invoke(Sub()
                            Risposte.Clear()
                            Messaggi.Clear()
                            Try
                                passi()
                            Catch ex As Exception
                                errore = ex
                            End Try
                        End Sub)
        If errore IsNot Nothing Then ExceptionDispatchInfo.Capture(errore).Throw()
    End Sub

    Private Sub Rispondi(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
            Dim risposta = If(Risposte.Count > 0, Risposte.Dequeue(), Nothing)
            Dim testo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If testo IsNot Nothing Then
                Messaggi.Add(testo.GetValue(f))
                Dim bottoni As Button() = f.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                bottoni.Where(Function(b) b IsNot Nothing).OrderBy(Function(b) b.Text <> If(risposta, "OK")).First().PerformClick()
            Else
                f.Controls.OfType(Of TextBox)().First().Text = risposta
                f.DialogResult = If(risposta Is Nothing, DialogResult.Cancel, DialogResult.OK)
            End If
        Next
    End Sub

    ''' <summary>The main window, the program's default instance, shown as the program starts it; the first start is recorded.</summary>
    Public Function Principale() As eppclient4.Frm_principale
        Dim f = eppclient4.My.MyProject.Forms.Frm_principale
        If Not f.Visible Then
            f.Show()
            If Not avviata Then
                avviata = True
                SettingsAllAvvio = Application.OpenForms.OfType(Of eppclient4.Frm_settings)().Any()
                ComandiAttiviAllAvvio = f.CmdHello.Enabled OrElse f.CmdLogin.Enabled
            End If
            Aperta(Of eppclient4.Frm_settings)()?.Close()
        End If
        Return f
    End Function

    Public Function Aperta(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>Runs a handler of a window, as its button or event does.</summary>
    Public Sub Clic(f As Form, gestore As String, Optional e As EventArgs = Nothing)
        Dim m = f.GetType().GetMethod(gestore, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        Try
            m.Invoke(f, {f, If(e, EventArgs.Empty)})
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    ''' <summary>Logs in as the registrar that the main window's settings fields name.</summary>
    Public Function Accedi(registrar As String, Optional password As String = Nothing) As eppclient4.Frm_principale
        Dim f = Principale()
        f.VerificaXML.Checked = False
        Clic(f, "CmdLogout_Click")
        f.Registrar.Text = registrar
        f.Password.Text = If(password, "password" & registrar.Substring(4))
        f.Eppurl.Text = Eppurl
        f.Lang.Text = "IT"
        Clic(f, "CmdLogin_Click")
        Assert.Contains("<result code=""1000"">", f.TextBox1.Text)
        Return f
    End Function

    ''' <summary>Runs a query on the program's database, once the program has started and made it, and gives the first field of the first row.</summary>
    Public Function Sql(testo As String) As Object
        Principale()
        Dim cn As New ADODB.Connection With {.ConnectionString = eppclient4.Str_ConnectionString}
        cn.Open()
        Dim rs = cn.Execute(testo)
        Sql = If(rs Is Nothing OrElse rs.EOF, Nothing, rs.Fields("risultato").Value)
        cn.Close()
    End Function

    Public Function Nuovo(prefisso As String) As String
        Return prefisso & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function
End Module
