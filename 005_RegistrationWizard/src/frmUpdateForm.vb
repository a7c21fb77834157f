Partial Friend Class frmUpdateForm

    Private dsRegistration As DataSet

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmUpdateForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dsRegistration = LoadRegistration(txtContactPerson, txtSchoolName, txtEmailAddress)

    End Sub

    ''' <summary>
    ''' Cancel closes without this, so nothing is written.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        SaveRegistration(dsRegistration, txtContactPerson, txtSchoolName, txtEmailAddress)
        Me.Close()

    End Sub

End Class
