Public Class frmViewByDate

    Public MeritRows() As DataRow

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmViewByDate_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MeritRow As DataRow

        '###   Bolds all the dates where a merit is issued and changes the
        '###   selection start date to today, which will then call the
        '###   update procedure
        For Each MeritRow In Me.MeritRows
            If MeritRow.RowState <> DataRowState.Deleted And _
                    MeritRow.RowState <> DataRowState.Detached Then
                ' Dates are collected first, and UpdateBoldedDates redraws them all at once.
                calMerits.AddBoldedDate(CDate(MeritRow.Item("DateIssued")))
            End If
        Next
        calMerits.UpdateBoldedDates()
        ' Setting SelectionStart raises DateChanged, which fills the list. Bolding must come first
        ' to be visible on that first display. Where today is already selected no DateChanged is
        ' raised, so the list is filled here as well.
        calMerits.SelectionStart = Today()
        calMerits_DateChanged(calMerits, New DateRangeEventArgs(calMerits.SelectionStart, calMerits.SelectionEnd))
    End Sub

    Private Sub calMerits_DateChanged(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.DateRangeEventArgs) _
            Handles calMerits.DateChanged
        Dim MeritRow As DataRow
        Dim itmItem As ListViewItem

        '###   Displays the merits in the listview that have been issued for the 
        '###   selected dates
        lvwMerits.Items.Clear()

        ' The list is rebuilt from all rows on every change, so nothing from the previous
        ' selection remains.
        For Each MeritRow In Me.MeritRows
            If MeritRow.RowState <> DataRowState.Deleted And _
                    MeritRow.RowState <> DataRowState.Detached Then
                ' Inclusive at both ends. The selection can span up to 31 days
                ' (MaxSelectionCount).
                If System.DateTime.Compare( _
                        CDate(MeritRow.Item("DateIssued")), _
                        calMerits.SelectionStart) >= 0 And _
                        System.DateTime.Compare( _
                        CDate(MeritRow.Item("DateIssued")), _
                        calMerits.SelectionEnd) <= 0 Then
                    itmItem = New ListViewItem(MeritRow.Item("MeritID").ToString)
                    itmItem.SubItems.Add(Format( _
                        CDate(MeritRow.Item("DateIssued")), _
                        "MMM dd"))
                    itmItem.SubItems.Add(MeritRow.Item("Reason").ToString)
                    itmItem.SubItems.Add( _
                        MeritRow.Item("MeritsIssued").ToString)
                    lvwMerits.Items.Add(itmItem)
                End If
            End If
        Next
    End Sub
End Class
