''' <summary>
''' Shows the registration wizard form modally for one product and copies its outcome into read-only
''' properties; callers construct it, call Register, then read WizardResult and
''' RegistrationComplete, which keep default values until Register runs.
''' </summary>
Public Class NewRegistration

    Shadows _WizardResult As RRWizard.Result
    Private Product As String
    Friend ReadOnly Property WizardResult() As RRWizard.Result
        Get
            Return _WizardResult
        End Get
    End Property

    Shadows RegType As RRWizard.RegistrationType
    Shadows _RegistrationComplete As Boolean
    Public ReadOnly Property RegistrationComplete() As Boolean
        Get
            Return _RegistrationComplete
        End Get
    End Property

    Public Sub New(ByVal Product As String)
        Me.Product = Product
    End Sub

    Public Sub Register()
        Dim RR As New frmRegistrationWizard(Product)
        RR.ShowDialog()

        ' Read only after ShowDialog returns, once the user has closed the wizard, and before
        ' Dispose releases the form.
        _WizardResult = RR.WizardResult

        RegType = RR.RegType
        _RegistrationComplete = RR.RegistrationComplete
        RR.Dispose()
    End Sub

End Class
