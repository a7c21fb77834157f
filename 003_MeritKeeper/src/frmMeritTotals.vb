''' <summary>
''' tblStudents must be set before Load runs.
''' </summary>
Public Class frmMeritTotals

    Public tblStudents, tblMerits As DataTable
    Public StudentDisplay As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmMeritTotals_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
                    Handles MyBase.Load
        Dim uvStudents As New DataView(Me.tblStudents)
        uvStudents.Sort = "LastName, FirstName"
        Dim rowStudents, rowMerits As DataRow
        Dim lviStudent As ListViewItem
        Dim strName As String
        Dim intIndex, intTotalMerits, intMeritCount As Integer

        'Loop thru the student table using a dataview
        For intIndex = 0 To uvStudents.Count - 1
            rowStudents = uvStudents(intIndex).Row
            lviStudent = New System.Windows.Forms.ListViewItem

            ' Only the exact text "Doe, Jane" gives surname first. Rows stay sorted by surname
            ' either way.
            If StudentDisplay = "Doe, Jane" Then
                strName = rowStudents("LastName").ToString & _
                            ", " & rowStudents("FirstName").ToString
            Else
                strName = rowStudents("FirstName").ToString & _
                            " " & rowStudents("LastName").ToString
            End If

            ' The item's own text fills the zero-width first column, so this value lands under
            ' Students.
            lviStudent.SubItems.Add(strName)

            'Get children merit rows associated with current student
            intTotalMerits = 0
            ' Needs a relation named StudentsMerits. A student with no merit rows shows 0.
            For Each rowMerits In rowStudents.GetChildRows("StudentsMerits")
                intMeritCount = CType(rowMerits("MeritsIssued"), Integer)
                intTotalMerits += intMeritCount
            Next

            lviStudent.SubItems.Add(intTotalMerits.ToString)

            Me.lvwMerits.Items.Add(lviStudent)

        Next
    End Sub
End Class
