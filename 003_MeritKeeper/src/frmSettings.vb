''' <summary>
''' Edits the first row of the settings DataTable, which a caller must assign to tblSettings before
''' the form loads. Loading copies that row into the controls, and OK writes the controls back into
''' the same row.
''' </summary>
Public Class frmSettings
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public tblSettings As DataTable
    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetupControls()
    End Sub
    Private Sub SetupControls()
        With tblSettings.Rows(0)
            txtSchoolName.Text = .Item("SchoolName").ToString
            cboStudentDisplay.SelectedItem = .Item("StudentDisplay").ToString
            cboDoubleClick.SelectedItem = .Item("DoubleClick").ToString
            ' Setting Checked here raises chkCreateBackup_CheckedChanged, which picks a radio
            ' button from AskBackup; the next two lines then set the same values.
            chkCreateBackup.Checked = CBool(.Item("CreateBackup"))
            rdoAutoBackup.Checked = Not CBool(.Item("AskBackup"))
            rdoAskBackup.Checked = CBool(.Item("AskBackup"))
        End With
    End Sub
    Private Sub chkCreateBackup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCreateBackup.CheckedChanged
        If chkCreateBackup.Checked Then
            rdoAutoBackup.Enabled = True
            rdoAskBackup.Enabled = True
            ' Lets the handler run while no table has been assigned yet.
            If Not tblSettings Is Nothing Then
                If Not CBool(tblSettings.Rows(0)("AskBackup")) Then
                    rdoAutoBackup.Checked = True
                Else
                    rdoAskBackup.Checked = True
                End If
            End If
        Else
            ' Disabled radio buttons keep their Checked state, so OK still saves the last
            ' AskBackup choice.
            rdoAutoBackup.Enabled = False
            rdoAskBackup.Enabled = False
        End If
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        With tblSettings.Rows(0)
            .Item("SchoolName") = txtSchoolName.Text
            .Item("StudentDisplay") = cboStudentDisplay.SelectedItem.ToString
            .Item("DoubleClick") = cboDoubleClick.SelectedItem.ToString
            .Item("CreateBackup") = chkCreateBackup.Checked
            ' Automatic backup has no column of its own; it is stored as AskBackup False.
            .Item("AskBackup") = rdoAskBackup.Checked
        End With
    End Sub
End Class
