Imports System.IO

Friend Module RRWizard

    Friend Enum Result
        Finished
        Cancelled
    End Enum

    Friend Enum RegistrationType
        RegisterOnline
        RegisterByEmail
    End Enum

    ''' <summary>
    ''' The file the ZentaDor products read the registration from (NorleTra's report forms among
    ''' them), as a DataSet "Registration" with its schema.
    ''' </summary>
    Friend Const RegistrationFile As String = "C:\RRUserRegistration.xml"

    ''' <summary>
    ''' The saved registration, or one empty row where none has been saved yet, shown in the three
    ''' boxes that both registration forms have.
    ''' </summary>
    Friend Function LoadRegistration(ByVal txtContactPerson As TextBox, ByVal txtSchoolName As TextBox, _
                                     ByVal txtEmailAddress As TextBox) As DataSet
        Dim dsRegistration As New DataSet("Registration")

        Try
            dsRegistration.ReadXmlSchema(RegistrationFile)
            dsRegistration.ReadXml(RegistrationFile)
        Catch ex As IOException
            ' No registration saved yet.
            With dsRegistration.Tables.Add("UserRegistration").Columns
                .Add("ContactPerson")
                .Add("SchoolName")
                .Add("EmailAddress")
            End With
        End Try

        If dsRegistration.Tables(0).Rows.Count = 0 Then
            dsRegistration.Tables(0).Rows.Add(dsRegistration.Tables(0).NewRow)
        End If
        With dsRegistration.Tables(0).Rows(0)
            txtContactPerson.Text = .Item("ContactPerson").ToString
            txtSchoolName.Text = .Item("SchoolName").ToString
            txtEmailAddress.Text = .Item("EmailAddress").ToString
        End With
        Return dsRegistration
    End Function

    ''' <summary>
    ''' Stores the three boxes' text and writes the schema with the data, so readers that call
    ''' ReadXmlSchema first get the columns.
    ''' </summary>
    Friend Sub SaveRegistration(ByVal dsRegistration As DataSet, ByVal txtContactPerson As TextBox, _
                                ByVal txtSchoolName As TextBox, ByVal txtEmailAddress As TextBox)
        With dsRegistration.Tables(0).Rows(0)
            .Item("ContactPerson") = txtContactPerson.Text
            .Item("SchoolName") = txtSchoolName.Text
            .Item("EmailAddress") = txtEmailAddress.Text
        End With
        dsRegistration.WriteXml(RegistrationFile, XmlWriteMode.WriteSchema)
    End Sub

End Module
