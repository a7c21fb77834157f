Imports Merit_Keeper
Imports Microsoft.Win32
Imports Mono.Data.Sqlite

''' <summary>
''' A workspace holding Merits.mdb made from the shipped schema, and the registry key an installer
''' writes, in a registry of the test run's own.
''' </summary>
Public Class MeritKeeperWorkspace
    Inherits Workspace

    Shared Sub New()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Path.GetTempPath(), "mk-registry-" & Process.GetCurrentProcess().Id))
    End Sub

    Public Sub New()
        MakeDatabase(Path.Combine(Folder, "Merits.mdb"))
        With Registry.LocalMachine.CreateSubKey("Software\ZentaDor Software\Merit Keeper")
            .SetValue("CurrentDirectory", Folder)
            .SetValue("Version", "1.0.0")
            .DeleteValue("RegistrationComplete", False)
        End With
    End Sub

    Public Shared Sub MakeDatabase(file As String)
        Using con As New SqliteConnection("Data Source=" & file)
            con.Open()
            Call New SqliteCommand(IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Merits.sql")), con).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Runs SQL on Merits.mdb, for setting up and checking what the program saved.</summary>
    Public Function Query(sql As String) As Object
        Using con As New SqliteConnection("Data Source=" & Path.Combine(Folder, "Merits.mdb"))
            con.Open()
            Return New SqliteCommand(sql, con).ExecuteScalar()
        End Using
    End Function

    Public Function Student(first As String, last As String) As Long
        Return CLng(Query("INSERT INTO Students (FirstName, LastName) VALUES ('" & first & "', '" & last & "'); SELECT last_insert_rowid()"))
    End Function

    Public Sub Merit(student As Long, day As String, reason As String, count As Integer, Optional printed As Boolean = False)
        Query("INSERT INTO Merits (StudentID, DateIssued, Reason, MeritsIssued, MeritsPrinted) VALUES (" & student & ", '" & day & " 00:00:00', '" & reason & "', " & count & ", " & If(printed, 1, 0) & ")")
    End Sub

    Public Function OpenMain() As frmMain
        Dim f As New frmMain
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' A main window left open by a failed test is closed with Exit, or Cancel where a file dialog
    ''' asks for a backup.
    ''' </summary>
    Public Overrides Sub Dispose()
        Dim leave As Action(Of Form) = Sub(d) Find(Of Button)(d, Function(b) b.Text = "Exit" OrElse b.Text = "Cancel").PerformClick()
        For Each f In Application.OpenForms.OfType(Of frmMain)().ToList()
            Answer(leave, leave)
            f.Close()
        Next
        MyBase.Dispose()
    End Sub

    ''' <summary>Closes the main window, answering the exit menu with Exit.</summary>
    Public Sub CloseMain(f As frmMain)
        Answer(Press("Exit"))
        f.Close()
    End Sub
End Class

Public Class MeritKeeperStartTests

    Friend Shared Function Names(f As frmMain) As String
        Return String.Join("|", f.lstStudents.Items.Cast(Of Object))
    End Function

    Friend Shared Function TypeName(first As String, last As String) As Action(Of Form)
        Return Dialog(Of frmStudentName)(Sub(d)
                                             d.txtFirstName.Text = first
                                             d.txtLastName.Text = last
                                             d.btnOK.PerformClick()
                                         End Sub)
    End Function

    <Fact>
    Public Sub NewStudentIsSavedAndADuplicateIsRefused()
        Using ws As New MeritKeeperWorkspace
            ws.Query("INSERT INTO Students (FirstName, LastName) VALUES ('Al', 'Zed')")
            Dim f = ws.OpenMain()
            Assert.Equal("Zed, Al", Names(f))
            Answer(TypeName("Jane", "Doe"))
            f.mnuNewStudent.PerformClick()
            Assert.Equal("Doe, Jane|Zed, Al", Names(f))
            Answer(TypeName("Jane", "Doe"), Press("OK"), Press("Cancel"))
            f.mnuNewStudent.PerformClick()
            Assert.Contains("This name already exists!", Seen(1))
            Assert.Equal("Doe, Jane|Zed, Al", Names(f))
            ws.CloseMain(f)
            f = ws.OpenMain()
            Assert.Equal("Doe, Jane|Zed, Al", Names(f))
            ws.CloseMain(f)
        End Using
    End Sub

    <Fact>
    Public Sub StartupAsksForTheFolderWhenMeritsMdbIsMissingAndStoresIt()
        Using ws As New MeritKeeperWorkspace
            Registry.LocalMachine.OpenSubKey("Software\ZentaDor Software\Merit Keeper", True).SetValue("CurrentDirectory", Path.Combine(ws.Folder, "C:"))
            Dim browsed As String = Nothing
            Answer(Dialog(Of frmStartupFolder)(Sub(d) d.btnBrowse.PerformClick()),
                   Sub(picker)
                       Dim tree = Find(Of TreeView)(picker, Function(t) True)
                       tree.SelectedNode = tree.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Personal")
                       Press("OK")(picker)
                   End Sub,
                   Dialog(Of frmStartupFolder)(Sub(d)
                                                   browsed = d.txtDirectory.Text
                                                   d.btnOK.PerformClick()
                                               End Sub),
                   Press("Retry"),
                   Dialog(Of frmStartupFolder)(Sub(d)
                                                   d.txtDirectory.Text = ws.Folder
                                                   d.btnOK.PerformClick()
                                               End Sub),
                   Press("Cancel"),
                   Dialog(Of frmMain)(Sub(main) main.Close()),
                   Press("Exit"))
            Startup.Main()
            Assert.Equal(ws.Folder, Registry.LocalMachine.OpenSubKey("Software\ZentaDor Software\Merit Keeper").GetValue("CurrentDirectory"))
            Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Personal), browsed)
            Assert.Contains("does not contain the database", Seen(3))
            Assert.Contains("frmRegistrationWizard", Seen(5))
        End Using
    End Sub
End Class
