' Lets the user pick from a checked list which students to print merits for. Before the form
' loads, a caller must fill tblStudents, whose rows need a "StudentsMerits" child relation, and
' set StudentDisplay. Load sorts students by last name and then first name, and lists only those
' with at least one merit not yet marked printed, each one pre-checked. The select-all, clear and
' invert buttons only change check marks, and all four buttons are disabled when no student
' qualifies.
Option Strict Off
Option Explicit On
Partial Public Class frmSelectToPrint

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public tblStudents As DataTable
    Public tblMerits As DataTable
    ''' <summary>
    ''' Compared with the literal "Doe, Jane": that exact value shows names as "Last, First", and
    ''' any other value, Nothing included, shows them as "First Last".
    ''' </summary>
    Public StudentDisplay As String
    Private CurView As DataView

    Private Sub frmSelectToPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CurView = New DataView(tblStudents)
        CurView.Sort = "LastName, FirstName"
        LoadStudents()
        If lstStudents.Items.Count = 0 Then
            btnSelectAll.Enabled = False
            btnClearSelection.Enabled = False
            btnInvertSelection.Enabled = False
            btnPrint.Enabled = False
        End If

    End Sub

    Private Sub LoadStudents()
        Dim lStudent As Integer
        Dim bHasUnprinted As Boolean
        Dim rows() As DataRow
        Dim row As DataRow
        ' A student qualifies as soon as one child merit has MeritsPrinted False. For example,
        ' flags True, False stop at the second row and add the student, while True, True or no
        ' merit rows at all leave the student out.
        For lStudent = 0 To CurView.Count() - 1
            bHasUnprinted = False
            rows = CurView(lStudent).Row.GetChildRows("StudentsMerits")
            For Each row In rows
                If Not CBool(row.Item("MeritsPrinted")) Then
                    bHasUnprinted = True
                    Exit For
                End If
            Next
            If bHasUnprinted Then
                'Add to the listbox and set to checked
                If StudentDisplay = "Doe, Jane" Then
                    lstStudents.Items.Add(CurView(lStudent)("LastName").ToString & ", " & CurView(lStudent)("FirstName").ToString, True)
                Else : lstStudents.Items.Add(CurView(lStudent)("FirstName").ToString & " " & CurView(lStudent)("LastName").ToString, True)
                End If
            End If
        Next
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Dim i As Integer
        For i = 0 To lstStudents.Items.Count() - 1
            lstStudents.SetItemChecked(i, True)
        Next
    End Sub

    Private Sub btnClearSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearSelection.Click
        Dim i As Integer
        For i = 0 To lstStudents.Items.Count() - 1
            lstStudents.SetItemChecked(i, False)
        Next
    End Sub

    Private Sub btnInvertSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInvertSelection.Click
        Dim i As Integer
        For i = 0 To lstStudents.Items.Count() - 1
            ' Each box is flipped on its own, so a mixed selection becomes its complement.
            lstStudents.SetItemChecked(i, Not lstStudents.GetItemChecked(i))
        Next
    End Sub

End Class
