Imports NorleTra

Public Class NorleTraTests

    Private Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    <Fact>
    Public Sub SuggestionByEmailWritesTheReportWithTheRegisteredContact()
        Using ws As New Workspace
            ws.Register("Ann Lee", "Hill School", "ann@hill.example")
            Call New SuggestionReport("Merit Keeper", "").Generate()
            Dim f = OpenForm(Of frmSuggestion)()
            Assert.Equal("Ann Lee", f.txtAuthor.Text)
            f.txtSuggestion.Text = "Add colours"
            f.rdoEmailRegistration.Checked = True
            Answer(Press("OK"))
            f.btnSubmit.PerformClick()
            Assert.True(f.IsDisposed)
            Dim report = ws.Report()
            Assert.StartsWith("PRODUCT SUGGESTION", report)
            Assert.Contains("Ann Lee", report)
            Assert.Contains("Hill School", report)
            Assert.Contains("Product:  Merit Keeper", report)
            Assert.EndsWith("Add colours", report)
        End Using
    End Sub

    <Fact>
    Public Sub SuggestionOnlineWithoutAMailServerKeepsTheForm()
        Using ws As New Workspace
            ws.Register("Ann Lee", "Hill School", "ann@hill.example")
            Call New SuggestionReport("Merit Keeper", "Bob").Generate()
            Dim f = OpenForm(Of frmSuggestion)()
            Assert.Equal("Bob", f.txtAuthor.Text)
            f.rdoOnlineRegistration.Checked = True
            Answer(Press("OK"))
            f.btnSubmit.PerformClick()
            Assert.False(f.IsDisposed)
            Assert.Contains("error in transferring", Seen.Single())
        End Using
    End Sub

    <Fact>
    Public Sub ErrorReportByEmailCarriesTheOtherTextOnlyWhileOtherIsChosen()
        Using ws As New Workspace
            ws.Register("Ann Lee", "Hill School", "ann@hill.example")
            Call New ErrorReport("Merit Keeper", "").Generate()
            Dim f = OpenForm(Of frmErrorReport)()
            Assert.Equal("Ann Lee", f.txtAuthor.Text)
            f.cboErrorType.SelectedIndex = 2
            Assert.True(f.txtOther.Visible)
            f.txtOther.Text = "Freezes"
            f.cboErrorType.SelectedIndex = 1
            Assert.False(f.txtOther.Visible)
            Assert.Equal("", f.txtOther.Text)
            f.cboErrorType.SelectedIndex = 2
            f.txtOther.Text = "Crashes"
            f.txtScreen.Text = "Main"
            f.txtDescription.Text = "Clicked New"
            f.txtError.Text = "Boom"
            f.rdoEmailRegistration.Checked = True
            Answer(Press("OK"))
            f.btnSubmit.PerformClick()
            Assert.True(f.IsDisposed)
            Dim report = ws.Report()
            Assert.StartsWith("ERROR REPORT", report)
            Assert.Contains("Screen:  Main", report)
            Assert.Contains("Crashes", report)
            Assert.Contains("Clicked New", report)
            Assert.EndsWith("Boom", report)
        End Using
    End Sub

    <Fact>
    Public Sub ContactInfoLinkShowsTheRegistration()
        Using ws As New Workspace
            ws.Register("Ann Lee", "Hill School", "ann@hill.example")
            Call New SuggestionReport("Merit Keeper", "Bob").Generate()
            Dim f = OpenForm(Of frmSuggestion)()
            Dim shown As String = Nothing
            Answer(Dialog(Of frmContactInfo)(Sub(c)
                                                  shown = String.Join("|", c.lblUserName.Text, c.lblContact.Text, c.lblSchool.Text, c.lblEmail.Text)
                                                  c.Close()
                                              End Sub))
            Raise(f.lblViewContactInfo, "OnLinkClicked")
            Assert.Equal("Bob|Ann Lee|Hill School|ann@hill.example", shown)
        End Using
    End Sub
End Class
