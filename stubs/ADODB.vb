' Stand-in for ADO (ADODB) with the Jet provider, COM parts that Mono does not have: the members
' the program calls, handing the work to SQLite through Mono.Data.Sqlite. The Data Source file of
' the connection string is a SQLite database; Jet's date literals, DELETE * and IN 'file' are
' turned into SQLite's form.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.ADODB
    Public Enum CursorTypeEnum
        adOpenStatic = 3
    End Enum

    Public Enum CursorLocationEnum
        adUseServer = 2
    End Enum

    Public Enum LockTypeEnum
        adLockOptimistic = 3
    End Enum

    Public Enum DataTypeEnum
        adVarWChar = 202
    End Enum

    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum

    Public Class Connection
        Public Property ConnectionString As String
        Friend Db As SqliteConnection

        Public Sub Open()
            ' Only the Data Source part of the connection string is used. The provider and the
            ' other keys are ignored, and the file opens as a SQLite database rather than through
            ' a Jet provider.
            Db = New SqliteConnection("Data Source=" & Regex.Match(ConnectionString, "Data Source=([^;]*)").Groups(1).Value.Trim())
            Db.Open()
        End Sub

        Public Sub Close()
            Db.Close()
        End Sub

        ''' <summary>A SELECT gives a Recordset over its rows; any other statement gives Nothing.</summary>
        Public Function Execute(sql As String) As Recordset
            Dim cmd As New Command With {.ActiveConnection = Me, .CommandText = sql}
            ' A statement other than a SELECT gives Nothing here, while ADO's Execute returns a
            ' closed Recordset for it.
            If Not Regex.IsMatch(sql, "^\s*SELECT\s", RegexOptions.IgnoreCase) Then
                cmd.Esegui()
                Return Nothing
            End If
            Dim rs As New Recordset With {.ActiveConnection = Me, .Source = cmd}
            rs.Open()
            Return rs
        End Function
    End Class

    Public Class Parameter
        Public Property Value As Object
    End Class

    Public Class Parameters
        Friend ReadOnly Lista As New List(Of Parameter)

        Public Sub Append(p As Parameter)
            Lista.Add(p)
        End Sub
    End Class

    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New Parameters

        ''' <summary>
        ''' The name, type, direction and size are ignored, so parameters bind only by their
        ''' position in Parameters.
        ''' </summary>
        Public Function CreateParameter(name As String, type As DataTypeEnum, direction As ParameterDirectionEnum, size As Integer, value As Object) As Parameter
            Return New Parameter With {.Value = value}
        End Function

        ''' <summary>The statement in SQLite's form, with an IN 'file' source attached as "esterno".</summary>
        Friend Function Comando(Optional sql As String = Nothing) As SqliteCommand
            sql = If(sql, CommandText)
            sql = Regex.Replace(sql, "#(\d{4})[/-](\d{1,2})[/-](\d{1,2})#", Function(m) "'" & New Date(CInt(m.Groups(1).Value), CInt(m.Groups(2).Value), CInt(m.Groups(3).Value)).ToString("yyyy-MM-dd") & "'")
            sql = Regex.Replace(sql, "^\s*DELETE\s+\*\s+FROM", "DELETE FROM", RegexOptions.IgnoreCase)
            Dim esterno As Match = Regex.Match(sql, "FROM\s+(\w+)\s+In\s+('(?:[^']|'')*')", RegexOptions.IgnoreCase)
            If esterno.Success Then
                Using attach As New SqliteCommand("ATTACH DATABASE " & esterno.Groups(2).Value & " AS esterno", ActiveConnection.Db)
                    attach.ExecuteNonQuery()
                End Using
                sql = sql.Replace(esterno.Value, "FROM esterno." & esterno.Groups(1).Value)
            End If
            Dim cmd As New SqliteCommand(sql, ActiveConnection.Db)
            For Each p In Parameters.Lista
                cmd.Parameters.Add(New SqliteParameter With {.Value = p.Value})
            Next
            Return cmd
        End Function

        Friend Sub Esegui()
            Using cmd = Comando()
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    If cmd.CommandText.Contains(" esterno.") Then
                        Call New SqliteCommand("DETACH DATABASE esterno", ActiveConnection.Db).ExecuteNonQuery()
                    End If
                End Try
            End Using
        End Sub
    End Class

    Public Class Field
        Private ReadOnly rs As Recordset
        Private ReadOnly indice As Integer

        Friend Sub New(rs As Recordset, indice As Integer)
            Me.rs = rs
            Me.indice = indice
        End Sub

        Public Property Value As Object
            Get
                Return rs.Righe(rs.Posizione)(indice)
            End Get
            Set(value As Object)
                rs.Righe(rs.Posizione)(indice) = value
                rs.Cambiati.Add(indice)
            End Set
        End Property
    End Class

    Public Class Fields
        Private ReadOnly rs As Recordset

        Friend Sub New(rs As Recordset)
            Me.rs = rs
        End Sub

        Default Public ReadOnly Property Item(name As String) As Field
            Get
                Dim i As Integer = rs.Colonne.FindIndex(Function(c) String.Equals(c, name, StringComparison.OrdinalIgnoreCase))
                If i < 0 Then Throw New IndexOutOfRangeException("Campo non trovato: " & name)
                Return New Field(rs, i)
            End Get
        End Property
    End Class

    ''' <summary>A static cursor over all the rows of its source, read when it opens.</summary>
    Public Class Recordset
        Public Property ActiveConnection As Connection
        Public Property Source As Object
        Public Property CursorType As CursorTypeEnum
        Public Property CursorLocation As CursorLocationEnum
        Public Property LockType As LockTypeEnum
        Public Property PageSize As Integer = 10
        Friend Colonne As New List(Of String)
        Friend Righe As New List(Of Object())
        Friend Posizione As Integer
        Friend Cambiati As New HashSet(Of Integer)
        Private tabella As String
        Private nuova As Boolean

        Public Sub Open()
            If TypeOf Source Is Recordset Then
                Dim origine As Recordset = Source
                Colonne = origine.Colonne
                Righe = origine.Righe
                tabella = origine.tabella
            Else
                Dim cmd As Command = If(TypeOf Source Is String, New Command With {.ActiveConnection = ActiveConnection, .CommandText = Source}, Source)
                tabella = Regex.Match(cmd.CommandText, "FROM\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
                ' Each row gets an extra leading rowid_ column, which Fields can find by name,
                ' unlike a Jet recordset. Update reads it back as column 0.
                Using sql = cmd.Comando(Regex.Replace(cmd.CommandText, "^\s*SELECT\s", "SELECT rowid AS rowid_, ", RegexOptions.IgnoreCase)), lettore = sql.ExecuteReader()
                    For i = 0 To lettore.FieldCount - 1
                        Colonne.Add(lettore.GetName(i))
                    Next
                    While lettore.Read()
                        Dim riga(lettore.FieldCount - 1) As Object
                        lettore.GetValues(riga)
                        Righe.Add(riga)
                    End While
                End Using
            End If
            Posizione = 0
        End Sub

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(Me)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return Posizione >= Righe.Count
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Return Righe.Count
            End Get
        End Property

        Public ReadOnly Property PageCount As Integer
            Get
                Return (Righe.Count + PageSize - 1) \ PageSize
            End Get
        End Property

        Public Property AbsolutePage As Integer
            Get
                ' At EOF this still gives a computed page number, where ADO gives adPosEOF.
                Return Posizione \ PageSize + 1
            End Get
            Set(value As Integer)
                Posizione = (value - 1) * PageSize
            End Set
        End Property

        Public Sub MoveNext()
            ' Moving past the last row raises no error here, unlike ADO once EOF is already true.
            Posizione += 1
        End Sub

        Public Sub AddNew()
            Dim riga(Colonne.Count - 1) As Object
            For i = 0 To riga.Length - 1
                riga(i) = DBNull.Value
            Next
            Righe.Add(riga)
            Posizione = Righe.Count - 1
            nuova = True
            Cambiati.Clear()
        End Sub

        ''' <summary>Writes the changed fields of the current row back: an INSERT after AddNew, else an UPDATE.</summary>
        Public Sub Update()
            If Cambiati.Count = 0 Then Return
            Dim indici = Cambiati.ToList()
            Dim sql As String
            If nuova Then
                sql = "INSERT INTO " & tabella & " (" & String.Join(", ", indici.Select(Function(i) Colonne(i))) & ") VALUES (" & String.Join(", ", indici.Select(Function(i) "?")) & ")"
            Else
                sql = "UPDATE " & tabella & " SET " & String.Join(", ", indici.Select(Function(i) Colonne(i) & " = ?")) & " WHERE rowid = ?"
            End If
            Using cmd As New SqliteCommand(sql, ActiveConnection.Db)
                For Each i In indici
                    cmd.Parameters.Add(New SqliteParameter With {.Value = Righe(Posizione)(i)})
                Next
                If Not nuova Then cmd.Parameters.Add(New SqliteParameter With {.Value = Righe(Posizione)(0)})
                cmd.ExecuteNonQuery()
            End Using
            nuova = False
            Cambiati.Clear()
        End Sub

        Public Sub Close()
            Righe = New List(Of Object())
        End Sub
    End Class
End Namespace
