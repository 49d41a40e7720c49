''' <summary>
''' Shows the rows of T_messaggi in a paged, sortable list view, optionally filtered by text found
''' in the xml column, and lets the user delete a row or open it in a detail form. Carica is the
''' single loader. Load, paging, search and header clicks first set the shared fields pagina,
''' nomecampo, direzione and strsort, then call it to rebuild the list from a fresh query. Each
''' item's Tag holds the row's keyMessaggio, which the delete and detail paths read back to build
''' their own queries.
''' </summary>
Public Class Frm_messaggi

    ''' <summary>
    ''' Current 1-based page shown by Carica; reset to 1 whenever the search or the sort changes.
    ''' </summary>
    Dim pagina As Integer
    ''' <summary>
    ''' Column named in the ORDER BY; set from the clicked header text, so it matches the id, data
    ''' and msg columns added on load.
    ''' </summary>
    Dim nomecampo As String
    ''' <summary>
    ''' Either "desc" or "asc", appended right after nomecampo in the query.
    ''' </summary>
    Dim direzione As String
    ''' <summary>
    ''' Sort direction wording shown in Label2; only display text.
    ''' </summary>
    Dim strsort As String
    Private Sub Frm_messaggi_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        With ListMessaggi
            .View = View.Details
            .FullRowSelect = True
            .SmallImageList = ImageList1
            .Columns.Clear()
            .Columns.Add("id", 80)
            .Columns.Add("data", 120)
            .Columns.Add("msg", 400)
        End With
        ' Starts on page 1 with the highest id first.
        pagina = 1
        nomecampo = "id"
        direzione = "desc"
        strsort = "descrescente"
        Carica()
    End Sub

    Private Sub Carica()
        ListMessaggi.Items.Clear()
        ' Rows per page; the read loop also stops after this many, so at most 52 items are shown.
        Dim Maxrecord As Integer = 52

        Dim cn As New ADODB.Connection With {.ConnectionString = Str_ConnectionString}
        cn.Open()
        Dim cm As New ADODB.Command With {.ActiveConnection = cn}
        If Dominio.Text <> "" Then
            ' The search text is bound as a parameter wrapped in % wildcards, so any row whose xml
            ' contains it matches; the size adds 2 for the wildcards, e.g. "abc" becomes "%abc%"
            ' with size 5.
            cm.CommandText = "SELECT * FROM T_messaggi where xml like ? order by " & nomecampo & " " & direzione & ";"
            cm.Parameters.Append(cm.CreateParameter("testo", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Len(Dominio.Text) + 2, "%" & Dominio.Text & "%"))
        Else
            cm.CommandText = "SELECT * FROM T_messaggi order by " & nomecampo & " " & direzione & ";"
        End If

        Dim rs As New ADODB.Recordset
        With rs
            .ActiveConnection = cn
            .Source = cm
            ' A static cursor gives RecordCount, PageCount and AbsolutePage for paging.
            .CursorType = ADODB.CursorTypeEnum.adOpenStatic
            .CursorLocation = ADODB.CursorLocationEnum.adUseServer
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .Open()
        End With
        Dim Nrecord As Integer = rs.RecordCount
        rs.PageSize = Maxrecord 'Dim variabile Maxrecord come numero record per pagina

        If Not rs.EOF Then
            ' Moves to the first record of page pagina; skipped on an empty result.
            rs.AbsolutePage = pagina 'Dim variabile numero pagina
        End If

        rs.PageSize = Maxrecord 'Dim variabile Maxrecord come numero record per pagina

        If Not rs.EOF Then
            rs.AbsolutePage = pagina 'Dim variabile numero pagina
        End If
        Dim i As Integer
        Dim Li As ListViewItem
        If Not rs.EOF Then
            i = 0
            ' Reads up to Maxrecord rows from the page start, stopping early on a shorter last
            ' page.
            Do While Not rs.EOF And i < Maxrecord
                i = i + 1
                ' Every row shows image 0 of ImageList1; the Tag keeps keyMessaggio for delete and
                ' detail.
                Li = New ListViewItem(CStr(rs.Fields("id").Value), 0)
                Li.Tag = rs.Fields("keyMessaggio").Value
                Li.SubItems.Add(CDate(rs.Fields("data").Value).ToString("dd/MM/yyyy"))
                Li.SubItems.Add(rs.Fields("msg").Value)
                ListMessaggi.Items.Add(Li)
                rs.MoveNext()
            Loop
            Label2.Text = "Lista ordinata per " & nomecampo & " " + strsort
            Nextmsg.Enabled = True
        Else
            Label2.Text = "Nessun risultato"
            Nextmsg.Enabled = False
        End If
        Li = Nothing

        ' Previous is available only past page 1.
        If pagina > 1 Then
            Prevmsg.Enabled = True
        Else
            Prevmsg.Enabled = False
        End If
        ' Overrides the Next state set above: off on the last page or when there are no pages.
        ' E.g. 120 rows give PageCount 3 (52+52+16), so Next is off on page 3.
        If pagina = rs.PageCount Or rs.PageCount = 0 Then
            Nextmsg.Enabled = False
        Else
            Nextmsg.Enabled = True
        End If

        Label3.Text = "Pagina n° " & pagina & " di " & rs.PageCount
        rs.Close()
        rs = Nothing
        cm = Nothing
        cn.Close()
        cn = Nothing
    End Sub

    Private Sub Frm_messaggi_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim w = Me.Width
        Dim H = Me.Height
        ' The list fills the form minus fixed margins; the buttons sit 112 pixels above the bottom
        ' edge and Label3 sits 70 above it.
        ListMessaggi.Size = New System.Drawing.Size(w - 40, H - 160)
        Prevmsg.Location = New Point(Prevmsg.Location.X, H - 112)
        Nextmsg.Location = New Point(Nextmsg.Location.X, H - 112)
        Label3.Location = New Point(Label3.Location.X, H - 70)
        Cerca.Location = New Point(Cerca.Location.X, H - 112)
        ' Cerca is placed 160 pixels from the right edge at Prevmsg's height, replacing the X kept
        ' by the line above.
        Cerca.Location = New Point(w - 160, Prevmsg.Location.Y)
        Elimina.Location = New Point(Elimina.Location.X, H - 112)
        Elimina.Location = New Point(w - 90, Elimina.Location.Y)

    End Sub

    Private Sub Prevmsg_Click(sender As Object, e As EventArgs) Handles Prevmsg.Click
        ' Never goes below page 1.
        If pagina > 1 Then pagina = pagina - 1

        Carica()
    End Sub

    Private Sub Nextmsg_Click(sender As Object, e As EventArgs) Handles Nextmsg.Click
        ' No upper bound here; Carica disables Nextmsg on the last page.
        pagina = pagina + 1

        Carica()
    End Sub

    Private Sub Dominio_KeyDown(sender As Object, e As KeyEventArgs) Handles Dominio.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the search box runs the same search as the button: back to page 1 and
            ' reload.
            CmdCerca_Click(sender, e)
        End If
    End Sub

    Private Sub CmdCerca_Click(sender As Object, e As EventArgs) Handles CmdCerca.Click
        pagina = 1
        Carica()
    End Sub

    Private Sub ListMessaggi_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListMessaggi.ColumnClick
        ' The header text becomes the sort field, so clicking id, data or msg sorts by that
        ' column.
        nomecampo = ListMessaggi.Columns(e.Column).Text
        ' Each click toggles the direction whichever column was clicked, then reloads from page 1.
        If direzione = "desc" Then
            strsort = "crescente"
            direzione = "asc"
        Else
            strsort = "decrescente"
            direzione = "desc"
        End If
        pagina = 1
        Carica()
    End Sub

    Private Sub Elimina_Click(sender As Object, e As EventArgs) Handles Elimina.Click
        If ListMessaggi.SelectedItems.Count = 0 Then
            MsgBox("Selezionare un elemento dalla lista.", MsgBoxStyle.Information, str_titolo_app)
            Exit Sub
        End If
        ' Deletes only after OK; the list is then reloaded at the current page.
        If MsgBox("Sicuro di voler cancellare il messaggio?", MsgBoxStyle.OkCancel, str_titolo_app) = vbOK Then
            delmess(ListMessaggi.SelectedItems(0).Tag)
            Carica()
        End If
    End Sub

    Private Sub delmess(Key As Integer)
        Dim cn As New ADODB.Connection With {.ConnectionString = Str_ConnectionString}
        Key = Replace(Key, "key_", "")
        cn.Open()
        ' Removes the rows whose KeyMessaggio equals the key taken from the selected item's Tag.
        cn.Execute("DELETE * FROM T_messaggi where KeyMessaggio=" & Key & ";")
        cn.Close()
    End Sub

    Private Sub Cerca_Click(sender As Object, e As EventArgs) Handles Cerca.Click
        If ListMessaggi.SelectedItems.Count = 0 Then
            MsgBox("Selezionare un elemento dalla lista.", MsgBoxStyle.Information, str_titolo_app)
            Exit Sub
        End If
        loadmess(ListMessaggi.SelectedItems(0).Tag)
    End Sub

    Private Sub loadmess(Key As String)
        Dim strdocXML As String = ""
        Dim docxml As String = ""
        Dim Carattere As String = ""
        ' The main form supplies parseXML, used below to render the xml column as HTML.
        Dim Mainform As Frm_principale = System.Windows.Forms.Application.OpenForms.OfType(Of Frm_principale)().FirstOrDefault()
        For Each Dett As Frm_dettmessaggi In Application.OpenForms.OfType(Of Frm_dettmessaggi).ToList
        Next
        ' A new detail window opens on every call, even when the query finds no row.
        Dim FrmMess As New Frm_dettmessaggi
        FrmMess.Show()

        Dim cn As New ADODB.Connection With {.ConnectionString = Str_ConnectionString}
        cn.Open()
        Dim cm As New ADODB.Command With {.ActiveConnection = cn}
        ' Removes a "key_" prefix before the key goes into the query.
        Key = Replace(Key, "key_", "")
        cm.CommandText = "SELECT * FROM T_messaggi where KeyMessaggio=" & Key & ";"
        Dim rs As New ADODB.Recordset
        With rs
            .ActiveConnection = cn
            .Source = cm
            .CursorType = ADODB.CursorTypeEnum.adOpenStatic
            .CursorLocation = ADODB.CursorLocationEnum.adUseServer
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .Open()
        End With

        If Not rs.EOF Then
            FrmMess.Label1.Text = "id: " & rs.Fields("id").Value
            FrmMess.Label2.Text = "data: " & CDate(rs.Fields("data").Value).ToString("dd/MM/yyyy")
            FrmMess.Textbox1.Text = rs.Fields("msg").Value
            strdocXML = rs.Fields("xml").Value
            docxml = ""
            ' Copies the xml one character at a time, turning each line feed (code 10) into CR+LF
            ' so the text box shows the line breaks, e.g. "a", LF, "b" becomes "a", CRLF, "b".
            For i As Integer = 1 To Len(strdocXML)
                Carattere = Mid(strdocXML, i, 1)
                If Asc(Carattere) = 10 Then
                    docxml = docxml & vbCrLf
                Else
                    docxml = docxml & Carattere
                End If
            Next
            FrmMess.TextBox2.Text = docxml
            ' The HTML pane gets the parsed xml inside a page with a white background and a fixed
            ' font.
            FrmMess.caricahtml("<html><head><style type=""text/css"">* {background-color: #FFFFFF; font-family: 'Segoe UI', Arial, sans-serif; font-size:12px;}</style></head><body>" & Mainform.parseXML(rs.Fields("xml").Value) & "</body></html>")
        End If
        rs.Close()
        rs = Nothing
        cm = Nothing
        cn.Close()
        cn = Nothing
    End Sub

    Private Sub ListMessaggi_DoubleClick(sender As Object, e As EventArgs) Handles ListMessaggi.DoubleClick
        ' Double-click opens the detail of the first selected item, as Cerca does.
        loadmess(ListMessaggi.SelectedItems(0).Tag)
    End Sub

End Class
