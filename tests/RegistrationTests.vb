Imports RegistrationWizard

Public Class RegistrationTests

    Private Shared Function Fill(contact As String, school As String, email As String, online As Boolean) As Action(Of Form)
        Return Dialog(Of frmRegistrationWizard)(Sub(w)
                                                    w.txtContactPerson.Text = contact
                                                    w.txtSchoolName.Text = school
                                                    w.txtEmailAddress.Text = email
                                                    w.rdoOnlineRegistration.Checked = online
                                                    w.rdoEmailRegistration.Checked = Not online
                                                    w.btnFinish.PerformClick()
                                                End Sub)
    End Function

    <Fact>
    Public Sub FinishedByEmailSavesWhatNorleTraReadsAndWritesTheDesktopFile()
        Using ws As New Workspace
            Dim reg As New NewRegistration("Merit Keeper")
            Dim wizard As Form = Nothing
            Answer(Fill("Ann Lee", "Hill School", "ann@hill.example", False), Sub(box)
                                                                                   wizard = box.Owner
                                                                                   Press("OK")(box)
                                                                               End Sub)
            reg.Register()
            ' The wizard owns the desktop-file message box. Left undisposed, the box's finalizer lays out
            ' the finalized wizard and ends the program (this test host swallows finalizer exceptions).
            Assert.True(wizard.IsDisposed)
            wizard = Nothing
            For i = 1 To 3
                GC.Collect()
                GC.WaitForPendingFinalizers()
            Next
            Assert.True(reg.RegistrationComplete)
            Assert.Equal(RRWizard.Result.Finished, reg.WizardResult)
            Assert.Contains("Hill School", ws.Report())
            Call New NorleTra.SuggestionReport("Merit Keeper", "").Generate()
            Assert.Equal("Ann Lee", Application.OpenForms.OfType(Of NorleTra.frmSuggestion)().Single().txtAuthor.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CancelledWritesNothing()
        Using ws As New Workspace
            Dim reg As New NewRegistration("Merit Keeper")
            Answer(Press("Cancel"))
            reg.Register()
            Assert.False(reg.RegistrationComplete)
            Assert.Equal(RRWizard.Result.Cancelled, reg.WizardResult)
            Assert.False(File.Exists("C:/RRUserRegistration.xml"))
            Assert.False(File.Exists(Path.Combine(ws.Desktop, "RR_Report.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub OnlineWithoutAMailServerIsNotComplete()
        Using ws As New Workspace
            Dim reg As New NewRegistration("Merit Keeper")
            Answer(Fill("Ann Lee", "Hill School", "ann@hill.example", True), Press("OK"), Press("Cancel"))
            reg.Register()
            Assert.Contains("error in transferring", Seen(1))
            Assert.False(reg.RegistrationComplete)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateFormShowsTheSavedDetailsAndWritesTheEditedOnes()
        Using ws As New Workspace
            ws.Register("Ann Lee", "Hill School", "ann@hill.example")
            Dim shown As String = Nothing
            Answer(Dialog(Of frmUpdateForm)(Sub(u)
                                                shown = u.txtContactPerson.Text & "|" & u.txtSchoolName.Text & "|" & u.txtEmailAddress.Text
                                                u.txtSchoolName.Text = "Dale School"
                                                u.btnOK.PerformClick()
                                            End Sub))
            Call New InformationUpdate().Update()
            Assert.Equal("Ann Lee|Hill School|ann@hill.example", shown)
            Dim ds As New DataSet
            ds.ReadXml("C:\RRUserRegistration.xml")
            Assert.Equal("Dale School", ds.Tables(0).Rows(0)("SchoolName"))
            Assert.Equal("Ann Lee", ds.Tables(0).Rows(0)("ContactPerson"))
        End Using
    End Sub
End Class
