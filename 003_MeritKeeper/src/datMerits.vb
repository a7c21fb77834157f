''' <summary>
''' The typed data set of Merits.mdb that frmMain and frmPrintSheet fill through their adapters.
''' Each table's key is an AutoNumber: rows added here get negative keys until their insert writes
''' the real one back. The StudentsMerits relation carries a student's new key to its merits and
''' deletes a student's merits with the student.
''' </summary>
Public Class datMerits
    Inherits DataSet

    Public ReadOnly Property Students As DataTable
    Public ReadOnly Property Merits As DataTable
    Public ReadOnly Property PredefinedMerits As DataTable
    Public ReadOnly Property Settings As DataTable

    Public Sub New()
        MyBase.New()

        Students = AddTable("Students", "StudentID", _
            "FirstName", GetType(String), "LastName", GetType(String))
        Merits = AddTable("Merits", "MeritID", _
            "StudentID", GetType(Integer), "DateIssued", GetType(Date), "Reason", GetType(String), _
            "MeritsIssued", GetType(Integer), "MeritsPrinted", GetType(Boolean))
        PredefinedMerits = AddTable("PredefinedMerits", "PredefinedID", _
            "PredefinedOrder", GetType(Integer), "Reason", GetType(String), "MeritsIssued", GetType(Integer))
        Settings = AddTable("Settings", "SettingsID", _
            "SchoolName", GetType(String), "StudentDisplay", GetType(String), "DoubleClick", GetType(String), _
            "CreateBackup", GetType(Boolean), "AskBackup", GetType(Boolean))

        Relations.Add("StudentsMerits", Students.Columns("StudentID"), Merits.Columns("StudentID"))
    End Sub

    ''' <summary>
    ''' Adds a table keyed by an AutoNumber column, then its other columns as name and type pairs.
    ''' </summary>
    Private Function AddTable(ByVal Name As String, ByVal Key As String, ByVal ParamArray Columns() As Object) As DataTable
        Dim Table As DataTable = Tables.Add(Name)
        Dim x As Integer

        With Table.Columns.Add(Key, GetType(Integer))
            .AutoIncrement = True
            .AutoIncrementSeed = -1
            .AutoIncrementStep = -1
        End With
        Table.PrimaryKey = New DataColumn() {Table.Columns(Key)}
        For x = 0 To Columns.Length - 1 Step 2
            Table.Columns.Add(CStr(Columns(x)), CType(Columns(x + 1), Type))
        Next
        Return Table
    End Function

End Class
