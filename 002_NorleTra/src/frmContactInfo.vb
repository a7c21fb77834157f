Partial Public Class frmContactInfo

    Public Sub New(ByVal UserName As String, ByVal ContactName As String, ByVal SchoolName As String, ByVal EmailAddress As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.lblUserName.Text = UserName
        Me.lblContact.Text = ContactName
        Me.lblSchool.Text = SchoolName
        Me.lblEmail.Text = EmailAddress
    End Sub

End Class
