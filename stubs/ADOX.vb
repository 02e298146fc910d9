' Stand-in for COM ADOX (ADO Extensions): Catalog.Tables(..).Columns(..).Properties("Default"),
' read from the schema of the SQLite file that takes the place of the Jet database.
Imports System.Runtime.InteropServices
Imports Mono.Data.Sqlite

Namespace ADOX

    <ProgId("ADOX.Catalog")>
    Public Class Catalog
        Public ActiveConnection As Object

        Public ReadOnly Property Tables As Tables
            Get
                Return New Tables(CType(ActiveConnection, ADODB.Connection))
            End Get
        End Property
    End Class

    Public Class Tables
        Private _con As ADODB.Connection

        Friend Sub New(con As ADODB.Connection)
            _con = con
        End Sub

        ''' <summary>
        ''' Any name gives a Table in this stub, even one the file lacks, where ADOX fails on an
        ''' unknown table; here the not-found error comes only when a column is looked up.
        ''' </summary>
        Default Public ReadOnly Property Item(Name As String) As Table
            Get
                Return New Table(_con, Name)
            End Get
        End Property
    End Class

    Public Class Table
        Private _con As ADODB.Connection
        Private _name As String

        Friend Sub New(con As ADODB.Connection, name As String)
            _con = con
            _name = name
        End Sub

        Public ReadOnly Property Columns As Columns
            Get
                Return New Columns(_con, _name)
            End Get
        End Property
    End Class

    Public Class Columns
        Private _con As ADODB.Connection
        Private _tabelle As String

        Friend Sub New(con As ADODB.Connection, tabelle As String)
            _con = con
            _tabelle = tabelle
        End Sub

        Default Public ReadOnly Property Item(Name As String) As Column
            Get
                Using cmd As New SqliteCommand("PRAGMA table_info([" & _tabelle & "])", _con.Sqlite), r = cmd.ExecuteReader()
                    While r.Read()
                        If String.Equals(CStr(r("name")), Name, StringComparison.OrdinalIgnoreCase) Then Return New Column(r("dflt_value"))
                    End While
                End Using
                Throw New COMException("Item cannot be found in the collection corresponding to the requested name or ordinal.", &H800A0CC1)
            End Get
        End Property
    End Class

    Public Class Column
        Private _default As Object

        Friend Sub New(dflt As Object)
            ' 'abc' -> abc; no default -> Nothing (Empty)
            If IsDBNull(dflt) Then Return
            Dim s = CStr(dflt)
            If s.Length > 1 AndAlso s.StartsWith("'") AndAlso s.EndsWith("'") Then s = s.Substring(1, s.Length - 2).Replace("''", "'")
            _default = s
        End Sub

        Public ReadOnly Property Properties As Properties
            Get
                Return New Properties(_default)
            End Get
        End Property
    End Class

    Public Class Properties
        Private _default As Object

        Friend Sub New(dflt As Object)
            _default = dflt
        End Sub

        ''' <summary>
        ''' Only Default exists in this stub, where ADOX columns also carry provider properties such
        ''' as Autoincrement, Nullable and Description; here those names raise the not-found error.
        ''' </summary>
        Default Public ReadOnly Property Item(Name As String) As [Property]
            Get
                If Not String.Equals(Name, "Default", StringComparison.OrdinalIgnoreCase) Then
                    Throw New COMException("Item cannot be found in the collection corresponding to the requested name or ordinal.", &H800A0CC1)
                End If
                Return New [Property](_default)
            End Get
        End Property
    End Class

    Public Class [Property]
        Public ReadOnly Value As Object

        Friend Sub New(value As Object)
            Me.Value = value
        End Sub
    End Class

End Namespace
