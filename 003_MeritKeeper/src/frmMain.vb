' Main window of a merit-tracking program. It keeps students, their merit entries, predefined
' merits and a one-row settings table in memory, loaded from a Jet database at startup and written
' back at several save points. The student list box is rebuilt from the students table and also
' serves as the lookup key: the selected text is matched back to a row by rebuilding each row's
' display name under the StudentDisplay setting, so list text and setting must agree. Changing the
' selection refills the merit list with that student's unprinted merits, and many handlers clear
' and reset the selection to force that refill. Students and merits are saved on close and before
' printing, and other tables are saved in their own dialog handlers; closing then runs
' CompactDatabase and, depending on the settings, a backup.
Imports System.IO

Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Aliases for the typed dataset's tables, set in LoadDataset. Every handler reads and writes
    ''' the data through these fields, and the same table objects are handed to the child dialogs,
    ''' so edits made there land here directly.
    ''' </summary>
    Dim tblStudents As DataTable
    Dim tblMerits As DataTable
    Dim tblPredefinedMerits As DataTable
    ''' <summary>
    ''' Only row 0 of this table is ever read. Every settings lookup assumes that row exists once
    ''' loading has finished.
    ''' </summary>
    Dim tblSettings As DataTable

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

    Dim cmdGetIdentity As OleDb.OleDbCommand

    ''' <summary>
    ''' Built when the form is constructed, with the working directory as it is at that moment.
    ''' </summary>
    Dim MeritKeeperBackup As New BackupCreator.Backup("Merit Keeper", "Merits.mdb", "mdb", Directory.GetCurrentDirectory)

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The data source is a bare file name, so the database that opens is the one in the
        ' process's working directory. The string is set before LoadDataset, which is the first
        ' code to open the connection.
        conMerits.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & _
                                    ";User ID=Admin;Data Source=Merits.mdb;Mode=Share Deny None;Extended " & _
                                    "Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";" & _
                                    "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking" & _
                                    " Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;" & _
                                    "Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;" & _
                                    "Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;" & _
                                    "Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
        ' The order matters: the tables must be filled before LoadStudents reads the settings row,
        ' and cmdGetIdentity must exist before any adapter update can raise RowUpdated.
        LoadDataset()
        cmdGetIdentity = New OleDb.OleDbCommand("SELECT @@IDENTITY", conMerits)
        ' New students, merits and predefined merits get their key written back, so they can be
        ' changed again after a save.
        AddHandler adpStudents.RowUpdated, AddressOf adpRowUpdated
        AddHandler adpMerits.RowUpdated, AddressOf adpRowUpdated
        AddHandler adpPredefinedMerits.RowUpdated, AddressOf adpRowUpdated
        ' Selecting index 0 raises SelectedIndexChanged, which fills the merit list for the first
        ' student. An empty list leaves both lists blank.
        LoadStudents()
        If lstStudents.Items.Count > 0 Then
            lstStudents.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' After an INSERT, reads the AutoNumber just assigned and stores it in the row's key.
    ''' AcceptChanges then marks the row unchanged so it is not inserted again. Other statements and
    ''' failed or skipped rows are left alone.
    ''' </summary>
    Private Sub adpRowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            ' PrimaryKey(0) assumes each hooked table has a single integer AutoNumber key column.
            ' The query runs while the adapter still has the connection open for this update. The
            ' settings adapter is not hooked, so settings rows never get a key written back.
            e.Row(e.Row.Table.PrimaryKey(0)) = CType(cmdGetIdentity.ExecuteScalar(), Integer)
            e.Row.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Both the button and the menu item end here, and closing always passes through
    ''' frmMain_Closing.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click, mnuExit.Click
        Me.Close()
    End Sub

    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Saving comes before any choice. Even when the exit dialog cancels the close, students
        ' and merits are already written.
        SaveAll()
        ' The connection is closed before CompactDatabase or Backup runs, so the open session does
        ' not hold the database file.
        conMerits.Close()

        ' Outcomes: CreateBackup False runs CompactDatabase only. CreateBackup True with AskBackup
        ' False runs CompactDatabase and then Backup. With AskBackup True the dialog decides: Yes
        ' runs both, No runs CompactDatabase only, and any other result cancels the close so the
        ' window stays open.
        If CType(tblSettings.Rows(0)("CreateBackup"), Boolean) Then
            If Not CType(tblSettings.Rows(0)("AskBackup"), Boolean) Then
                CompactDatabase()
                Backup()
            Else
                Dim mnuExit As New frmExitMenu
                Select Case mnuExit.ShowDialog
                    Case Windows.Forms.DialogResult.Yes
                        CompactDatabase()
                        Backup()
                    Case Windows.Forms.DialogResult.No
                        CompactDatabase()
                    Case Else
                        e.Cancel = True
                End Select
            End If
        Else
            CompactDatabase()
        End If
    End Sub

