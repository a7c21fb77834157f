Option Strict On
Option Explicit On 
Imports System.ComponentModel
Public Class frmPredefinedMerits

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public tblPredefinedMerits As DataTable
    Private CurView As DataView

    Private Sub frmPredefinedMerits_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CurView = New DataView(tblPredefinedMerits)
        CurView.Sort = "PredefinedOrder"
        CurView.AllowNew = False
        dgrdPredefinedMerits.DataSource = CurView
    End Sub

    Private Sub btnNewItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewItem.Click
        ' Counter ends one past the highest live order, e.g. orders 1, 2 and 5 give 6; an empty
        ' table gives 1.
        Dim Counter As Integer = 1
        Dim r, newrow As DataRow

        For Each r In tblPredefinedMerits.Rows
            ' Deleted rows are skipped because reading their fields throws.
            If (r.RowState <> DataRowState.Deleted) And (r.RowState <> DataRowState.Detached) Then
                If CInt(r.Item("PredefinedOrder")) >= Counter Then
                    Counter = CInt(r.Item("PredefinedOrder")) + 1
                End If
            End If
        Next

        CurView.AllowNew = True
        newrow = tblPredefinedMerits.NewRow
        newrow.Item("PredefinedOrder") = Counter
        newrow.Item("Reason") = "New Merit"
        newrow.Item("MeritsIssued") = 100
        tblPredefinedMerits.Rows.Add(newrow)
        CurView.AllowNew = False

        ' The new row has the highest order, so it sorts last in the view.
        dgrdPredefinedMerits.Select(CurView.Count - 1)
    End Sub

    Private Sub frmPredefinedMerits_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim counter As Integer
        ' Renumbers 1 to n in the view's sorted order, closing gaps, e.g. orders 1, 2 and 5 become
        ' 1, 2 and 3. The rows are taken in that order first, since the view re-sorts as each
        ' order changes.
        Dim Rows(CurView.Count - 1) As DataRowView
        CurView.CopyTo(Rows, 0)
        For counter = 0 To Rows.Length - 1
            Rows(counter)("PredefinedOrder") = counter + 1
            ' Ends the edit the grid may hold open on the row, so the save that follows sees it.
            Rows(counter).EndEdit()
        Next
    End Sub

End Class
