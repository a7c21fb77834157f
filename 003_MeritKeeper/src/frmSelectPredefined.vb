''' <summary>
''' Shows the preset merits from a caller-supplied table in a list, and hands the clicked preset's
''' reason and merit count back to the caller. Hovering selects the item under the pointer, and a
''' click copies that selection into Reason and Merits, sets OK and closes the form.
''' tblPredefinedMerits must be set before the form loads.
''' </summary>
Public Class frmSelectPredefined

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public tblPredefinedMerits As DataTable
    Public Reason As String
    Public Merits As Integer

    Private Sub frmSelectPredefined_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim r As DataRow
        Dim item As ListViewItem

        For Each r In tblPredefinedMerits.Rows
            ' A new item's own text is subitem 0, so the reason lands in subitem 1 and the merits
            ' in subitem 2, which the click handler reads by those indexes.
            item = New ListViewItem
            item.SubItems.Add(r.Item("Reason").ToString)
            item.SubItems.Add(r.Item("MeritsIssued").ToString)

            lvwPredefinedMerits.Items.Add(item)
        Next

        ' With no preset rows there is nothing to select, and the list opens empty.
        If lvwPredefinedMerits.Items.Count > 0 Then
            lvwPredefinedMerits.Items.Item(0).Selected = True
        End If
    End Sub

    Private Sub lvwPredefinedMerits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwPredefinedMerits.Click
        Reason = lvwPredefinedMerits.SelectedItems.Item(0).SubItems(1).Text
        Merits = CInt(lvwPredefinedMerits.SelectedItems.Item(0).SubItems(2).Text)
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub lvwPredefinedMerits_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvwPredefinedMerits.MouseMove
        With lvwPredefinedMerits
            .Focus()
            Dim current As ListViewItem = .GetItemAt(e.X, e.Y)
            Dim index As Integer = .Items.IndexOf(current)
            ' Over empty space GetItemAt gives Nothing, so IndexOf returns -1 and the current
            ' selection stays.
            If index > -1 Then
                .Items.Item(index).Selected = True
            End If
        End With
    End Sub
End Class
