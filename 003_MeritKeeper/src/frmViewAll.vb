''' <summary>
''' Lists the rows passed in through MeritRows, one list line each with ID, short date, reason and
''' merit count, and shows the summed count in a label.
''' </summary>
Public Class frmViewAll

    ''' <summary>
    ''' Must be set before the form loads; Load walks it with For Each, which throws if it is
    ''' Nothing.
    ''' </summary>
    Public MeritRows() As DataRow

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmViewAll_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MeritRow As DataRow
        Dim TotalMerits As Int32 = 0
        Dim itmItem As ListViewItem

        For Each MeritRow In Me.MeritRows
            ' Deleted and detached rows are left out of both the list and the total, since reading
            ' a deleted row's fields throws.
            If MeritRow.RowState <> DataRowState.Deleted And _
                    MeritRow.RowState <> DataRowState.Detached Then
                itmItem = New ListViewItem(MeritRow.Item("MeritID").ToString)
                ' A row dated 5 March shows as "Mar 05"; the year is dropped.
                itmItem.SubItems.Add(Format(CDate(MeritRow.Item("DateIssued")), _
                    "MMM dd"))
                itmItem.SubItems.Add(MeritRow.Item("Reason").ToString)
                itmItem.SubItems.Add(MeritRow.Item("MeritsIssued").ToString)
                TotalMerits += CInt(MeritRow.Item("MeritsIssued"))
                lvwMerits.Items.Add(itmItem)
            End If
        Next
        lblTotalMerits.Text = TotalMerits.ToString
    End Sub
End Class