#Region " Load/Save "

    ''' <summary>
    ''' Points the fields at the typed dataset's tables, then fills them. The connection is opened
    ''' here explicitly for the four fills and closed after them, so the database file is not held
    ''' open while a backup copies it or a restore replaces it.
    ''' </summary>
    Private Sub LoadDataset()
            With Me.datMerits
                tblStudents = .Students
                tblMerits = .Merits
                tblPredefinedMerits = .PredefinedMerits
                tblSettings = .Settings
            End With
        Try
            ' DataAdapter.Fill leaves a connection it finds open still open. Opening it once here
            ' lets all four fills share one session instead of each opening and closing it.
            If conMerits.State <> ConnectionState.Open Then
                conMerits.Open()
            End If
            ' Students are filled before merits, so each merit's parent row is already present
            ' when the StudentsMerits relation links it.
            adpStudents.Fill(tblStudents)
            adpMerits.Fill(tblMerits)
            adpPredefinedMerits.Fill(tblPredefinedMerits)
            adpSettings.Fill(tblSettings)
            conMerits.Close()
        Catch Exc As Exception
            MessageBox.Show("The Merits program encountered an error:" & ControlChars.Cr & ControlChars.Cr & Exc.ToString, "Access Denied", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            ' Any load failure ends the program rather than running with empty tables. The form is
            ' disposed first, so that ending does not finalize it with the message box it owned.
            Me.Dispose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch. The default DataView shows current rows only, so rows marked
    ''' deleted drop out. The sort is always by last name and then first name, whatever the display
    ''' format, so first-name-first names are still ordered by surname.
    ''' </summary>
    Private Sub LoadStudents()
        lstStudents.Items.Clear()
        Dim x As Integer
        Dim view As New DataView(tblStudents)
        view.Sort = "LastName, FirstName"
        For x = 0 To view.Count - 1
            ' A student with FirstName "Sam" and LastName "Ray" is listed as "Ray, Sam" under
            ' "Doe, Jane". Any other setting value gives "Sam Ray".
            If tblSettings.Rows(0)("StudentDisplay").ToString = "Doe, Jane" Then
                lstStudents.Items.Add(view.Item(x)("LastName").ToString & ", " & view.Item(x)("FirstName").ToString)
            Else
                lstStudents.Items.Add(view.Item(x)("FirstName").ToString & " " & view.Item(x)("LastName").ToString)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sends only students and merits. Predefined merits and settings are saved in their own menu
    ''' handlers.
    ''' </summary>
    Private Sub SaveAll()

        Try
            ' One open session is held across all six Update calls, so each insert and its
            ' @@IDENTITY read in adpRowUpdated happen on the same connection.
            If conMerits.State <> ConnectionState.Open Then
                conMerits.Open()
            End If
        Catch Err As Exception
            Dim frmError As New frmDatabaseConnectionError(Err.ToString)
            ' Retry repeats the whole save recursively. Any other result carries on to the Update
            ' calls below.
            If frmError.ShowDialog = Windows.Forms.DialogResult.Retry Then
                SaveAll()
            End If
        End Try

        ' Select with a row-state filter returns an array of rows in that state, which lets the
        ' save control the order. Added students go first, so adpRowUpdated writes their
        ' AutoNumber keys before the added merits are sent. Modified rows follow. Deletes remove
        ' merits before students, so child rows leave before their parents.
        adpStudents.Update(tblStudents.Select("", "", DataViewRowState.Added))
        adpMerits.Update(tblMerits.Select("", "", DataViewRowState.Added))
        adpStudents.Update(tblStudents.Select("", "", DataViewRowState.ModifiedCurrent))
        adpMerits.Update(tblMerits.Select("", "", DataViewRowState.ModifiedCurrent))
        adpMerits.Update(tblMerits.Select("", "", DataViewRowState.Deleted))
        adpStudents.Update(tblStudents.Select("", "", DataViewRowState.Deleted))
        ' Update opens and closes a closed connection by itself, so the state is checked here
        ' rather than assuming the Open above succeeded.
        If conMerits.State = ConnectionState.Open Then
            conMerits.Close()
        End If
    End Sub

    Private Sub Backup()
        MeritKeeperBackup.CreateBackup()
    End Sub

    Private Sub Restore()
        ' Only a successful restore reloads the tables and the list.
        If MeritKeeperBackup.RestoreBackup() Then
            ' Emptied first, so rows that the restored file lacks do not stay behind.
            datMerits.Clear()
            LoadDataset()
            LoadStudents()
            If lstStudents.Items.Count > 0 Then
                lstStudents.SelectedIndex = 0
            End If
            MessageBox.Show("The database was restored successfully.", "Merits")
        End If
    End Sub

