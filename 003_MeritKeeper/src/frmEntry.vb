Public Class frmEntry

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Also handles txtReason.TextChanged, so OK is rechecked when either field changes.
    ''' </summary>
    Private Sub numMerits_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                    Handles numMerits.ValueChanged, txtReason.TextChanged
        'Enable OK button only if number of merits entered is > 0 and a
        '  reason has been entered in the text box
        If Me.numMerits.Value <> 0 And Me.txtReason.Text <> "" Then
            Me.btnOK.Enabled = True
        Else
            Me.btnOK.Enabled = False
        End If

        'Highlight the entire number if numberic up/down is selected
        Me.numMerits.Select(0, Me.numMerits.Text.Length)
    End Sub

    Private Sub cboReason_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.txtReason.Text = "" Then
            Me.btnOK.Enabled = False
        Else
            If Me.numMerits.Value <> 0 Then
                Me.btnOK.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting everything lets a typed number replace the old value instead of being added to it.
    ''' </summary>
    Private Sub numMerits_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
                    Handles numMerits.Enter
        'Highlight the entire number if numberic up/down is selected
        Me.numMerits.Select(0, Me.numMerits.Text.Length)
    End Sub

    Private Sub cboReason_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter
                Me.btnOK.PerformClick()
                e.Handled = True
            Case Else
                e.Handled = False
        End Select
    End Sub

End Class
