' Copies the program's database file to a backup file the user picks, and copies a chosen backup
' back over it, using the Windows Forms save and open dialogs. The constructor stores the names
' and the folder, which both methods join into the path CurrentDirectory\DatabaseName. Each method
' returns True only after the user confirms the dialog and the copy runs. Cancelling returns False
' and touches no file.
Imports System.IO

Public Class Backup

    Dim ProgramName, DatabaseExtension, DatabaseName, BackupExtension, CurrentDirectory As String

    Public Sub New(ByVal ProgramName As String, ByVal DatabaseName As String, ByVal BackupExtension As String, ByVal CurrentDirectory As String)

        Dim DBNameSplit() As String = DatabaseName.Split(".")

        Me.DatabaseName = DatabaseName
        ' Takes the text after the first dot, so "Data.mdb" gives ".mdb"; a name without a dot
        ' makes DBNameSplit(1) throw.
        Me.DatabaseExtension = "." & DBNameSplit(1)
        Me.ProgramName = ProgramName
        Me.BackupExtension = "." & BackupExtension
        Me.CurrentDirectory = CurrentDirectory

    End Sub

    Public Function CreateBackup() As Boolean

        Dim BackupFile As New SaveFileDialog
        Dim frmBackupComplete As frmBackupComplete

        With BackupFile
            .Title = "Backup " & ProgramName & " Database"
            .DefaultExt = BackupExtension
            .AddExtension = True
            ' The date and time use dashes, not slashes or colons, which file names cannot
            ' contain.
            .FileName = ProgramName & " Backup " & Format(Now(), "MMM-dd-yyyy hh-mm tt")
            .Filter = ProgramName & " Backups|*" & BackupExtension
            .RestoreDirectory = True
        End With

        If BackupFile.ShowDialog = DialogResult.OK Then
            ' Passing True overwrites an existing backup of the same name instead of throwing.
            File.Copy(CurrentDirectory & "\" & DatabaseName, BackupFile.FileName, True)

            ' Shown modally, so CreateBackup returns only after the form's countdown closes it.
            frmBackupComplete = New frmBackupComplete
            frmBackupComplete.ShowDialog()
            frmBackupComplete.Dispose()

            Return True
        Else
            Return False
        End If

    End Function

    Public Function RestoreBackup() As Boolean

        Dim BackupFile As New OpenFileDialog

        With BackupFile
            .Title = "Restore " & ProgramName & " Database"
            .DefaultExt = BackupExtension
            .Filter = ProgramName & " Backups|*" & BackupExtension
            .RestoreDirectory = True
        End With

        If BackupFile.ShowDialog = DialogResult.OK Then
            ' Replaces the live database with the chosen backup, overwriting it.
            File.Copy(BackupFile.FileName, CurrentDirectory & "\" & DatabaseName, True)
            Return True
        Else
            Return False
        End If

    End Function

End Class
