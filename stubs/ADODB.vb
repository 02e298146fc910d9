' Stand-in for COM ADODB (ActiveX Data Objects): Connection, Recordset, Fields/Field and the enums the
' program names, working on the SQLite file that takes the place of the Jet database.
Imports System.Linq
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Enum CursorTypeEnum
        adOpenUnspecified = -1
        adOpenForwardOnly = 0
        adOpenDynamic = 2
    End Enum

    Public Enum LockTypeEnum
        adLockUnspecified = -1
        adLockOptimistic = 3
    End Enum

    Public Enum AffectEnum
        adAffectCurrent = 1
    End Enum

    ' A class of constants, not an Enum: files import it, and an imported Enum would hide Format().
    Public Class DataTypeEnum
        Public Const adInteger As Integer = 3
        Public Const adDouble As Integer = 5
        Public Const adDate As Integer = 7
        Public Const adBoolean As Integer = 11
        Public Const adDecimal As Integer = 14
        Public Const adNumeric As Integer = 131
        Public Const adVarChar As Integer = 200
        Public Const adVarWChar As Integer = 202
    End Class

    Public Class Connection
        Public ConnectionString As String
        Friend Sqlite As SqliteConnection

        Public ReadOnly Property State As ObjectStateEnum
            Get
                If Sqlite Is Nothing Then Return ObjectStateEnum.adStateClosed
                Return ObjectStateEnum.adStateOpen
            End Get
        End Property

        Public Sub Open()
            Sqlite = Oeffnen(ConnectionString)
        End Sub

        ''' <summary>
        ''' Closing a connection that is not open throws a NullReferenceException in this stub,
        ''' because Sqlite is Nothing, where ADO raises its own closed-object error.
        ''' </summary>
        Public Sub Close()
            Sqlite.Close()
            Sqlite = Nothing
        End Sub

        ' The file named by "Data Source" of a Jet connection string; Provider and password are not used.
        Friend Shared Function Datei(verbindung As String) As String
            Dim b As New System.Data.Common.DbConnectionStringBuilder()
            b.ConnectionString = verbindung
            Return CStr(b("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function

        Friend Shared Function Oeffnen(verbindung As String) As SqliteConnection
            Dim con As New SqliteConnection("Data Source=" & Datei(verbindung) & ";FailIfMissing=True")
            con.Open()
            Return con
        End Function
    End Class

    Public Class Recordset
        Public ActiveConnection As Connection
        Public CursorType As CursorTypeEnum = CursorTypeEnum.adOpenForwardOnly
        Public LockType As LockTypeEnum = 1
        Private _fields As New Fields()
        Private _zeilen As New List(Of Object())   ' column 0 holds the rowid
        Private _pos As Integer
        Private _geloescht As Boolean               ' the current row was deleted
        Private _tabelle As String
        Private _modus As Integer                   ' 0 none, 1 editing, 2 AddNew
        Private _alt As Object()
        Private _geaendert As New HashSet(Of Integer)
        Private _posVorNeu As Integer
        Private _offen As Boolean

        Public ReadOnly Property Fields As Fields
            Get
                Return _fields
            End Get
        End Property

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return If(_offen, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                Return _pos < 0 OrElse (_zeilen.Count = 0 AndAlso Not _geloescht)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return _pos >= _zeilen.Count AndAlso Not _geloescht
            End Get
        End Property

        ''' <summary>
        ''' Gives the number of fetched rows for every cursor type in this stub, where ADO gives -1
        ''' for a forward-only cursor.
        ''' </summary>
        Public ReadOnly Property RecordCount As Integer
            Get
                Return _zeilen.Count
            End Get
        End Property

        ''' <summary>
        ''' The Options argument is ignored in this stub, where ADO uses it to tell whether Source
        ''' is a table name, SQL text or a stored query; here only text starting with SELECT yields
        ''' rows, and anything else is run as a statement.
        ''' </summary>
        Public Sub Open(Source As String, Optional ActiveConnection As Object = Nothing,
                        Optional CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified,
                        Optional LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified, Optional Options As Integer = -1)
            If _offen Then Throw New COMException("Operation is not allowed when the object is open.", &H800A0E79)
            If TypeOf ActiveConnection Is Connection Then Me.ActiveConnection = ActiveConnection
            If CursorType <> CursorTypeEnum.adOpenUnspecified Then Me.CursorType = CursorType
            If LockType <> LockTypeEnum.adLockUnspecified Then Me.LockType = LockType
            If Not Regex.IsMatch(Source, "^\s*select\s", RegexOptions.IgnoreCase) Then
                ' Statements without rows just run; the recordset stays closed.
                Using cmd As New SqliteCommand(Source, Me.ActiveConnection.Sqlite)
                    cmd.ExecuteNonQuery()
                End Using
                Return
            End If
            _quelle = Source
            Dim m = Regex.Match(Source, "\sfrom\s+\[?(\w+)", RegexOptions.IgnoreCase)
            _tabelle = m.Groups(1).Value
            _fields = New Fields()
            _zeilen.Clear()
            Using cmd As New SqliteCommand(Regex.Replace(Source, "^\s*select\s", "SELECT rowid AS __rid, ", RegexOptions.IgnoreCase), Me.ActiveConnection.Sqlite),
                  r = cmd.ExecuteReader()
                For i = 1 To r.FieldCount - 1
                    _fields.Liste.Add(New Field(Me, i, r.GetName(i), r.GetDataTypeName(i)))
                Next
                While r.Read()
                    Dim z(r.FieldCount - 1) As Object
                    r.GetValues(z)
                    For i = 1 To z.Length - 1
                        z(i) = _fields.Liste(i - 1).Wandle(z(i))
                    Next
                    _zeilen.Add(z)
                End While
            End Using
            _pos = 0
            _geloescht = False
            _modus = 0
            _offen = True
        End Sub

        Public Sub Close()
            If Not _offen Then Throw New COMException("Operation is not allowed when the object is closed.", &H800A0E78)
            _offen = False
            _modus = 0
            _zeilen.Clear()
            _fields = New Fields()
        End Sub

        Private Sub Gehe(pos As Integer)
            If _modus <> 0 Then Update()
            _pos = pos
            _geloescht = False
        End Sub

        Private _quelle As String
        Public Sub MoveFirst()
            ' A forward-only cursor runs its query again, as ADO does; a dynamic one shows what others changed.
            If (CursorType = CursorTypeEnum.adOpenForwardOnly OrElse CursorType = CursorTypeEnum.adOpenDynamic) AndAlso _modus = 0 Then Close() : Open(_quelle)
            If _zeilen.Count = 0 Then KeinSatz()
            Gehe(0)
        End Sub

        Public Sub MoveLast()
            If _zeilen.Count = 0 Then KeinSatz()
            Gehe(_zeilen.Count - 1)
        End Sub

        Public Sub MoveNext()
            If EOF Then KeinSatz()
            Gehe(If(_geloescht, _pos, _pos + 1))
        End Sub

        ''' <summary>
        ''' Steps back on a forward-only cursor too in this stub, where ADO refuses MovePrevious on
        ''' such a cursor.
        ''' </summary>
        Public Sub MovePrevious()
            If BOF Then KeinSatz()
            Gehe(_pos - 1)
        End Sub

        ' The bookmark is the row's rowid.
        Public Property Bookmark As Object
            Get
                Return Aktuell()(0)
            End Get
            Set(value As Object)
                Dim i = _zeilen.FindIndex(Function(z) Object.Equals(z(0), CLng(value)))
                If i < 0 Then Throw New COMException("Bookmark is invalid.", &H800A0BCD)
                Gehe(i)
            End Set
        End Property

        ' Criteria "Name='Wert'": searches forward from the current row; no match leaves EOF.
        Public Sub Find(Criteria As String)
            Dim m = Regex.Match(Criteria, "^\s*\[?(\w+)\]?\s*=\s*(.*?)\s*$")
            Dim f = _fields(m.Groups(1).Value)
            Dim w As String = m.Groups(2).Value
            If w.StartsWith("'") AndAlso w.EndsWith("'") AndAlso w.Length > 1 Then w = w.Substring(1, w.Length - 2).Replace("''", "'")
            If w.StartsWith("#") AndAlso w.EndsWith("#") AndAlso w.Length > 1 Then w = w.Substring(1, w.Length - 2)
            Dim s As Object = f.Wandle(w)
            Aktuell()
            Dim i = _pos
            While i < _zeilen.Count
                Dim v = _zeilen(i)(f.Index)
                If TypeOf v Is String Then
                    If String.Equals(CStr(v), CStr(s), StringComparison.OrdinalIgnoreCase) Then Exit While
                ElseIf Object.Equals(v, s) Then
                    Exit While
                End If
                i += 1
            End While
            Gehe(i)
        End Sub

        Public Sub AddNew()
            If _modus <> 0 Then Update()
            _posVorNeu = _pos
            Dim z(_fields.Liste.Count) As Object
            For i = 1 To z.Length - 1
                z(i) = DBNull.Value
            Next
            ' Column defaults of the table, as Jet shows them on a new row.
            Dim spalten As New List(Of Integer), ausdr As New List(Of String)
            Using cmd As New SqliteCommand("PRAGMA table_info([" & _tabelle & "])", ActiveConnection.Sqlite), r = cmd.ExecuteReader()
                While r.Read()
                    Dim f = _fields.Suche(CStr(r("name")))
                    If f IsNot Nothing AndAlso Not IsDBNull(r("dflt_value")) Then
                        spalten.Add(f.Index)
                        ausdr.Add(CStr(r("dflt_value")))
                    End If
                End While
            End Using
            If spalten.Count > 0 Then
                Using cmd As New SqliteCommand("SELECT " & String.Join(", ", ausdr), ActiveConnection.Sqlite), r = cmd.ExecuteReader()
                    r.Read()
                    For i = 0 To spalten.Count - 1
                        z(spalten(i)) = _fields.Liste(spalten(i) - 1).Wandle(r.GetValue(i))
                    Next
                End Using
            End If
            _zeilen.Add(z)
            _pos = _zeilen.Count - 1
            _geloescht = False
            _geaendert.Clear()
            _modus = 2
        End Sub

        Public Sub Update()
            If _modus = 0 Then Return
            Dim z = _zeilen(_pos)
            Dim namen As New List(Of String)
            Using cmd As New SqliteCommand("", ActiveConnection.Sqlite)
                For Each i In _geaendert
                    namen.Add("[" & _fields.Liste(i - 1).Name & "]")
                    cmd.Parameters.AddWithValue("@p" & namen.Count, z(i))
                Next
                If _modus = 2 Then
                    If namen.Count = 0 Then
                        cmd.CommandText = "INSERT INTO [" & _tabelle & "] DEFAULT VALUES"
                    Else
                        cmd.CommandText = "INSERT INTO [" & _tabelle & "] (" & String.Join(", ", namen) & ") VALUES (" &
                            String.Join(", ", Enumerable.Range(1, namen.Count).Select(Function(n) "@p" & n)) & ")"
                    End If
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                    cmd.CommandText = "SELECT last_insert_rowid()"
                    z(0) = cmd.ExecuteScalar()
                    ' Read the stored row back (defaults, AutoNumber).
                    cmd.CommandText = "SELECT * FROM [" & _tabelle & "] WHERE rowid=@rid"
                    cmd.Parameters.AddWithValue("@rid", z(0))
                    Using r = cmd.ExecuteReader()
                        r.Read()
                        For i = 0 To r.FieldCount - 1
                            Dim f = _fields.Suche(r.GetName(i))
                            If f IsNot Nothing Then z(f.Index) = f.Wandle(r.GetValue(i))
                        Next
                    End Using
                ElseIf namen.Count > 0 Then
                    cmd.CommandText = "UPDATE [" & _tabelle & "] SET " &
                        String.Join(", ", namen.Select(Function(n, k) n & "=@p" & (k + 1))) & " WHERE rowid=@rid"
                    cmd.Parameters.AddWithValue("@rid", z(0))
                    cmd.ExecuteNonQuery()
                End If
            End Using
            _modus = 0
        End Sub

        Public Sub CancelUpdate()
            If _modus = 2 Then
                _zeilen.RemoveAt(_pos)
                _pos = _posVorNeu
            ElseIf _modus = 1 Then
                _zeilen(_pos) = _alt
            End If
            _modus = 0
        End Sub

        ''' <summary>
        ''' AffectRecords is ignored in this stub and only the current row is deleted, where ADO can
        ''' also delete the rows of a filtered group.
        ''' </summary>
        Public Sub Delete(Optional AffectRecords As AffectEnum = AffectEnum.adAffectCurrent)
            Dim z = Aktuell()
            If _modus = 2 Then
                CancelUpdate()
            Else
                Using cmd As New SqliteCommand("DELETE FROM [" & _tabelle & "] WHERE rowid=@rid", ActiveConnection.Sqlite)
                    cmd.Parameters.AddWithValue("@rid", z(0))
                    cmd.ExecuteNonQuery()
                End Using
                _zeilen.RemoveAt(_pos)
                _modus = 0
            End If
            _geloescht = True
        End Sub

        Friend Function Aktuell() As Object()
            If BOF OrElse EOF OrElse _geloescht Then KeinSatz()
            Return _zeilen(_pos)
        End Function

        Friend Sub Setze(index As Integer, wert As Object)
            Dim z = Aktuell()
            If _modus = 0 Then
                _alt = CType(z.Clone(), Object())
                _geaendert.Clear()
                _modus = 1
            End If
            z(index) = _fields.Liste(index - 1).Wandle(wert)
            _geaendert.Add(index)
        End Sub

        Private Shared Sub KeinSatz()
            Throw New COMException("Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.", &H800A0BCD)
        End Sub
    End Class

    Public Class Fields
        Implements System.Collections.IEnumerable
        Friend Liste As New List(Of Field)

        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                Dim f As Field
                If TypeOf Index Is String Then f = Suche(CStr(Index)) Else f = If(CInt(Index) < Liste.Count, Liste(CInt(Index)), Nothing)
                If f Is Nothing Then Throw New COMException("Item cannot be found in the collection corresponding to the requested name or ordinal.", &H800A0CC1)
                Return f
            End Get
        End Property

        Friend Function Suche(name As String) As Field
            Return Liste.Find(Function(f) String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Liste.GetEnumerator()
        End Function
    End Class

    Public Class Field
        Private _rs As Recordset
        Friend Index As Integer
        Public ReadOnly Name As String
        Public ReadOnly Type As Integer
        Public ReadOnly DefinedSize As Integer

        ''' <summary>
        ''' Type and DefinedSize come from the declared SQLite column type in this stub, so a MEMO
        ''' column reads as adVarWChar of size 255 and a CURRENCY column as adNumeric, where ADO on
        ''' Jet reports adLongVarWChar and adCurrency.
        ''' </summary>
        Friend Sub New(rs As Recordset, index As Integer, name As String, deklariert As String)
            _rs = rs
            Me.Index = index
            Me.Name = name
            Dim d = deklariert.ToUpperInvariant()
            Dim n = Regex.Match(d, "\((\d+)")
            If d.Contains("CHAR") OrElse d.Contains("TEXT") OrElse d.Contains("MEMO") Then
                Type = DataTypeEnum.adVarWChar
                DefinedSize = If(n.Success, CInt(n.Groups(1).Value), 255)
            ElseIf d.Contains("BIT") OrElse d.Contains("BOOL") Then
                Type = DataTypeEnum.adBoolean : DefinedSize = 2
            ElseIf d.Contains("INT") OrElse d.Contains("LONG") OrElse d = "" Then
                Type = DataTypeEnum.adInteger : DefinedSize = 4
            ElseIf d.Contains("DOUBLE") OrElse d.Contains("FLOAT") OrElse d.Contains("REAL") Then
                Type = DataTypeEnum.adDouble : DefinedSize = 8
            ElseIf d.Contains("DEC") OrElse d.Contains("NUMERIC") OrElse d.Contains("CURRENCY") OrElse d.Contains("MONEY") Then
                Type = DataTypeEnum.adNumeric : DefinedSize = 19
            ElseIf d.Contains("DATE") OrElse d.Contains("TIME") Then
                Type = DataTypeEnum.adDate : DefinedSize = 8
            Else
                Type = DataTypeEnum.adVarWChar : DefinedSize = 255
            End If
        End Sub

        ' A value takes the field's type as it is assigned, as ADO does.
        Friend Function Wandle(v As Object) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            Select Case Type
                Case DataTypeEnum.adBoolean : Return CBool(v)
                Case DataTypeEnum.adInteger : Return CInt(v)
                Case DataTypeEnum.adDouble : Return CDbl(v)
                Case DataTypeEnum.adNumeric : Return CDec(v)
                Case DataTypeEnum.adDate : Return CDate(v)
                Case Else : Return CStr(v)
            End Select
        End Function

        Public Property Value As Object
            Get
                Return _rs.Aktuell()(Index)
            End Get
            Set(value As Object)
                _rs.Setze(Index, value)
            End Set
        End Property
    End Class

End Namespace
