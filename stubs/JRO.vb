' Stand-in for COM JRO (Jet Replication Objects): JetEngine.CompactDatabase, which writes a compacted
' copy of the SQLite file that takes the place of the Jet database.
Imports System.Runtime.InteropServices
Imports Mono.Data.Sqlite

Namespace JRO

    <ProgId("JRO.JetEngine")>
    Public Class JetEngine
        Public Sub CompactDatabase(SourceConnection As String, Destconnection As String)
            Using con = ADODB.Connection.Oeffnen(SourceConnection), cmd As New SqliteCommand("VACUUM INTO @ziel", con)
                cmd.Parameters.AddWithValue("@ziel", ADODB.Connection.Datei(Destconnection))
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class

End Namespace