#End Region

#Region " Merit Entry's "


    ''' <summary>
    ''' The merit list is cleared on every selection change. With no student or several students
    ''' selected it stays empty, so the ten-entry check in the new-entry buttons never blocks a
    ''' group entry.
    ''' </summary>
    Private Sub lstStudents_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstStudents.SelectedIndexChanged
        Dim CurItem As ListViewItem

        lvwMerits.Items.Clear()

        If lstStudents.SelectedItems.Count = 1 Then
            For Each Row As DataRow In CurStudentRow.GetChildRows("StudentsMerits")
                ' Reading a field of a row marked deleted throws, so such child rows are skipped
                ' before any field is touched.
                If Row.RowState <> DataRowState.Deleted And Row.RowState <> DataRowState.Detached Then
                    If Not CType(Row("MeritsPrinted"), Boolean) Then
                        ' Column layout is ID, date, reason, merits issued. btnEditEntry and
                        ' btnDeleteEntry parse the ID text back with CInt and call Rows.Find on
                        ' the primary key, and editing reads the reason and count back from
                        ' sub-items 2 and 3.
                        CurItem = New ListViewItem(Row("MeritID").ToString)
                        ' The year is not shown. Editing reads the date from the row itself.
                        CurItem.SubItems.Add(Format(CType(Row("DateIssued"), Date), "MMM dd"))
                        CurItem.SubItems.Add(Row("Reason").ToString)
                        CurItem.SubItems.Add(Row("MeritsIssued").ToString)
                        lvwMerits.Items.Add(CurItem)
                    End If
                End If
            Next
            ' The new-entry buttons refuse when ten or more entries are listed.
            If lvwMerits.Items.Count >= 10 Then
                lblListFull.Show()
            Else
                lblListFull.Hide()
            End If
        Else
            lblListFull.Hide()
        End If
    End Sub

    Private Sub lstStudents_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstStudents.DoubleClick
        ' The action is chosen by the exact setting text. A value matching none of the five cases
        ' makes a double-click do nothing. PerformClick runs the chosen handler as if it had been
        ' clicked.
        Select Case tblSettings.Rows(0)("DoubleClick").ToString
            Case "New entry"
                btnNewEntry.PerformClick()
            Case "New predefined entry"
                btnNewPredefined.PerformClick()
            Case "View all merits"
                mnuAllMerits.PerformClick()
            Case "View merits by date"
                mnuMeritsByDate.PerformClick()
            Case "Rename student"
                mnuRenameStudent.PerformClick()
        End Select
    End Sub

#End Region

#Region " Merit Entry Functions "


    ''' <summary>
    ''' Finds the row behind the list's selected text with a linear scan, rebuilding each row's
    ''' display name the same way LoadStudents builds it, and returns the first match or Nothing.
    ''' SelectedItem must not be Nothing, and with several students selected it is the first
    ''' selected one. Callers often call this several times in a row, and each call scans the table
    ''' again.
    ''' </summary>
    Private Function CurStudentRow() As DataRow
        Dim CurrentStudent As DataRow
        Dim tempSetting As String

        For Each CurrentStudent In tblStudents.Rows
            ' Fields of deleted rows cannot be read, so those rows are passed over before their
            ' names are compared.
            If CurrentStudent.RowState = DataRowState.Deleted Or CurrentStudent.RowState = DataRowState.Detached Then
                'Do nothing. Continue processing
            Else
                tempSetting = tblSettings.Rows(0)("StudentDisplay").ToString
                If tempSetting = "Doe, Jane" Then
                    If lstStudents.SelectedItem.ToString = CurrentStudent("LastName").ToString & ", " & CurrentStudent("FirstName").ToString Then
                        Return CurrentStudent
                    End If
                Else
                    If tempSetting = "Jane Doe" Then
                        If lstStudents.SelectedItem.ToString = CurrentStudent("FirstName").ToString & " " & CurrentStudent("LastName").ToString Then
                            Return CurrentStudent
                        End If
                    End If
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Matches names the same way CurStudentRow does, but against the list item passed in rather
    ''' than the current selection. This lets a group entry resolve every selected name to its
    ''' StudentID.
    ''' </summary>
    Private Function CurStudentID(ByVal curitem As Object) As Integer
        Dim CurrentStudent As DataRow
        Dim tempSetting As String

        For Each CurrentStudent In tblStudents.Rows
            If CurrentStudent.RowState = DataRowState.Deleted Or CurrentStudent.RowState = DataRowState.Detached Then
                'Do nothing. Continue processing
            Else
                tempSetting = tblSettings.Rows(0)("StudentDisplay").ToString
                If tempSetting = "Doe, Jane" Then
                    If curitem.ToString = CurrentStudent("LastName").ToString & ", " & CurrentStudent("FirstName").ToString Then
                        Return CurrentStudent("StudentID")
                    End If
                Else
                    If tempSetting = "Jane Doe" Then
                        If curitem.ToString = CurrentStudent("FirstName").ToString & " " & CurrentStudent("LastName").ToString Then
                            Return CurrentStudent("StudentID")
                        End If
                    End If
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Printed = True deletes printed merits; False deletes unprinted ones. The rows are walked from
    ''' a copy, since deleting a merit not yet saved removes it from the table.
    ''' </summary>
    Private Sub DeleteMerits(ByVal Printed As Boolean)
        Dim CurrentMeritEntry As DataRow
        ' Select() returns a separate array of rows, so rows removed from the table during the
        ' loop do not disturb the iteration.
        For Each CurrentMeritEntry In tblMerits.Select()
            If CurrentMeritEntry.RowState <> DataRowState.Deleted And CurrentMeritEntry.RowState <> DataRowState.Detached Then
                If Printed = False Then
                    If Not CType(CurrentMeritEntry("MeritsPrinted"), Boolean) Then
                        CurrentMeritEntry.Delete()
                    End If
                Else
                    If CType(CurrentMeritEntry("MeritsPrinted"), Boolean) Then
                        CurrentMeritEntry.Delete()
                    End If
                End If

            End If
        Next
        If datMerits.HasChanges Then
            ' Update on the whole table also sends any pending merit inserts and edits, not only
            ' these deletes, so new students are inserted first, as in SaveAll. HasChanges covers
            ' the whole dataset, so student changes alone also trigger it.
            adpStudents.Update(tblStudents.Select("", "", DataViewRowState.Added))
            adpMerits.Update(tblMerits)
        End If
        ' Clearing the index first guarantees that SelectedIndexChanged fires, so the merit list
        ' is refilled even when index 0 was already selected.
        lstStudents.SelectedIndex = -1
        If lstStudents.Items.Count > 0 Then
            lstStudents.SelectedIndex = 0
        End If
    End Sub

#End Region

#Region " Merit Entry Controls "

    ''' <summary>
    ''' Incremental search that selects the first list item whose start matches the typed text,
    ''' ignoring case. Typing "ra" selects "Ray, Sam" because both prefixes upper-case to "RA".
    ''' Empty text has length 0 and matches every item, so the first item is selected. Items shorter
    ''' than the typed text are skipped. Clearing the selection first also collapses any
    ''' multi-selection.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Dim CurrentListItem As Object
        Dim CurrentSearchLength As Integer
        lstStudents.SelectedIndex = -1
        CurrentSearchLength = txtSearch.Text.Length()
        For Each CurrentListItem In lstStudents.Items
            If CurrentSearchLength <= CurrentListItem.ToString.Length() Then
                If CurrentListItem.ToString.Substring(0, CurrentSearchLength).ToUpper = txtSearch.Text.Substring(0, CurrentSearchLength).ToUpper Then
                    lstStudents.SelectedItem = CurrentListItem.ToString
                    Exit For
                End If
            End If
        Next
    End Sub

    Private Sub mnuNewStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewStudent.Click
        Dim frmNewName As New frmStudentName
        Dim NewRow As DataRow
        Dim CurName As String
        With frmNewName
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The duplicate check compares formatted display text, so the name is built in the
                ' same format as the list. Two students with the same first and last names cannot
                ' both be added.
                If tblSettings.Rows(0)("StudentDisplay").ToString = "Doe, Jane" Then
                    CurName = .txtLastName.Text & ", " & .txtFirstName.Text
                Else
                    CurName = .txtFirstName.Text & " " & .txtLastName.Text
                End If
                If lstStudents.Items.Contains(CurName) Then
                    MessageBox.Show("This name already exists!", "Name Exists", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                    ' On a duplicate the handler runs itself again, which opens a fresh, empty
                    ' dialog.
                    Me.mnuNewStudent.PerformClick()
                Else
                    NewRow = tblStudents.NewRow
                    NewRow("FirstName") = .txtFirstName.Text
                    NewRow("LastName") = .txtLastName.Text
                    ' The row gets its database key only when SaveAll inserts it and adpRowUpdated
                    ' writes the AutoNumber back.
                    tblStudents.Rows.Add(NewRow)
                    ' Rebuilding keeps the list sorted. Selecting the new name then fires
                    ' SelectedIndexChanged, which shows the new student's (empty) merit list.
                    LoadStudents()
                    lstStudents.SelectedItem = CurName
                End If
            End If
        End With
    End Sub

    Private Sub mnuRenameStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRenameStudent.Click
        If lstStudents.SelectedItems.Count = 1 Then
            Dim frmChangeName As New frmStudentName
            Dim curname As String
            With frmChangeName
                ' The dialog is pre-filled from the current row while the list still holds the old
                ' name, because CurStudentRow finds the row by that text.
                .Text = "Rename " & CurStudentRow()("FirstName").ToString & " " & CurStudentRow()("LastName").ToString
                .txtFirstName.Text = CurStudentRow()("FirstName").ToString
                .txtLastName.Text = CurStudentRow()("LastName").ToString
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    If tblSettings.Rows(0)("StudentDisplay").ToString = "Doe, Jane" Then
                        curname = .txtLastName.Text & ", " & .txtFirstName.Text
                    Else
                        curname = .txtFirstName.Text & " " & .txtLastName.Text
                    End If
                    ' The student's own name, kept unchanged, is no duplicate.
                    If lstStudents.Items.Contains(curname) And curname <> lstStudents.SelectedItem.ToString Then
                        MessageBox.Show("This name already exists!", "Name Exists", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                        Me.mnuRenameStudent.PerformClick()
                    Else
                        ' The row is fetched before its names change. After the assignments below,
                        ' the old list text would no longer match it.
                        Dim row As DataRow = CurStudentRow()
                        Dim x As Integer
                        row("FirstName") = .txtFirstName.Text
                        row("LastName") = .txtLastName.Text
                        x = lstStudents.SelectedIndex
                        ' The item is replaced in place rather than rebuilt with LoadStudents, so
                        ' the list is not re-sorted until the next rebuild. Setting SelectedIndex
                        ' again refreshes the merit list.
                        lstStudents.Items.RemoveAt(x)
                        lstStudents.Items.Insert(x, curname)
                        lstStudents.SelectedIndex = x
                    End If
                End If
            End With
        End If
    End Sub

    Private Sub mnuDeleteStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteStudent.Click
        Dim x As Integer
        If lstStudents.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        If MessageBox.Show("Are you sure you want to delete all" & ControlChars.Cr & _
                     "selected students' names and merit entries?", _
                        "Delete Student", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim CurItem As Object
            Dim CurrentStudent As DataRow
            Dim tempSetting As String
            ' Only table rows are deleted inside this loop, and the list box stays unchanged until
            ' LoadStudents, so iterating SelectedItems remains valid.
            For Each CurItem In lstStudents.SelectedItems
                For Each CurrentStudent In tblStudents.Rows
                    If CurrentStudent.RowState = DataRowState.Deleted Or CurrentStudent.RowState = DataRowState.Detached Then
                        'Do nothing. Continue processing
                    Else
                        tempSetting = tblSettings.Rows(0)("StudentDisplay").ToString
                        If tempSetting = "Doe, Jane" Then
                            If CurItem.ToString = CurrentStudent("LastName").ToString & ", " & CurrentStudent("FirstName").ToString Then
                                ' Deleting a row that was added but never saved removes it from
                                ' Rows. Leaving the inner loop right after Delete keeps the
                                ' enumeration from advancing over the changed collection. New and
                                ' rename both keep names unique, so the first match is the only
                                ' one.
                                CurrentStudent.Delete()
                                Exit For
                            End If
                        Else
                            If tempSetting = "Jane Doe" Then
                                If CurItem.ToString = CurrentStudent("FirstName").ToString & " " & CurrentStudent("LastName").ToString Then
                                    CurrentStudent.Delete()
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                Next
            Next
            LoadStudents()
            If lstStudents.Items.Count = 0 Then
                Exit Sub
            End If
            lstStudents.SelectedIndex = 0
        End If
    End Sub


    'Merit controls
    Private Sub btnNewEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewEntry.Click
        ' Adds one merit row per selected student, all with the same date, reason and count. The
        ' window title shows the name only when exactly one student is selected.
        Dim MeritForm As frmEntry
        If lstStudents.SelectedItems.Count = 0 Then Exit Sub
        If lvwMerits.Items.Count < 10 Then  'Make sure there are fewer than 10 existing entries for student
            MeritForm = New frmEntry
            With MeritForm 'Set attributes
                If lstStudents.SelectedItems.Count = 1 Then
                    .Text = "New Entry for " & CurStudentRow()("FirstName").ToString & " " & _
                                CurStudentRow()("LastName").ToString
                Else
                    .Text = "New Group Entry"
                End If
                .dtpDateIssued.Value = Today
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim newrow As DataRow
                    Dim StudentList As ListBox.SelectedObjectCollection = lstStudents.SelectedItems
                    Dim SelectedItem As Object
                    For Each SelectedItem In StudentList
                        newrow = tblMerits.NewRow
                        newrow("StudentID") = CurStudentID(SelectedItem)
                        newrow("DateIssued") = .dtpDateIssued.Value
                        newrow("Reason") = .txtReason.Text
                        ' The numeric control's value is Decimal, so it is converted before it is
                        ' stored in the integer column.
                        newrow("MeritsIssued") = Convert.ToInt32(.numMerits.Value)
                        newrow("MeritsPrinted") = False
                        tblMerits.Rows.Add(newrow)
                    Next
                    ' Reselecting only the first selected name collapses a group selection back to
                    ' one student and refreshes the list. With "Ray, Sam" and "Lee, Ann" selected,
                    ' only the first of them in the list stays selected.
                    Dim curitem As String = lstStudents.SelectedItems(0).ToString
                    lstStudents.SelectedIndex = -1
                    lstStudents.SelectedItem = curitem
                End If
            End With
        End If
    End Sub

    Private Sub btnNewPredefined_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewPredefined.Click
        Dim MeritForm As frmSelectPredefined
        If lstStudents.SelectedItems.Count = 0 Then Exit Sub
        If lvwMerits.Items.Count < 10 Then
            MeritForm = New frmSelectPredefined
            With MeritForm
                If lstStudents.SelectedItems.Count = 1 Then
                    .Text = "New Entry for " & CurStudentRow()("FirstName").ToString & " " & _
                                            CurStudentRow()("LastName").ToString
                Else
                    .Text = "New Group Entry"
                End If
                ' The dialog receives the shared predefined table to choose from. Its Reason and
                ' Merits properties supply the new rows' values instead of the typed entry fields.
                .tblPredefinedMerits = tblPredefinedMerits
                .dtpDateIssued.Value = Today
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim newrow As DataRow
                    Dim StudentList As ListBox.SelectedObjectCollection = lstStudents.SelectedItems
                    Dim SelectedItem As Object
                    For Each SelectedItem In StudentList
                        newrow = tblMerits.NewRow
                        newrow("StudentID") = CurStudentID(SelectedItem)
                        newrow("DateIssued") = .dtpDateIssued.Value
                        newrow("Reason") = .Reason
                        newrow("MeritsIssued") = .Merits
                        newrow("MeritsPrinted") = False
                        tblMerits.Rows.Add(newrow)
                    Next
                    Dim curitem As String = lstStudents.SelectedItems(0).ToString
                    lstStudents.SelectedIndex = -1
                    lstStudents.SelectedItem = curitem
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Handles both the button and a double-click on the list, and only the first selected entry is
    ''' edited. The date comes from the row because the list omits the year, while reason and count
    ''' come from the list's sub-items, which LoadStudents' selection handler filled from the same
    ''' row.
    ''' </summary>
    Private Sub btnEditEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditEntry.Click, lvwMerits.DoubleClick
        If lvwMerits.SelectedItems.Count = 0 Then Exit Sub
        Dim curitem As ListViewItem = lvwMerits.SelectedItems(0)
        Dim curdatarow As DataRow = tblMerits.Rows.Find(CInt(curitem.Text))
        Dim entryform As New frmEntry
        Dim x As Integer
        With entryform
            .Text = "Edit Merit Entry"
            .dtpDateIssued.Value = CDate(curdatarow("DateIssued"))
            .txtReason.Text = curitem.SubItems(2).Text
            .numMerits.Value = CInt(curitem.SubItems(3).Text)
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                curdatarow("DateIssued") = .dtpDateIssued.Value
                curdatarow("Reason") = .txtReason.Text
                curdatarow("MeritsIssued") = Convert.ToInt32(.numMerits.Value)
                ' Resetting the index forces SelectedIndexChanged, so the edited values reappear
                ' in the list.
                x = lstStudents.SelectedIndex
                lstStudents.SelectedIndex = -1
                lstStudents.SelectedIndex = x
            End If
        End With
    End Sub

    Private Sub btnDeleteEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteEntry.Click
        If lvwMerits.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        If MessageBox.Show("Are you sure you want to delete the selected entry?", "Delete Entry", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim curitem As ListViewItem = lvwMerits.SelectedItems(0)
            Dim curdatarow As DataRow = tblMerits.Rows.Find(CInt(curitem.Text))
            ' The row is only marked for deletion here, or removed if it was never saved. SaveAll
            ' or a bulk delete sends the deletion later. The list item is removed directly, so no
            ' refill is needed.
            curdatarow.Delete()
            curitem.Remove()
            lblListFull.Hide()
        End If
    End Sub

#End Region

#Region " Main Menu "

    Private Sub mnuPredefinedMerits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPredefinedMerits.Click
        Dim predef As New frmPredefinedMerits
        With predef
            .tblPredefinedMerits = tblPredefinedMerits
            ' The dialog edits the shared table in place, and the table is saved as soon as it
            ' closes, whatever the dialog returns. New rows get their keys through adpRowUpdated.
            .ShowDialog()
            adpPredefinedMerits.Update(tblPredefinedMerits)
        End With
    End Sub

    Private Sub mnuDeletePrintedMerits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeletePrintedMerits.Click
        ' Button2 makes No the default answer for this irreversible bulk delete.
        If MessageBox.Show("Are you sure you want to delete all the printed merits from the database?" & ControlChars.Cr & "This operation cannot be undone!", "Delete Merits", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            DeleteMerits(True)
        End If
    End Sub

    Private Sub mnuDeleteUnprintedMerits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteUnprintedMerits.Click
        If MessageBox.Show("Are you sure you want to delete all the unprinted merits from the database?" & ControlChars.Cr & "This operation cannot be undone!", "Delete Merits", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            DeleteMerits(False)
        End If
    End Sub

    ''' <summary>
    ''' Marks every unprinted merit as printed in memory only. The change reaches the database at
    ''' the next SaveAll. After the refresh, every student's merit list is empty, since printed
    ''' merits are hidden.
    ''' </summary>
    Private Sub mnuMarkAsPrinted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMarkAsPrinted.Click
        If MessageBox.Show("Are you sure you want to mark all unprinted merits as printed?", "Mark as Printed", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim theMerit As DataRow
            With tblMerits
                For Each theMerit In .Rows
                    If theMerit.RowState <> DataRowState.Deleted And theMerit.RowState <> DataRowState.Detached Then
                        If Not CType(theMerit.Item("MeritsPrinted"), Boolean) Then
                            theMerit.Item("MeritsPrinted") = True
                        End If
                    End If
                Next
            End With
            lstStudents.SelectedIndex = -1
            If lstStudents.Items.Count > 0 Then
                lstStudents.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        ' Saving first writes all pending students and merits, with keys written back, before the
        ' print dialogs read the shared tables.
        SaveAll()
        Dim SelectMeritsForm As New frmSelectToPrint
        With SelectMeritsForm
            .tblMerits = tblMerits
            .tblStudents = tblStudents
            .StudentDisplay = tblSettings.Rows(0)("StudentDisplay").ToString
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim PrintSheets As New frmPrintSheet
                PrintSheets.CheckedItems = .lstStudents.CheckedItems
                PrintSheets.StudentDisplay = tblSettings.Rows(0)("StudentDisplay").ToString
                PrintSheets.ShowDialog()
                If MessageBox.Show("Do you want to remove the recently printed merits from the que?", "Mark as Printed", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim theMerit As DataRow
                    With tblMerits
                        For Each theMerit In .Rows
                            If theMerit.RowState <> DataRowState.Deleted And theMerit.RowState <> DataRowState.Detached Then
                                ' Each merit's parent student is rebuilt into display text and
                                ' compared with the names checked in the selection dialog.
                                ' Answering Yes therefore marks every live merit of each checked
                                ' student as printed.
                                Dim CurentStudent As DataRow = theMerit.GetParentRow("StudentsMerits")
                                Dim ThisItem As String
                                If tblSettings.Rows(0)("StudentDisplay").ToString = "Doe, Jane" Then
                                    ThisItem = CurentStudent("LastName").ToString & ", " & CurentStudent("FirstName").ToString
                                Else
                                    ThisItem = CurentStudent("FirstName").ToString & " " & CurentStudent("LastName").ToString
                                End If
                                If SelectMeritsForm.lstStudents.CheckedItems.Contains(ThisItem) Then
                                    theMerit.Item("MeritsPrinted") = True
                                End If
                            End If
                        Next
                    End With
                    lstStudents.SelectedIndex = -1
                    If lstStudents.Items.Count > 0 Then
                        lstStudents.SelectedIndex = 0
                    End If
                End If
            End If
        End With
    End Sub

    Private Sub mnuAllMerits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAllMerits.Click
        If lstStudents.SelectedItems.Count = 1 Then
            Dim ViewAllMeritsForm As New frmViewAll
            With ViewAllMeritsForm
                .Text = "All merits entries for " & CurStudentRow()("FirstName").ToString & " " & CurStudentRow()("LastName").ToString
                ' The child rows are passed on as they are, including printed merits, which the
                ' main list hides.
                .MeritRows = CurStudentRow.GetChildRows("StudentsMerits")
                .ShowDialog()
            End With
        End If
    End Sub

    Private Sub mnuMeritsByDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMeritsByDate.Click
        If lstStudents.SelectedItems.Count = 1 Then
            Dim ViewByDateForm As New frmViewByDate
            With ViewByDateForm
                .Text = "All merits entries for " & CurStudentRow()("FirstName").ToString & " " & CurStudentRow()("LastName").ToString
                .MeritRows = CurStudentRow.GetChildRows("StudentsMerits")
                .ShowDialog()
            End With
        End If
    End Sub

    Private Sub mnuViewMeritTotals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewMeritTotals.Click
        If tblStudents.Rows.Count > 0 Then
            Dim ViewMeritTotals As New frmMeritTotals
            With ViewMeritTotals
                .StudentDisplay = tblSettings.Rows(0)("StudentDisplay").ToString
                .tblStudents = tblStudents
                .tblMerits = tblMerits
                .ShowDialog()
            End With
        End If
    End Sub

    ''' <summary>
    ''' The settings dialog edits the shared row directly. OK saves it and rebuilds the list in the
    ''' possibly new display format. Cancel uses RejectChanges to undo every unsaved change to the
    ''' table; after a save, Update has already accepted the changes, so there is nothing left to
    ''' undo.
    ''' </summary>
    Private Sub mnuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings.Click
        Dim SettingsForm As New frmSettings
        With SettingsForm
            .tblSettings = tblSettings
            If SettingsForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                adpSettings.Update(tblSettings)
                LoadStudents()
                If lstStudents.Items.Count = 0 Then
                    Exit Sub
                End If
                lstStudents.SelectedIndex = 0
            Else
                tblSettings.RejectChanges()
            End If
        End With
    End Sub

    Private Sub mnuBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackup.Click
        Backup()
    End Sub

    Private Sub mnuRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRestore.Click
        Restore()
    End Sub

    Private Sub mnuUserGuide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUserGuide.Click
        Try
            ' The help path is built from the working directory, so the help folder must sit
            ' beside the database file. Any failure to start the file ends in the same message.
            Process.Start(Directory.GetCurrentDirectory() & "\Instructions\Contents.htm")
        Catch
            MessageBox.Show("Merit Keeper encountered an error while attempting to open the help files.  Be sure all the help files have been copied to the directory where the Merit Keeper database is located.", "Error loading help files", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim AboutFrom As New frmAbout()
        AboutFrom.ShowDialog()
    End Sub

    Private Sub mnuRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister.Click
        RegisterProgram()
    End Sub

    Private Sub mnuUpdateInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdateInformation.Click
        Dim InfoUpdate As New RegistrationWizard.InformationUpdate
        InfoUpdate.Update()
    End Sub

    Private Sub mnuSubmitSuggestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSubmitSuggestion.Click
        SubmitSuggestion("")
    End Sub

    Private Sub mnuSubmitErrorReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSubmitErrorReport.Click
        Dim ErrorReport As New NorleTra.ErrorReport("Merit Keeper", "")
        ErrorReport.Generate()
    End Sub

    Private Sub mnuCheckForUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCheckForUpdates.Click
        ' Process.Start hands the address to the shell's default handler. Any exception is shown
        ' in its full text.
        Try
            Process.Start("http://www.software.example/Software.html")
        Catch Err As Exception
            MsgBox(Err.ToString)
        End Try
    End Sub

#End Region

End Class
