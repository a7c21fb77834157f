Option Strict On
Option Explicit On

#Region "     Imports Section"

#End Region

Public Module Startup

    ''' <summary>
    ''' Opened writable at module load because startup writes CurrentDirectory and
    ''' RegistrationComplete back. The key must already exist, or OpenSubKey returns Nothing.
    ''' </summary>
    Public rkRegKey As Microsoft.Win32.RegistryKey = _
        Microsoft.Win32.Registry.LocalMachine.OpenSubKey( _
        "Software\ZentaDor Software\Merit Keeper", True)

#Region "   Startup Procedures"

    Sub Main()
        '###   This procedure starts when the project is started

        Dim strMyName As String = System.Diagnostics.Process.GetCurrentProcess.MainModule.ModuleName
        Dim myProcs() As System.Diagnostics.Process

        Dim strMyBaseName As String
        ' GetProcessesByName expects the name without ".exe", so the extension is stripped.
        strMyBaseName = System.IO.Path.GetFileNameWithoutExtension(strMyName)
        myProcs = System.Diagnostics.Process.GetProcessesByName _
            (strMyBaseName)

        ' The result includes this process, so more than one means another copy is already
        ' running.
        If myProcs.Length > 1 Then
            MsgBox("This program is already running!")
            Application.Exit()
        Else
            GetStartupDirectory()
        End If
    End Sub

    ''' <summary>
    ''' Requires Merits.mdb in the stored folder, otherwise asks for one. Each Retry calls this
    ''' again recursively until a valid folder is given or the user cancels.
    ''' </summary>
    Private Sub GetStartupDirectory()
        '###   In the registry database, the current directory is stored in case this
        '###   goes wrong and the database can not be found there. If so, this
        '###   asks the user where the database is (which folder) and saves that
        '###   folder as current in the registry

        Dim errReply As System.Windows.Forms.DialogResult
        ' The CurrentDirectory value must exist, since ToString is called on it directly.
        Dim strCurrentDirectory As String = _
            rkRegKey.GetValue("CurrentDirectory").ToString
        Dim strTempDirectory As String

        If Not System.IO.File.Exists(strCurrentDirectory & "\Merits.mdb") Then
            Dim frmStartup As New frmStartupFolder
            '###   The next is called when the file can not be found at the current
            '###   directory (specified in the registry)
            If frmStartup.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                strTempDirectory = frmStartup.txtDirectory.Text
                frmStartup.Dispose()
                If Not System.IO.File.Exists(strTempDirectory & "\Merits.mdb") Then
                    errReply = System.Windows.Forms.MessageBox.Show _
                        ("This directory either does not exist or does not contain " & _
                        "the database!", _
                        "Error", System.Windows.Forms.MessageBoxButtons.RetryCancel, _
                        System.Windows.Forms.MessageBoxIcon.Error)
                    If errReply = System.Windows.Forms.DialogResult.Retry Then
                        GetStartupDirectory()
                    Else
                        ' Exits without Application.Run, so no form opens.
                        Application.Exit()
                    End If
                Else
                    ' Saved only after Merits.mdb is confirmed there. The folder also becomes the
                    ' working directory, which Compact relies on for its relative file names.
                    rkRegKey.SetValue("CurrentDirectory", strTempDirectory)
                    '###   The next sets the business database current folder to the
                    '###   folder that the user specified as in which the database is
                    '###   located
                    System.IO.Directory.SetCurrentDirectory(strTempDirectory)
                    ' A missing value converts to False, so the registration prompt appears until
                    ' the flag is set.
                    If Not CBool(rkRegKey.GetValue("RegistrationComplete")) Then
                        PublicProcedures.RegisterProgram()
                    End If
                    ' Blocks until the main form closes.
                    Application.Run(New frmMain)
                End If
            Else
                Application.Exit()
            End If
        Else
            '###   In case that the data file is located at the current folder,
            '###   assure that this folder is considered as current since the
            '###   settings present their values as admin which means C:\winnt
            '###   or something like that
            System.IO.Directory.SetCurrentDirectory(strCurrentDirectory)
            If Not CBool(rkRegKey.GetValue("RegistrationComplete")) Then
                PublicProcedures.RegisterProgram()
            End If
            Application.Run(New frmMain)
        End If
    End Sub

#End Region

End Module
