''' <summary>
''' Wraps two helper objects from other libraries: one runs program registration and, once it
''' reports completion, records that in the shared registry key; the other generates a suggestion
''' report for the given author.
''' </summary>
Friend Module PublicProcedures

#Region "   PUBLIC PROCEDURES"

    Public Sub RegisterProgram()
        '###	Checks the registration and asks for it if no registration
        '###	is found
        Dim rrRegistration As New RegistrationWizard.NewRegistration _
            ("Merit Keeper")
        rrRegistration.Register()
        If rrRegistration.RegistrationComplete Then
            ' Startup reads this value with CBool, so storing "1" stops the registration step from
            ' running on later launches.
            rkRegKey.SetValue("RegistrationComplete", "1")
        End If
    End Sub

    Public Sub SubmitSuggestion(ByVal Author As String)
        Dim rrSugg As New NorleTra.SuggestionReport(
            "Merit Keeper", Author)
        rrSugg.Generate()
    End Sub

#End Region

End Module
