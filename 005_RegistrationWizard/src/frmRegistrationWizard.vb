Partial Friend Class frmRegistrationWizard

    Private Product As String
    Private dsRegistration As DataSet

    ''' <summary>
    ''' Read by NewRegistration once the dialog has closed. Only a finished registration sets them.
    ''' </summary>
    Friend WizardResult As RRWizard.Result = RRWizard.Result.Cancelled
    Friend RegType As RRWizard.RegistrationType
    Friend RegistrationComplete As Boolean

    Public Sub New(ByVal Product As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Product = Product

    End Sub

    Private Sub frmRegistrationWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dsRegistration = LoadRegistration(txtContactPerson, txtSchoolName, txtEmailAddress)
        lblProduct.Text = Product

    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click

        If rdoOnlineRegistration.Checked Then
            RegType = RegistrationType.RegisterOnline
        Else
            RegType = RegistrationType.RegisterByEmail
        End If

        SaveRegistration(dsRegistration, txtContactPerson, txtSchoolName, txtEmailAddress)

        Dim EmailMessage As String = "PRODUCT REGISTRATION" & vbCrLf & vbCrLf & _
            "Product:  " & Product & vbCrLf & vbCrLf & _
            "Contact person:  " & txtContactPerson.Text & vbCrLf & _
            "School:  " & txtSchoolName.Text & vbCrLf & _
            "Email address:  " & txtEmailAddress.Text

        If RegType = RegistrationType.RegisterOnline Then
            Me.Cursor = Cursors.WaitCursor
            ' On failure the wizard stays open, so the user can retry or register by email.
            RegistrationComplete = NorleTra.RRWizard.SendInformation(Product, NorleTra.RRWizard.ReportType.Registration, EmailMessage)
            Me.Cursor = Cursors.Default
        Else
            NorleTra.RRWizard.CreateTextFile(Product, EmailMessage)
            RegistrationComplete = True
        End If

        If RegistrationComplete Then
            WizardResult = RRWizard.Result.Finished
            Me.Close()
        End If

    End Sub

End Class
