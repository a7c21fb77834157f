<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.conMerits = New System.Data.OleDb.OleDbConnection
        Me.adpStudents = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.adpMerits = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.datMerits = New Merit_Keeper.datMerits
        Me.lstStudents = New System.Windows.Forms.ListBox
        Me.lvwMerits = New System.Windows.Forms.ListView
        Me.colMeritID = New System.Windows.Forms.ColumnHeader
        Me.colDate = New System.Windows.Forms.ColumnHeader
        Me.colReason = New System.Windows.Forms.ColumnHeader
        Me.colMerits = New System.Windows.Forms.ColumnHeader
        Me.btnNewEntry = New System.Windows.Forms.Button
        Me.btnEditEntry = New System.Windows.Forms.Button
        Me.btnDeleteEntry = New System.Windows.Forms.Button
        Me.mnuMain = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuNewStudent = New System.Windows.Forms.MenuItem
        Me.mnuRenameStudent = New System.Windows.Forms.MenuItem
        Me.mnuDeleteStudent = New System.Windows.Forms.MenuItem
        Me.Separator1 = New System.Windows.Forms.MenuItem
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.Separator6 = New System.Windows.Forms.MenuItem
        Me.mnuSettings = New System.Windows.Forms.MenuItem
        Me.mnuUtilities = New System.Windows.Forms.MenuItem
        Me.mnuBackup = New System.Windows.Forms.MenuItem
        Me.mnuRestore = New System.Windows.Forms.MenuItem
        Me.Separator2 = New System.Windows.Forms.MenuItem
        Me.mnuMarkAsPrinted = New System.Windows.Forms.MenuItem
        Me.mnuDeletePrintedMerits = New System.Windows.Forms.MenuItem
        Me.mnuDeleteUnprintedMerits = New System.Windows.Forms.MenuItem
        Me.Separator4 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuMerits = New System.Windows.Forms.MenuItem
        Me.mnuCurrentStudent = New System.Windows.Forms.MenuItem
        Me.mnuAllMerits = New System.Windows.Forms.MenuItem
        Me.mnuMeritsByDate = New System.Windows.Forms.MenuItem
        Me.mnuViewMeritTotals = New System.Windows.Forms.MenuItem
        Me.Separator3 = New System.Windows.Forms.MenuItem
        Me.mnuPredefinedMerits = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuUserGuide = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.btnNewPredefined = New System.Windows.Forms.Button
        Me.adpPredefinedMerits = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblListFull = New System.Windows.Forms.Label
        Me.adpSettings = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.lblSearch = New System.Windows.Forms.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.Separator5 = New System.Windows.Forms.MenuItem
        Me.mnuZentaDorSoftware = New System.Windows.Forms.MenuItem
        Me.mnuRegister = New System.Windows.Forms.MenuItem
        Me.mnuUpdateInformation = New System.Windows.Forms.MenuItem
        Me.Separator7 = New System.Windows.Forms.MenuItem
        Me.mnuSubmitSuggestion = New System.Windows.Forms.MenuItem
        Me.mnuSubmitErrorReport = New System.Windows.Forms.MenuItem
        Me.Separator8 = New System.Windows.Forms.MenuItem
        Me.mnuCheckForUpdates = New System.Windows.Forms.MenuItem
        CType(Me.datMerits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'conMerits
        '
        Me.conMerits.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=C:\Docum" & _
            "ents and Settings\Owner\My Documents\Visual Studio Projects\School Projects\Mer" & _
            "its\bin\Merits.mdb;Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System" & _
            " database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;J" & _
            "et OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial" & _
            " Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password=" & _
            """"";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OL" & _
            "EDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=" & _
            "False;Jet OLEDB:SFP=False"
        '
        'adpStudents
        '
        Me.adpStudents.DeleteCommand = Me.OleDbDeleteCommand1
        Me.adpStudents.InsertCommand = Me.OleDbInsertCommand1
        Me.adpStudents.SelectCommand = Me.OleDbSelectCommand1
        Me.adpStudents.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Students", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("StudentID", "StudentID"), New System.Data.Common.DataColumnMapping("FirstName", "FirstName"), New System.Data.Common.DataColumnMapping("LastName", "LastName")})})
        Me.adpStudents.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Students WHERE (StudentID = ?) AND (FirstName = ? OR ? IS NULL AND Fi" & _
            "rstName IS NULL) AND (LastName = ? OR ? IS NULL AND LastName IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.conMerits
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StudentID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FirstName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FirstName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LastName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LastName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Students(FirstName, LastName) VALUES (?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.conMerits
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("FirstName", System.Data.OleDb.OleDbType.VarWChar, 50, "FirstName"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LastName", System.Data.OleDb.OleDbType.VarWChar, 50, "LastName"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT StudentID, FirstName, LastName FROM Students"
        Me.OleDbSelectCommand1.Connection = Me.conMerits
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Students SET FirstName = ?, LastName = ? WHERE (StudentID = ?) AND (FirstNa" & _
            "me = ? OR ? IS NULL AND FirstName IS NULL) AND (LastName = ? OR ? IS NULL AND La" & _
            "stName IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.conMerits
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("FirstName", System.Data.OleDb.OleDbType.VarWChar, 50, "FirstName"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("LastName", System.Data.OleDb.OleDbType.VarWChar, 50, "LastName"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StudentID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FirstName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FirstName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LastName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LastName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastName", System.Data.DataRowVersion.Original, Nothing))
        '
        'adpMerits
        '
        Me.adpMerits.DeleteCommand = Me.OleDbDeleteCommand2
        Me.adpMerits.InsertCommand = Me.OleDbInsertCommand2
        Me.adpMerits.SelectCommand = Me.OleDbSelectCommand2
        Me.adpMerits.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Merits", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("DateIssued", "DateIssued"), New System.Data.Common.DataColumnMapping("MeritID", "MeritID"), New System.Data.Common.DataColumnMapping("MeritsIssued", "MeritsIssued"), New System.Data.Common.DataColumnMapping("MeritsPrinted", "MeritsPrinted"), New System.Data.Common.DataColumnMapping("Reason", "Reason"), New System.Data.Common.DataColumnMapping("StudentID", "StudentID")})})
        Me.adpMerits.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM Merits WHERE (MeritID = ?) AND (DateIssued = ? OR ? IS NULL AND Date" & _
            "Issued IS NULL) AND (MeritsPrinted = ?) AND (Reason = ? OR ? IS NULL AND Reason " & _
            "IS NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.conMerits
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_MeritID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "MeritID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateIssued", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateIssued", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateIssued1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateIssued", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_MeritsPrinted", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MeritsPrinted", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reason", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reason", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reason1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reason", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO Merits(DateIssued, MeritsIssued, MeritsPrinted, Reason, StudentID) VA" & _
            "LUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.conMerits
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DateIssued", System.Data.OleDb.OleDbType.DBDate, 0, "DateIssued"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("MeritsIssued", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "MeritsIssued", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("MeritsPrinted", System.Data.OleDb.OleDbType.[Boolean], 2, "MeritsPrinted"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reason", System.Data.OleDb.OleDbType.VarWChar, 20, "Reason"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StudentID", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT DateIssued, MeritID, MeritsIssued, MeritsPrinted, Reason, StudentID FROM M" & _
            "erits"
        Me.OleDbSelectCommand2.Connection = Me.conMerits
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE Merits SET DateIssued = ?, MeritsIssued = ?, MeritsPrinted = ?, Reason = " & _
            "?, StudentID = ? WHERE (MeritID = ?) AND (DateIssued = ? OR ? IS NULL AND DateIs" & _
            "sued IS NULL) AND (MeritsPrinted = ?) AND (Reason = ? OR ? IS NULL AND Reason IS" & _
            " NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.conMerits
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("DateIssued", System.Data.OleDb.OleDbType.DBDate, 0, "DateIssued"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("MeritsIssued", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "MeritsIssued", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("MeritsPrinted", System.Data.OleDb.OleDbType.[Boolean], 2, "MeritsPrinted"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reason", System.Data.OleDb.OleDbType.VarWChar, 20, "Reason"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StudentID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_MeritID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "MeritID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateIssued", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateIssued", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateIssued1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateIssued", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_MeritsPrinted", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MeritsPrinted", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reason", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reason", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reason1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reason", System.Data.DataRowVersion.Original, Nothing))
        '
        'datMerits
        '
        Me.datMerits.DataSetName = "datMerits"
        Me.datMerits.Locale = New System.Globalization.CultureInfo("en-US")
        Me.datMerits.Namespace = "http://www.tempuri.org/datMerits.xsd"
        '
        'lstStudents
        '
        Me.lstStudents.ItemHeight = 16
        Me.lstStudents.Location = New System.Drawing.Point(12, 16)
        Me.lstStudents.Name = "lstStudents"
        Me.lstStudents.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstStudents.Size = New System.Drawing.Size(170, 244)
        Me.lstStudents.TabIndex = 4
        '
        'lvwMerits
        '
        Me.lvwMerits.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colMeritID, Me.colDate, Me.colReason, Me.colMerits})
        Me.lvwMerits.FullRowSelect = True
        Me.lvwMerits.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwMerits.Location = New System.Drawing.Point(196, 48)
        Me.lvwMerits.Name = "lvwMerits"
        Me.lvwMerits.Size = New System.Drawing.Size(322, 212)
        Me.lvwMerits.TabIndex = 3
        Me.lvwMerits.View = System.Windows.Forms.View.Details
        '
        'colMeritID
        '
        Me.colMeritID.Text = "ID"
        Me.colMeritID.Width = 0
        '
        'colDate
        '
        Me.colDate.Text = "Date"
        '
        'colReason
        '
        Me.colReason.Text = "Reason"
        Me.colReason.Width = 195
        '
        'colMerits
        '
        Me.colMerits.Text = "Merits"
        Me.colMerits.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnNewEntry
        '
        Me.btnNewEntry.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNewEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewEntry.Location = New System.Drawing.Point(532, 16)
        Me.btnNewEntry.Name = "btnNewEntry"
        Me.btnNewEntry.Size = New System.Drawing.Size(64, 24)
        Me.btnNewEntry.TabIndex = 0
        Me.btnNewEntry.Text = "New"
        '
        'btnEditEntry
        '
        Me.btnEditEntry.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEditEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditEntry.Location = New System.Drawing.Point(532, 99)
        Me.btnEditEntry.Name = "btnEditEntry"
        Me.btnEditEntry.Size = New System.Drawing.Size(64, 24)
        Me.btnEditEntry.TabIndex = 2
        Me.btnEditEntry.Text = "Edit"
        '
        'btnDeleteEntry
        '
        Me.btnDeleteEntry.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeleteEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteEntry.Location = New System.Drawing.Point(532, 132)
        Me.btnDeleteEntry.Name = "btnDeleteEntry"
        Me.btnDeleteEntry.Size = New System.Drawing.Size(64, 24)
        Me.btnDeleteEntry.TabIndex = 3
        Me.btnDeleteEntry.Text = "Delete"
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuMerits, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNewStudent, Me.mnuRenameStudent, Me.mnuDeleteStudent, Me.Separator1, Me.mnuPrint, Me.Separator6, Me.mnuSettings, Me.mnuUtilities, Me.Separator4, Me.mnuExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuNewStudent
        '
        Me.mnuNewStudent.Index = 0
        Me.mnuNewStudent.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.mnuNewStudent.Text = "&New Student"
        '
        'mnuRenameStudent
        '
        Me.mnuRenameStudent.Index = 1
        Me.mnuRenameStudent.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.mnuRenameStudent.Text = "&Rename Student"
        '
        'mnuDeleteStudent
        '
        Me.mnuDeleteStudent.Index = 2
        Me.mnuDeleteStudent.Shortcut = System.Windows.Forms.Shortcut.CtrlDel
        Me.mnuDeleteStudent.Text = "&Delete Student"
        '
        'Separator1
        '
        Me.Separator1.Index = 3
        Me.Separator1.Text = "-"
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 4
        Me.mnuPrint.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.mnuPrint.Text = "&Print Merits in Que"
        '
        'Separator6
        '
        Me.Separator6.Index = 5
        Me.Separator6.Text = "-"
        '
        'mnuSettings
        '
        Me.mnuSettings.Index = 6
        Me.mnuSettings.Text = "&Settings"
        '
        'mnuUtilities
        '
        Me.mnuUtilities.Index = 7
        Me.mnuUtilities.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBackup, Me.mnuRestore, Me.Separator2, Me.mnuMarkAsPrinted, Me.mnuDeleteUnprintedMerits, Me.mnuDeletePrintedMerits})
        Me.mnuUtilities.Text = "&Utilities"
        '
        'mnuBackup
        '
        Me.mnuBackup.Index = 0
        Me.mnuBackup.Text = "&Backup Database"
        '
        'mnuRestore
        '
        Me.mnuRestore.Index = 1
        Me.mnuRestore.Text = "&Restore Database"
        '
        'Separator2
        '
        Me.Separator2.Index = 2
        Me.Separator2.Text = "-"
        '
        'mnuMarkAsPrinted
        '
        Me.mnuMarkAsPrinted.Index = 3
        Me.mnuMarkAsPrinted.Text = "&Mark Merits in Que as Printed"
        '
        'mnuDeletePrintedMerits
        '
        Me.mnuDeletePrintedMerits.Index = 5
        Me.mnuDeletePrintedMerits.Text = "Delete &Printed Merits"
        '
        'mnuDeleteUnprintedMerits
        '
        Me.mnuDeleteUnprintedMerits.Index = 4
        Me.mnuDeleteUnprintedMerits.Text = "Delete  Merits in &Que"
        '
        'Separator4
        '
        Me.Separator4.Index = 8
        Me.Separator4.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 9
        Me.mnuExit.Text = "&Exit"
        '
        'mnuMerits
        '
        Me.mnuMerits.Index = 1
        Me.mnuMerits.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCurrentStudent, Me.mnuViewMeritTotals, Me.Separator3, Me.mnuPredefinedMerits})
        Me.mnuMerits.Text = "&Merits"
        '
        'mnuCurrentStudent
        '
        Me.mnuCurrentStudent.Index = 0
        Me.mnuCurrentStudent.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAllMerits, Me.mnuMeritsByDate})
        Me.mnuCurrentStudent.Text = "&Current Student"
        '
        'mnuAllMerits
        '
        Me.mnuAllMerits.Index = 0
        Me.mnuAllMerits.Text = "View &All Merits"
        '
        'mnuMeritsByDate
        '
        Me.mnuMeritsByDate.Index = 1
        Me.mnuMeritsByDate.Text = "View Merits By &Date"
        '
        'mnuViewMeritTotals
        '
        Me.mnuViewMeritTotals.Index = 1
        Me.mnuViewMeritTotals.Text = "View Merit &Totals"
        '
        'Separator3
        '
        Me.Separator3.Index = 2
        Me.Separator3.Text = "-"
        '
        'mnuPredefinedMerits
        '
        Me.mnuPredefinedMerits.Index = 3
        Me.mnuPredefinedMerits.Text = "Edit P&redefined Merits"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 2
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuUserGuide, Me.mnuAbout, Me.Separator5, Me.mnuZentaDorSoftware})
        Me.mnuHelp.Text = "&Help"
        '
        'mnuUserGuide
        '
        Me.mnuUserGuide.Index = 0
        Me.mnuUserGuide.Text = "Merit Keeper User &Guide"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 1
        Me.mnuAbout.Text = "&About Merit Keeper"
        '
        'btnNewPredefined
        '
        Me.btnNewPredefined.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNewPredefined.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewPredefined.Location = New System.Drawing.Point(532, 49)
        Me.btnNewPredefined.Name = "btnNewPredefined"
        Me.btnNewPredefined.Size = New System.Drawing.Size(64, 41)
        Me.btnNewPredefined.TabIndex = 1
        Me.btnNewPredefined.Text = "New Predefined"
        '
        'adpPredefinedMerits
        '
        Me.adpPredefinedMerits.DeleteCommand = Me.OleDbDeleteCommand3
        Me.adpPredefinedMerits.InsertCommand = Me.OleDbInsertCommand3
        Me.adpPredefinedMerits.SelectCommand = Me.OleDbSelectCommand3
        Me.adpPredefinedMerits.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PredefinedMerits", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("MeritsIssued", "MeritsIssued"), New System.Data.Common.DataColumnMapping("PredefinedID", "PredefinedID"), New System.Data.Common.DataColumnMapping("PredefinedOrder", "PredefinedOrder"), New System.Data.Common.DataColumnMapping("Reason", "Reason")})})
        Me.adpPredefinedMerits.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM PredefinedMerits WHERE (PredefinedID = ?) AND (Reason = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.conMerits
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PredefinedID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "PredefinedID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reason", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reason", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO PredefinedMerits(MeritsIssued, PredefinedOrder, Reason) VALUES (?, ?," & _
            " ?)"
        Me.OleDbInsertCommand3.Connection = Me.conMerits
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("MeritsIssued", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "MeritsIssued", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("PredefinedOrder", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "PredefinedOrder", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reason", System.Data.OleDb.OleDbType.VarWChar, 20, "Reason"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT MeritsIssued, PredefinedID, PredefinedOrder, Reason FROM PredefinedMerits"
        Me.OleDbSelectCommand3.Connection = Me.conMerits
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE PredefinedMerits SET MeritsIssued = ?, PredefinedOrder = ?, Reason = ? WHE" & _
            "RE (PredefinedID = ?) AND (Reason = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.conMerits
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("MeritsIssued", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "MeritsIssued", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("PredefinedOrder", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "PredefinedOrder", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Reason", System.Data.OleDb.OleDbType.VarWChar, 20, "Reason"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PredefinedID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "PredefinedID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Reason", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reason", System.Data.DataRowVersion.Original, Nothing))
        '
        'btnClose
        '
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(532, 236)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 24)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        '
        'lblListFull
        '
        Me.lblListFull.BackColor = System.Drawing.Color.White
        Me.lblListFull.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListFull.ForeColor = System.Drawing.Color.DarkRed
        Me.lblListFull.Location = New System.Drawing.Point(198, 240)
        Me.lblListFull.Name = "lblListFull"
        Me.lblListFull.Size = New System.Drawing.Size(318, 16)
        Me.lblListFull.TabIndex = 6
        Me.lblListFull.Text = "Student's maximum number of entries has been reached."
        Me.lblListFull.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblListFull.Visible = False
        '
        'adpSettings
        '
        Me.adpSettings.DeleteCommand = Me.OleDbDeleteCommand4
        Me.adpSettings.InsertCommand = Me.OleDbInsertCommand4
        Me.adpSettings.SelectCommand = Me.OleDbSelectCommand4
        Me.adpSettings.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Settings", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SchoolName", "SchoolName"), New System.Data.Common.DataColumnMapping("AskBackup", "AskBackup"), New System.Data.Common.DataColumnMapping("CreateBackup", "CreateBackup"), New System.Data.Common.DataColumnMapping("DoubleClick", "DoubleClick"), New System.Data.Common.DataColumnMapping("SettingsID", "SettingsID"), New System.Data.Common.DataColumnMapping("StudentDisplay", "StudentDisplay")})})
        Me.adpSettings.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM Settings WHERE (SettingsID = ?) AND (DoubleClick = ? OR ? IS NULL AND" & _
            " DoubleClick IS NULL) AND (SchoolName = ? OR ? IS NULL AND SchoolName IS NULL) A" & _
            "ND (StudentDisplay = ? OR ? IS NULL AND StudentDisplay IS NULL)"
        Me.OleDbDeleteCommand4.Connection = Me.conMerits
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SettingsID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "SettingsID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DoubleClick", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DoubleClick", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DoubleClick1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DoubleClick", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SchoolName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SchoolName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SchoolName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SchoolName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentDisplay", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentDisplay", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentDisplay1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentDisplay", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO Settings(SchoolName, AskBackup, CreateBackup, DoubleClick, StudentDisp" & _
            "lay) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.conMerits
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SchoolName", System.Data.OleDb.OleDbType.VarWChar, 50, "SchoolName"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("AskBackup", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "AskBackup", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("CreateBackup", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "CreateBackup", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("DoubleClick", System.Data.OleDb.OleDbType.VarWChar, 50, "DoubleClick"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentDisplay", System.Data.OleDb.OleDbType.VarWChar, 50, "StudentDisplay"))
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT SchoolName, AskBackup, CreateBackup, DoubleClick, SettingsID, StudentDispla" & _
            "y FROM Settings"
        Me.OleDbSelectCommand4.Connection = Me.conMerits
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE Settings SET SchoolName = ?, AskBackup = ?, CreateBackup = ?, DoubleClick " & _
            "= ?, StudentDisplay = ? WHERE (SettingsID = ?) AND (DoubleClick = ? OR ? IS NULL" & _
            " AND DoubleClick IS NULL) AND (SchoolName = ? OR ? IS NULL AND SchoolName IS NUL" & _
            "L) AND (StudentDisplay = ? OR ? IS NULL AND StudentDisplay IS NULL)"
        Me.OleDbUpdateCommand4.Connection = Me.conMerits
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SchoolName", System.Data.OleDb.OleDbType.VarWChar, 50, "SchoolName"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("AskBackup", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "AskBackup", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("CreateBackup", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "CreateBackup", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("DoubleClick", System.Data.OleDb.OleDbType.VarWChar, 50, "DoubleClick"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentDisplay", System.Data.OleDb.OleDbType.VarWChar, 50, "StudentDisplay"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SettingsID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "SettingsID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DoubleClick", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DoubleClick", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DoubleClick1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DoubleClick", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SchoolName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SchoolName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SchoolName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SchoolName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentDisplay", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentDisplay", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentDisplay1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentDisplay", System.Data.DataRowVersion.Original, Nothing))
        '
        'lblSearch
        '
        Me.lblSearch.Location = New System.Drawing.Point(196, 16)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.TabIndex = 7
        Me.lblSearch.Text = "Search:"
        Me.lblSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearch
        '
        Me.txtSearch.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtSearch.Location = New System.Drawing.Point(248, 16)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(160, 23)
        Me.txtSearch.TabIndex = 0
        Me.txtSearch.Text = ""
        '
        'Separator5
        '
        Me.Separator5.Index = 2
        Me.Separator5.Text = "-"
        '
        'mnuZentaDorSoftware
        '
        Me.mnuZentaDorSoftware.Index = 3
        Me.mnuZentaDorSoftware.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRegister, Me.mnuUpdateInformation, Me.Separator7, Me.mnuSubmitSuggestion, Me.mnuSubmitErrorReport, Me.Separator8, Me.mnuCheckForUpdates})
        Me.mnuZentaDorSoftware.Text = "&ZentaDor Software"
        '
        'mnuRegister
        '
        Me.mnuRegister.Index = 0
        Me.mnuRegister.Text = "&Register This Product"
        '
        'mnuUpdateInformation
        '
        Me.mnuUpdateInformation.Index = 1
        Me.mnuUpdateInformation.Text = "&Update Registration Information"
        '
        'Separator7
        '
        Me.Separator7.Index = 2
        Me.Separator7.Text = "-"
        '
        'mnuSubmitSuggestion
        '
        Me.mnuSubmitSuggestion.Index = 3
        Me.mnuSubmitSuggestion.Text = "Submit &Suggestion"
        '
        'mnuSubmitErrorReport
        '
        Me.mnuSubmitErrorReport.Index = 4
        Me.mnuSubmitErrorReport.Text = "Submit &Error Report"
        '
        'Separator8
        '
        Me.Separator8.Index = 5
        Me.Separator8.Text = "-"
        '
        'mnuCheckForUpdates
        '
        Me.mnuCheckForUpdates.Index = 6
        Me.mnuCheckForUpdates.Text = "ZentaDor &Web Page"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(610, 273)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtSearch, Me.lblListFull, Me.btnClose, Me.btnNewEntry, Me.lvwMerits, Me.lstStudents, Me.btnEditEntry, Me.btnDeleteEntry, Me.btnNewPredefined, Me.lblSearch})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.mnuMain
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Merit Keeper"
        CType(Me.datMerits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Separator4 As System.Windows.Forms.MenuItem
    Friend WithEvents Separator3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUpdateInformation As System.Windows.Forms.MenuItem
    Friend WithEvents Separator5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRegister As System.Windows.Forms.MenuItem
    Friend WithEvents Separator2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents Separator1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteStudent As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRenameStudent As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUtilities As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewStudent As System.Windows.Forms.MenuItem
    Friend WithEvents mnuZentaDorSoftware As System.Windows.Forms.MenuItem
    Friend WithEvents colReason As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuSubmitSuggestion As System.Windows.Forms.MenuItem
    Friend WithEvents colMeritID As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuSubmitErrorReport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCheckForUpdates As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRestore As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBackup As System.Windows.Forms.MenuItem
    Friend WithEvents btnNewEntry As System.Windows.Forms.Button
    Friend WithEvents btnEditEntry As System.Windows.Forms.Button
    Friend WithEvents btnDeleteEntry As System.Windows.Forms.Button
    Friend WithEvents mnuSettings As System.Windows.Forms.MenuItem
    Friend WithEvents colDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents datMerits As Merit_Keeper.datMerits
    Friend WithEvents conMerits As System.Data.OleDb.OleDbConnection
    Friend WithEvents adpMerits As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents colMerits As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstStudents As System.Windows.Forms.ListBox
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lvwMerits As System.Windows.Forms.ListView
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents adpSettings As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuAllMerits As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMeritsByDate As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuMerits As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuPredefinedMerits As System.Windows.Forms.MenuItem
    Friend WithEvents btnNewPredefined As System.Windows.Forms.Button
    Friend WithEvents adpPredefinedMerits As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents mnuDeletePrintedMerits As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteUnprintedMerits As System.Windows.Forms.MenuItem
    Friend WithEvents adpStudents As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuMarkAsPrinted As System.Windows.Forms.MenuItem
    Friend WithEvents lblListFull As System.Windows.Forms.Label
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuViewMeritTotals As System.Windows.Forms.MenuItem
    Friend WithEvents Separator6 As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuCurrentStudent As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUserGuide As System.Windows.Forms.MenuItem
    Friend WithEvents Separator7 As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Separator8 As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand

End Class
