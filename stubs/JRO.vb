' Stand-in for JRO, the Jet Replication Objects (a COM library), for the one call Merit Keeper
' makes: CompactDatabase writes a compacted copy of the source database into the destination,
' through SQLite's VACUUM INTO, and fails as Jet does where the source is missing or the
' destination exists.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace JRO

    Public Class JetEngine

        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim source As String = DataSource(SourceConnection)
            Dim destination As String = DataSource(Destconnection)
            If Not File.Exists(source) Then
                Throw New FileNotFoundException("Could not find file '" & source & "'.", source)
            End If
            If File.Exists(destination) Then
                Throw New IOException("Database '" & destination & "' already exists.")
            End If
            Using con As New SqliteConnection("Data Source=" & source & ";FailIfMissing=True")
                con.Open()
                Using cmd As New SqliteCommand("VACUUM INTO ?", con)
                    cmd.Parameters.Add(New SqliteParameter() With {.Value = destination})
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        Private Shared Function DataSource(ByVal connection As String) As String
            Return Regex.Match(connection, "Data Source=([^;]*)").Groups(1).Value
        End Function

    End Class

End Namespace
