Public Class frmPrintSheet
    ''' <summary>
    ''' Names ticked on the calling form; a student row is kept only if its formatted name appears
    ''' here, so this must be set before the form loads.
    ''' </summary>
    Public CheckedItems As CheckedListBox.CheckedItemCollection
    ''' <summary>
    ''' Chooses the name format used for matching; any value other than the two cases below leaves
    ''' every student row in place.
    ''' </summary>
    Public StudentDisplay As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmPrintSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string is assigned before any Fill below runs.
        conMerits.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=Merits.mdb;" & _
            "Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";" & _
            "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;" & _
            "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";" & _
            "Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;" & _
            "Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"

        adpStudents.Fill(Me.datMerits.Students)
        ' Replaces the adapter's query so only merits not yet flagged as printed are loaded.
        adpMerits.SelectCommand.CommandText = "SELECT * FROM Merits WHERE MeritsPrinted = 0"
        adpMerits.Fill(Me.datMerits.Merits)
        adpSettings.Fill(Me.datMerits.Settings)

        ' Rows from a fresh fill are unchanged, so Delete only marks them Deleted and the loop
        ' over Rows keeps going.
        For Each Row As DataRow In Me.datMerits.Students.Rows
            Select Case StudentDisplay
                Case "Doe, Jane"
                    ' Matching is exact: LastName, comma, space, FirstName must equal the checked
                    ' text.
                    If CheckedItems.Contains( _
                            Row("LastName").ToString + ", " + Row("FirstName").ToString) = False Then
                        Row.Delete()
                    End If
                Case "Jane Doe"
                    If CheckedItems.Contains( _
                            Row("FirstName").ToString + " " + Row("LastName").ToString) = False Then
                        Row.Delete()
                    End If
            End Select
        Next

        Dim PrintSheet As New Print_Sheet
        ' The report gets the whole filtered dataset: students, unprinted merits and settings.
        PrintSheet.SetDataSource(Me.datMerits)
        rpvMerits.ReportSource = PrintSheet
    End Sub

End Class
