Imports Merit_Keeper
Imports Microsoft.Win32
Imports Tests.MeritKeeperStartTests

''' <summary>The jobs of the main window, each run through its menu or button as a user does.</summary>
Public Class MeritKeeperJobTests

    Private Shared Sub Pick(f As frmMain, ParamArray names() As String)
        f.lstStudents.ClearSelected()
        For Each n In names
            f.lstStudents.SetSelected(f.lstStudents.Items.IndexOf(n), True)
        Next
    End Sub

    Private Shared Function Entry(reason As String, count As Integer) As Action(Of Form)
        Return Dialog(Of frmEntry)(Sub(d)
                                       d.txtReason.Text = reason
                                       d.numMerits.Value = count
                                       d.btnOK.PerformClick()
                                   End Sub)
    End Function

    Private Shared Function Listed(items As ListView.ListViewItemCollection) As String
        Return String.Join("|", items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text & "=" & i.SubItems(3).Text))
    End Function

    Private Shared Sub SelectEntry(f As frmMain, reason As String)
        f.lvwMerits.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(2).Text = reason).Selected = True
    End Sub

    Private Shared Function Totals(f As frmMain) As String
        Dim shown As String = Nothing
        Answer(Dialog(Of frmMeritTotals)(Sub(d)
                                             shown = String.Join("|", d.lvwMerits.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & "=" & i.SubItems(2).Text))
                                             d.Close()
                                         End Sub))
        f.mnuViewMeritTotals.PerformClick()
        Return shown
    End Function

    ''' <summary>Saves through the print menu, cancelled at its list of students.</summary>
    Private Shared Sub Save(f As frmMain)
        Answer(Press("Cancel"))
        f.mnuPrint.PerformClick()
    End Sub

    <Fact>
    Public Sub SearchRenameAndDeleteStudents()
        Using ws As New MeritKeeperWorkspace
            ws.Student("Al", "Zed")
            ws.Merit(ws.Student("Bo", "Yi"), "2026-01-05", "Kind", 2)
            ws.Student("Cy", "Xu")
            Dim f = ws.OpenMain()
            f.txtSearch.Text = "y"
            Assert.Equal("Yi, Bo", f.lstStudents.SelectedItem)
            f.txtSearch.Text = "ZE"
            Assert.Equal("Zed, Al", f.lstStudents.SelectedItem)

            Pick(f, "Xu, Cy")
            Answer(TypeName("Al", "Zed"), Press("OK"), Press("Cancel"))
            f.mnuRenameStudent.PerformClick()
            Assert.Contains("This name already exists!", Seen(1))
            Answer(TypeName("Cy", "Zz"))
            f.mnuRenameStudent.PerformClick()
            Assert.Equal("Zz, Cy|Yi, Bo|Zed, Al", Names(f))

            Pick(f, "Yi, Bo")
            Answer(Press("Yes"))
            f.mnuDeleteStudent.PerformClick()
            Assert.Equal("Zed, Al|Zz, Cy", Names(f))
            ws.CloseMain(f)
            Assert.Equal("Zed,Zz", ws.Query("SELECT group_concat(LastName) FROM Students"))
            Assert.Equal(0L, ws.Query("SELECT COUNT(*) FROM Merits"))
        End Using
    End Sub

    <Fact>
    Public Sub NewEntriesForOneAndAGroupAreEditedAndDeletedAfterASave()
        Using ws As New MeritKeeperWorkspace
            ws.Student("Al", "Zed")
            ws.Student("Bo", "Yi")
            Dim f = ws.OpenMain()
            Pick(f, "Zed, Al")
            Dim enabled As New List(Of Boolean)
            Answer(Dialog(Of frmEntry)(Sub(d)
                                           enabled.Add(d.btnOK.Enabled)
                                           d.dtpDateIssued.Value = #3/4/2020#
                                           d.txtReason.Text = "Kind"
                                           enabled.Add(d.btnOK.Enabled)
                                           d.numMerits.Value = 2
                                           enabled.Add(d.btnOK.Enabled)
                                           d.btnOK.PerformClick()
                                       End Sub))
            f.btnNewEntry.PerformClick()
            Assert.Equal({False, False, True}, enabled)
            Assert.Equal("Kind=2", Listed(f.lvwMerits.Items))

            Pick(f, "Yi, Bo", "Zed, Al")
            Answer(Entry("Team", 3))
            f.btnNewEntry.PerformClick()
            Assert.Equal("Yi, Bo", f.lstStudents.SelectedItem)
            Assert.Equal("Team=3", Listed(f.lvwMerits.Items))

            Save(f)
            Pick(f, "Zed, Al")
            SelectEntry(f, "Kind")
            Answer(Entry("Very kind", 4))
            f.btnEditEntry.PerformClick()
            SelectEntry(f, "Team")
            Answer(Press("Yes"))
            f.btnDeleteEntry.PerformClick()
            Assert.Equal("Very kind=4", Listed(f.lvwMerits.Items))
            ws.CloseMain(f)
            Assert.Equal("Yi Team 3|Zed Very kind 4", ws.Query("SELECT group_concat(LastName || ' ' || Reason || ' ' || MeritsIssued, '|') FROM (SELECT * FROM Merits JOIN Students USING (StudentID) ORDER BY LastName)"))
            ' The edit kept the year, which the list does not show.
            Assert.Equal("2020-03-04", ws.Query("SELECT date(DateIssued) FROM Merits WHERE Reason = 'Very kind'"))
        End Using
    End Sub

    <Fact>
    Public Sub TenUnprintedEntriesFillTheList()
        Using ws As New MeritKeeperWorkspace
            Dim al = ws.Student("Al", "Zed")
            For i = 1 To 9
                ws.Merit(al, "2026-01-05", "R" & i, 1)
            Next
            ws.Merit(al, "2026-01-05", "Old", 1, printed:=True)
            Dim f = ws.OpenMain()
            Assert.False(f.lblListFull.Visible)
            Answer(Entry("Tenth", 1))
            f.btnNewEntry.PerformClick()
            Assert.True(f.lblListFull.Visible)
            Answer(Entry("Eleventh", 1))
            f.btnNewEntry.PerformClick()
            Assert.Equal(1, Pending)
            Assert.Equal(10, f.lvwMerits.Items.Count)
            ws.CloseMain(f)
        End Using
    End Sub

    <Fact>
    Public Sub PredefinedMeritsAreAddedRenumberedSavedAndIssued()
        Using ws As New MeritKeeperWorkspace
            ws.Student("Al", "Zed")
            Dim f = ws.OpenMain()
            ' With no predefined merits yet, the list opens empty.
            Dim presets As Integer = -1
            Answer(Dialog(Of frmSelectPredefined)(Sub(d)
                                                      presets = d.lvwPredefinedMerits.Items.Count
                                                      d.btnCancel.PerformClick()
                                                  End Sub))
            f.btnNewPredefined.PerformClick()
            Assert.Equal(0, presets)
            Assert.Equal(0, f.lvwMerits.Items.Count)
            ws.CloseMain(f)

            ' Three merits sharing one order, as the grid lets a user leave them, are numbered apart.
            ws.Query("INSERT INTO PredefinedMerits (PredefinedOrder, Reason, MeritsIssued) VALUES (1, 'Homework', 2), (1, 'Tidy', 1), (1, 'Kind', 1)")
            Dim saved = "SELECT group_concat(PredefinedOrder || ' ' || Reason, '|') FROM (SELECT * FROM PredefinedMerits ORDER BY PredefinedOrder)"
            f = ws.OpenMain()
            Answer(Dialog(Of frmPredefinedMerits)(Sub(d)
                                                      d.btnNewItem.PerformClick()
                                                      d.bnClose.PerformClick()
                                                  End Sub))
            f.mnuPredefinedMerits.PerformClick()
            Assert.Equal("1 Homework|2 Tidy|3 Kind|4 New Merit", ws.Query(saved))

            ' Moving Homework last renumbers the new item, which needs its key from the first save.
            Answer(Dialog(Of frmPredefinedMerits)(Sub(d)
                                                      d.dgrdPredefinedMerits(0, 0) = 5
                                                      d.dgrdPredefinedMerits.CurrentRowIndex = 1
                                                      d.bnClose.PerformClick()
                                                  End Sub))
            f.mnuPredefinedMerits.PerformClick()
            Assert.Equal("1 Tidy|2 Kind|3 New Merit|4 Homework", ws.Query(saved))

            Answer(Dialog(Of frmSelectPredefined)(Sub(d)
                                                      d.lvwPredefinedMerits.Items(3).Selected = True
                                                      Raise(d.lvwPredefinedMerits, "OnClick")
                                                  End Sub))
            f.btnNewPredefined.PerformClick()
            Assert.Equal("New Merit=100", Listed(f.lvwMerits.Items))
            ws.CloseMain(f)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsOkSavesAndCancelUndoes()
        Using ws As New MeritKeeperWorkspace
            ws.Query("UPDATE Settings SET AskBackup = 0")
            ws.Merit(ws.Student("Jane", "Doe"), "2026-01-05", "Kind", 2)
            Dim al = ws.Student("Al", "Zed")
            ws.Merit(al, "2026-01-05", "Tidy", 3)
            ws.Merit(al, "2026-01-06", "Help", 4, printed:=True)
            Dim f = ws.OpenMain()
            Dim shown As New List(Of Object)
            Answer(Dialog(Of frmSettings)(Sub(d)
                                              shown.AddRange({d.cboStudentDisplay.Text, d.cboDoubleClick.Text, d.rdoAutoBackup.Checked})
                                              d.chkCreateBackup.Checked = False
                                              d.chkCreateBackup.Checked = True
                                              shown.Add(d.rdoAutoBackup.Checked)
                                              d.txtSchoolName.Text = "Hill"
                                              d.cboStudentDisplay.SelectedItem = "Jane Doe"
                                              d.cboDoubleClick.SelectedItem = "View all merits"
                                              d.rdoAskBackup.Checked = True
                                              d.btnOK.PerformClick()
                                          End Sub))
            f.mnuSettings.PerformClick()
            Assert.Equal(New Object() {"Doe, Jane", "New entry", True, True}, shown.ToArray())
            Assert.Equal("Jane Doe|Al Zed", Names(f))
            Assert.Equal("Hill|Jane Doe|View all merits|1|1", ws.Query("SELECT SchoolName || '|' || StudentDisplay || '|' || DoubleClick || '|' || CreateBackup || '|' || AskBackup FROM Settings"))

            Answer(Dialog(Of frmSettings)(Sub(d)
                                              d.txtSchoolName.Text = "Dale"
                                              d.cboStudentDisplay.SelectedItem = "Doe, Jane"
                                              d.btnCancel.PerformClick()
                                          End Sub))
            f.mnuSettings.PerformClick()
            Assert.Equal("Jane Doe|Al Zed", Names(f))

            Assert.Equal("Jane Doe=2|Al Zed=7", Totals(f))

            ' A double-click on a student now views all their merits.
            Pick(f, "Al Zed")
            Dim total As String = Nothing
            Answer(Dialog(Of frmViewAll)(Sub(d)
                                             total = d.lblTotalMerits.Text
                                             d.Close()
                                         End Sub))
            Raise(f.lstStudents, "OnDoubleClick")
            Assert.Equal("7", total)
            ws.CloseMain(f)
            Assert.Equal("Hill", ws.Query("SELECT SchoolName FROM Settings"))
        End Using
    End Sub

    <Fact>
    Public Sub ViewAllByDateAndTotals()
        Using ws As New MeritKeeperWorkspace
            Dim al = ws.Student("Al", "Zed")
            ws.Merit(al, "2026-01-05", "Kind", 2)
            ws.Merit(al, "2026-01-20", "Tidy", 3, printed:=True)
            ws.Merit(al, Today.ToString("yyyy-MM-dd"), "Now", 1)
            ws.Merit(ws.Student("Bo", "Yi"), "2026-01-06", "Help", 4)
            Dim f = ws.OpenMain()
            Pick(f, "Zed, Al")
            Dim seen As String = Nothing
            Answer(Dialog(Of frmViewAll)(Sub(d)
                                             seen = Listed(d.lvwMerits.Items) & " total " & d.lblTotalMerits.Text
                                             d.Close()
                                         End Sub))
            f.mnuAllMerits.PerformClick()
            Assert.Equal("Kind=2|Tidy=3|Now=1 total 6", seen)

            Answer(Dialog(Of frmViewByDate)(Sub(d)
                                                seen = Listed(d.lvwMerits.Items) & "; "
                                                d.calMerits.SelectionRange = New SelectionRange(#1/1/2026#, #1/10/2026#)
                                                seen &= d.calMerits.BoldedDates.Length & " bold, " & Listed(d.lvwMerits.Items)
                                                d.Close()
                                            End Sub))
            f.mnuMeritsByDate.PerformClick()
            Assert.Equal("Now=1; 3 bold, Kind=2", seen)

            Assert.Equal("Yi, Bo=4|Zed, Al=6", Totals(f))
            ws.CloseMain(f)
        End Using
    End Sub

    <Fact>
    Public Sub PrintShowsTheChosenStudentsUnprintedMeritsAndMarksThemPrinted()
        Using ws As New MeritKeeperWorkspace
            Dim al = ws.Student("Al", "Zed")
            ws.Merit(al, "2026-01-05", "Kind", 2)
            ws.Merit(al, "2026-01-04", "Old", 1, printed:=True)
            ws.Merit(ws.Student("Bo", "Yi"), "2026-01-06", "Help", 4)
            ws.Student("Cy", "Xu")
            Dim f = ws.OpenMain()
            Dim listed As String = Nothing, checks As New List(Of Integer), sheet As String = Nothing
            Answer(Dialog(Of frmSelectToPrint)(Sub(d)
                                                   listed = String.Join("|", d.lstStudents.Items.Cast(Of Object))
                                                   For Each b In {d.btnClearSelection, d.btnInvertSelection, d.btnInvertSelection, d.btnSelectAll}
                                                       b.PerformClick()
                                                       checks.Add(d.lstStudents.CheckedItems.Count)
                                                   Next
                                                   d.lstStudents.SetItemChecked(d.lstStudents.Items.IndexOf("Yi, Bo"), False)
                                                   d.btnPrint.PerformClick()
                                               End Sub),
                   Dialog(Of frmPrintSheet)(Sub(p)
                                                sheet = String.Join("|", p.datMerits.Merits.Select().Select(Function(r) r("Reason")))
                                                p.Close()
                                            End Sub),
                   Press("Yes"))
            f.mnuPrint.PerformClick()
            Assert.Equal("Yi, Bo|Zed, Al", listed)
            Assert.Equal({0, 2, 0, 2}, checks)
            Assert.Equal("Kind", sheet)
            ws.CloseMain(f)
            Assert.Equal("Help", ws.Query("SELECT group_concat(Reason) FROM Merits WHERE MeritsPrinted = 0"))
        End Using
    End Sub

    <Fact>
    Public Sub MarkAsPrintedThenDeletePrintedAndInQueueMerits()
        Using ws As New MeritKeeperWorkspace
            Dim al = ws.Student("Al", "Zed")
            ws.Merit(al, "2026-01-05", "Kind", 2)
            ws.Merit(al, "2026-01-04", "Old", 1, printed:=True)
            Dim f = ws.OpenMain()
            Answer(Press("Yes"))
            f.mnuMarkAsPrinted.PerformClick()
            Assert.Equal(0, f.lvwMerits.Items.Count)
            ' The delete also writes a new student's new entry, which needs its student saved first.
            Answer(TypeName("Bo", "Yi"))
            f.mnuNewStudent.PerformClick()
            Answer(Entry("Saved", 1))
            f.btnNewEntry.PerformClick()
            Answer(Press("Yes"))
            f.mnuDeletePrintedMerits.PerformClick()
            Assert.Equal("Yi Saved", ws.Query("SELECT group_concat(IFNULL(LastName, '?') || ' ' || Reason) FROM Merits LEFT JOIN Students USING (StudentID)"))

            Answer(Entry("Fresh", 1))
            f.btnNewEntry.PerformClick()
            Answer(Press("Yes"))
            f.mnuDeleteUnprintedMerits.PerformClick()
            Assert.Equal(0, f.lvwMerits.Items.Count)
            ws.CloseMain(f)
            Assert.Equal(0L, ws.Query("SELECT COUNT(*) FROM Merits"))
        End Using
    End Sub

    <Fact>
    Public Sub BackupAndRestoreFromTheMenu()
        Using ws As New MeritKeeperWorkspace
            ws.Student("Al", "Zed")
            Dim f = ws.OpenMain()
            Answer(ChooseFile(Path.Combine(ws.Folder, "Saved")), Expect(Of BackupCreator.frmBackupComplete)())
            f.mnuBackup.PerformClick()
            Assert.True(File.Exists(Path.Combine(ws.Folder, "Saved.mdb")))

            Answer(TypeName("Bo", "Yi"))
            f.mnuNewStudent.PerformClick()
            Save(f)
            Answer(ChooseFile(Path.Combine(ws.Folder, "Saved.mdb")), Press("OK"))
            f.mnuRestore.PerformClick()
            Assert.Contains("restored successfully", Seen(1))
            Assert.Equal("Zed, Al", Names(f))
            ws.CloseMain(f)
            Assert.Equal(1L, ws.Query("SELECT COUNT(*) FROM Students"))
        End Using
    End Sub

    <Fact>
    Public Sub ExitCompactsThenBacksUpAsSettingsSay()
        Using ws As New MeritKeeperWorkspace
            ws.Query("WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 2000) INSERT INTO Students (FirstName, LastName) SELECT hex(randomblob(50)), 'X' FROM n; DELETE FROM Students")
            Assert.NotEqual(0L, ws.Query("PRAGMA freelist_count"))
            ws.Student("Al", "Zed")
            Dim f = ws.OpenMain()
            Answer(Press("Cancel"))
            f.Close()
            Assert.True(f.Visible)

            Answer(Press("Backup and exit"), ChooseFile(Path.Combine(ws.Folder, "OnExit")), Expect(Of BackupCreator.frmBackupComplete)())
            f.Close()
            Assert.True(f.IsDisposed)
            Assert.Equal(0L, ws.Query("PRAGMA freelist_count"))
            Assert.False(File.Exists("Merits2.mdb"))
            Assert.True(File.Exists(Path.Combine(ws.Folder, "OnExit.mdb")))

            ws.Query("UPDATE Settings SET AskBackup = 0")
            f = ws.OpenMain()
            Answer(ChooseFile(Path.Combine(ws.Folder, "Unasked")), Expect(Of BackupCreator.frmBackupComplete)())
            f.Close()
            Assert.True(File.Exists(Path.Combine(ws.Folder, "Unasked.mdb")))

            ' Without backups only the compaction runs; a Merits2.mdb that cannot be removed makes
            ' it fail harmlessly, with its message.
            ws.Query("UPDATE Settings SET CreateBackup = 0")
            Directory.CreateDirectory("Merits2.mdb")
            f = ws.OpenMain()
            Answer(Press("OK"))
            f.Close()
            Assert.StartsWith("MessageBoxForm: Compact Error", Seen.Single())
            Assert.Equal("Zed", ws.Query("SELECT LastName FROM Students"))
        End Using
    End Sub

    <Fact>
    Public Sub ASaveThatCannotOpenTheDatabaseShowsTheConnectionError()
        Using ws As New MeritKeeperWorkspace
            ws.Student("Al", "Zed")
            Dim f = ws.OpenMain()
            Save(f)
            File.Move("Merits.mdb", "Away.mdb")
            Answer(Press("Try connecting again"),
                   Sub(d)
                       File.Move("Away.mdb", "Merits.mdb")
                       Press("Try connecting again")(d)
                   End Sub,
                   Press("Cancel"))
            f.mnuPrint.PerformClick()
            Assert.StartsWith("frmDatabaseConnectionError", Seen(0))
            Assert.StartsWith("frmDatabaseConnectionError", Seen(1))
            Assert.StartsWith("frmSelectToPrint", Seen(2))

            File.Move("Merits.mdb", "Away.mdb")
            Answer(Press("Continue without connecting"), Press("Cancel"))
            f.mnuPrint.PerformClick()
            Assert.StartsWith("frmSelectToPrint", Seen(1))
            File.Move("Away.mdb", "Merits.mdb")
            ws.CloseMain(f)
        End Using
    End Sub

    <Fact>
    Public Sub HelpAndZentaDorMenus()
        Using ws As New MeritKeeperWorkspace
            Dim f = ws.OpenMain()
            Dim version As String = Nothing
            Answer(Dialog(Of frmAbout)(Sub(d)
                                           version = d.lblVersion.Text
                                           Raise(d.lblClose, "OnLinkClicked")
                                       End Sub))
            f.mnuAbout.PerformClick()
            Assert.Equal("Version 1.0.0", version)

            ' Mono here hands no file or page to a system opener, so both take their error message.
            Answer(Press("OK"))
            f.mnuUserGuide.PerformClick()
            Assert.Contains("Error loading help files", Seen.Single())
            Answer(Press("OK"))
            f.mnuCheckForUpdates.PerformClick()
            Assert.Contains("Win32Exception", Seen.Single())

            Answer(Dialog(Of RegistrationWizard.frmRegistrationWizard)(Sub(w)
                                                                           w.txtContactPerson.Text = "Ann Lee"
                                                                           w.rdoEmailRegistration.Checked = True
                                                                           w.btnFinish.PerformClick()
                                                                       End Sub), Press("OK"))
            f.mnuRegister.PerformClick()
            Assert.Equal("1", Registry.LocalMachine.OpenSubKey("Software\ZentaDor Software\Merit Keeper").GetValue("RegistrationComplete"))

            Dim contact As String = Nothing
            Answer(Dialog(Of RegistrationWizard.frmUpdateForm)(Sub(u)
                                                                   contact = u.txtContactPerson.Text
                                                                   u.btnCancel.PerformClick()
                                                               End Sub))
            f.mnuUpdateInformation.PerformClick()
            Assert.Equal("Ann Lee", contact)

            f.mnuSubmitSuggestion.PerformClick()
            Assert.Equal("Ann Lee", Application.OpenForms.OfType(Of NorleTra.frmSuggestion)().Single().txtAuthor.Text)
            f.mnuSubmitErrorReport.PerformClick()
            Assert.Equal("Merit Keeper", Application.OpenForms.OfType(Of NorleTra.frmErrorReport)().Single().lblProduct.Text)
            ws.CloseMain(f)
        End Using
    End Sub
End Class
