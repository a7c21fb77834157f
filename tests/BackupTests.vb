Imports BackupCreator

Public Class BackupTests

    <Fact>
    Public Sub BackupCopiesTheDatabaseAndTheCompleteBoxClosesItself()
        Using ws As New Workspace
            File.WriteAllText("Merits.mdb", "data")
            Dim target = Path.Combine(ws.Folder, "saved.bak")
            Answer(ChooseFile(target), Expect(Of frmBackupComplete)())
            Assert.True(New Backup("Merit Keeper", "Merits.mdb", "bak", ws.Folder).CreateBackup())
            Assert.Equal("data", File.ReadAllText(target))
            Assert.Equal(0, Pending)
        End Using
    End Sub

    <Fact>
    Public Sub RestoreCopiesTheChosenFileOverTheDatabaseAndCancelCopiesNothing()
        Using ws As New Workspace
            File.WriteAllText("Merits.mdb", "old")
            File.WriteAllText("saved.bak", "new")
            Dim b As New Backup("Merit Keeper", "Merits.mdb", "bak", ws.Folder)
            Answer(Press("Cancel"))
            Assert.False(b.RestoreBackup())
            Assert.Equal("old", File.ReadAllText("Merits.mdb"))
            Answer(ChooseFile(Path.Combine(ws.Folder, "saved.bak")))
            Assert.True(b.RestoreBackup())
            Assert.Equal("new", File.ReadAllText("Merits.mdb"))
        End Using
    End Sub
End Class
