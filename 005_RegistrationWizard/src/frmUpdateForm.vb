Partial Friend Class frmUpdateForm

    Private dsRegistration As DataSet

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmUpdateForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dsRegistration = LoadRegistration()
        With dsRegistration.Tables(0).Rows(0)
            txtContactPerson.Text = .Item("ContactPerson").ToString
            txtSchoolName.Text = .Item("SchoolName").ToString
            txtEmailAddress.Text = .Item("EmailAddress").ToString
        End With

    End Sub

    ''' <summary>
    ''' Cancel closes without this, so nothing is written.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        With dsRegistration.Tables(0).Rows(0)
            .Item("ContactPerson") = txtContactPerson.Text
            .Item("SchoolName") = txtSchoolName.Text
            .Item("EmailAddress") = txtEmailAddress.Text
        End With
        SaveRegistration(dsRegistration)
        Me.Close()

    End Sub

End Class
