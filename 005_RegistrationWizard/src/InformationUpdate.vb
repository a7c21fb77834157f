''' <summary>
''' Update shows a new frmUpdateForm modally, blocking until it closes.
''' </summary>
Public Class InformationUpdate

    Public Sub New()
    End Sub

    Public Sub Update()
        Dim frm As New frmUpdateForm
        frm.ShowDialog()
    End Sub
End Class
