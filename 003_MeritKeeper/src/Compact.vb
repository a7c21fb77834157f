Friend Module Compact
    ''' <summary>
    ''' Compacts into Merits2.mdb, then overwrites Merits.mdb with it. Both names are relative to
    ''' the working directory set at startup.
    ''' </summary>
    Public Sub CompactDatabase()
        Dim jet As New JRO.JetEngine

        Try
            ' A Merits2.mdb left behind by an earlier failed copy is removed first, since the
            ' compaction cannot write over it.
            System.IO.File.Delete("Merits2.mdb")
            ' If this fails, Merits.mdb is not touched and only the message below is shown.
            jet.CompactDatabase( _
                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Merits.mdb;" & _
                "Jet OLEDB:Database Password=YOUR_DB_PASSWORD", _
                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Merits2.mdb;" & _
                "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine " & _
                "Type=5")

            '###   Provider identifies OLE DB provider from which data is
            '###   extracted. Other providers include Microsoft.Jet.OLEDB.3.51 for
            '###   older databases and Microsoft.Jet.Odbcdb for ODBC sources.
            '###   Needs new project reference to run ADOX but can not be used
            '###   without MS Jet 4.0 (Jet 3 is DAO). Getting reference to system32
            '###   file msjro.dll from MS Jet Replication Objects 2.1 Library
            '###   creates wrapper jro.dll (21 kb) for VB to use
            System.IO.File.Copy("Merits2.mdb", "Merits.mdb", True)
            ' Runs only after the copy succeeds. If the copy throws, Merits2.mdb is left on disk
            ' until the next compaction.
            System.IO.File.Delete("Merits2.mdb")
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(
                "There was an error while compacting the database.  The " & _
                "database may have been opened by another application. This " & _
                "error has not affected the program or data in any way, but if " & _
                "you continue to see this message, contact the program " & _
                "vendor.", "Compact Error")
        End Try
    End Sub
End Module
