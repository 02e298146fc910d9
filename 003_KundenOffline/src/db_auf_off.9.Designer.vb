Option Strict Off
Option Explicit On

Namespace db_auf_offTableAdapters
    
    '''<summary>
    '''Common part of the table adapters: reads the whole table and writes changed rows back by key.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public MustInherit Class TabellenAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _adapter As Global.Mono.Data.Sqlite.SqliteDataAdapter
        
        Private _connection As Global.Mono.Data.Sqlite.SqliteConnection
        
        Private _tabelle As String
        
        Private _clearBeforeFill As Boolean
        
        Protected Sub New(ByVal tabelle As String)
            MyBase.New
            Me._tabelle = tabelle
            Me.ClearBeforeFill = true
        End Sub
        
        Friend Property Connection() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.Mono.Data.Sqlite.SqliteConnection()
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Me._adapter = Nothing
            End Set
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private ReadOnly Property Adapter() As Global.Mono.Data.Sqlite.SqliteDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me._adapter = New Global.Mono.Data.Sqlite.SqliteDataAdapter("SELECT * FROM " & Me._tabelle, Me.Connection)
                    Dim builder As Global.Mono.Data.Sqlite.SqliteCommandBuilder = New Global.Mono.Data.Sqlite.SqliteCommandBuilder(Me._adapter)
                    builder.ConflictOption = Global.System.Data.ConflictOption.OverwriteChanges
                End If
                Return Me._adapter
            End Get
        End Property
        
        Public Overridable Function Fill(ByVal dataTable As Global.System.Data.DataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function
        
        Public Overridable Function Update(ByVal dataTable As Global.System.Data.DataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    Public Class AuftragTableAdapter
        Inherits TabellenAdapter
        Public Sub New()
            MyBase.New("Auftrag")
        End Sub
    End Class
    
    Public Class AAdressenTableAdapter
        Inherits TabellenAdapter
        Public Sub New()
            MyBase.New("AAdressen")
        End Sub
    End Class
    
    Public Class VersArtTableAdapter
        Inherits TabellenAdapter
        Public Sub New()
            MyBase.New("VersArt")
        End Sub
    End Class
    
    Public Class LaenderKzTableAdapter
        Inherits TabellenAdapter
        Public Sub New()
            MyBase.New("LaenderKz")
        End Sub
    End Class
    
    Public Class PLZ_OrteTableAdapter
        Inherits TabellenAdapter
        Public Sub New()
            MyBase.New("PLZ_Orte")
        End Sub
    End Class
    
    Public Class EAdressenTableAdapter
        Inherits TabellenAdapter
        Public Sub New()
            MyBase.New("EAdressen")
        End Sub
        
        Public Overridable Function Insert(ByVal Nr As String, ByVal Name1 As String, ByVal Name2 As String, ByVal Ansprech As String, ByVal Strasse As String, ByVal HNr As String, ByVal Adresse2 As String, ByVal LKZ As String, ByVal PLZ As String, ByVal Ort As String, ByVal Telefon As String, ByVal Email As String, ByVal DeuEng As Boolean, ByVal RechAn As String) As Integer
            Dim command As Global.Mono.Data.Sqlite.SqliteCommand = New Global.Mono.Data.Sqlite.SqliteCommand("INSERT INTO EAdressen (Nr, Name1, Name2, Ansprech, Strasse, HNr, Adresse2, LKZ, PLZ, Ort, Telefon, Email, DeuEng, RechAn) " & _
                "VALUES (@Nr, @Name1, @Name2, @Ansprech, @Strasse, @HNr, @Adresse2, @LKZ, @PLZ, @Ort, @Telefon, @Email, @DeuEng, @RechAn)", Me.Connection)
            Dim namen() As String = New String() {"Nr", "Name1", "Name2", "Ansprech", "Strasse", "HNr", "Adresse2", "LKZ", "PLZ", "Ort", "Telefon", "Email", "DeuEng", "RechAn"}
            Dim werte() As Object = New Object() {Nr, Name1, Name2, Ansprech, Strasse, HNr, Adresse2, LKZ, PLZ, Ort, Telefon, Email, DeuEng, RechAn}
            For i As Integer = 0 To namen.Length - 1
                If (werte(i) Is Nothing) Then
                    werte(i) = Global.System.DBNull.Value
                End If
                command.Parameters.AddWithValue("@" & namen(i), werte(i))
            Next
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Connection.State
            If ((Me.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Connection.Open
            End If
            Try 
                Return command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Connection.Close
                End If
            End Try
        End Function
    End Class
End Namespace
