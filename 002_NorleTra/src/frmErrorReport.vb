' Collects an error report from the user and either sends it online or saves it to a text file. On
' load it reads the first row of a registration XML file at a fixed path into drwReg, which
' WriteEmail and the contact-info link read later, so Load must run before either. Submit copies
' the displayed product and the edited author back into the fields, builds EmailMessage through
' WriteEmail, and passes it to RRWizard.
Imports System.Xml
Friend Class frmErrorReport

    Private Product As String
    Private EmailMessage As String
    Private Author As String
    Private dsRegistration As DataSet
    Private drwReg As DataRow

    Public Sub New(ByVal Product As String, ByVal Author As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.Product = Product
        Me.Author = Author

    End Sub

    Private Sub cboErrorType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboErrorType.SelectedIndexChanged
        ' The "other" label and text box show only when the third entry (index 2) is chosen.
        lblOther.Visible = cboErrorType.SelectedIndex = 2
        txtOther.Visible = cboErrorType.SelectedIndex = 2
        ' Choosing any other entry clears the typed text so it does not reach the report.
        If cboErrorType.SelectedIndex <> 2 Then
            txtOther.Clear()
        End If
    End Sub

    Private Sub frmErrorReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load the XML file to get the contact info
        dsRegistration = New DataSet("Registration")
        dsRegistration.ReadXmlSchema("C:\RRUserRegistration.xml")
        dsRegistration.ReadXml("C:\RRUserRegistration.xml")
        ' Only the first row of the first table is used, so a file with no rows makes this throw.
        drwReg = dsRegistration.Tables(0).Rows(0)

        cboErrorType.SelectedIndex = 0
        lblProduct.Text = Product

        ' An empty author given to the constructor falls back to the registered contact person.
        If Author = "" Then
            txtAuthor.Text = drwReg.Item("ContactPerson").ToString
        Else
            txtAuthor.Text = Author
        End If

    End Sub

    Friend Sub WriteEmail()
        ' Reads the Author and Product fields, which is why btnSubmit_Click refreshes them from
        ' the controls before calling this.
        EmailMessage = "ERROR REPORT" & ControlChars.NewLine & ControlChars.NewLine & _
            "User Information:" & ControlChars.NewLine & _
            Author & ControlChars.NewLine & _
            drwReg.Item("SchoolName").ToString & ControlChars.NewLine & _
            drwReg.Item("EmailAddress").ToString & ControlChars.NewLine & _
            ControlChars.NewLine & _
            "Product:  " & Product & ControlChars.NewLine & ControlChars.NewLine & _
            "Screen:  " & txtScreen.Text & ControlChars.NewLine & ControlChars.NewLine & _
            "Error type: " & cboErrorType.SelectedItem.ToString & "     " & txtOther.Text & ControlChars.NewLine & ControlChars.NewLine & _
            "Action to produce error:" & ControlChars.NewLine & txtDescription.Text & ControlChars.NewLine & ControlChars.NewLine & _
            "Error:" & ControlChars.NewLine & txtError.Text
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        Product = lblProduct.Text
        Author = txtAuthor.Text

        Call WriteEmail()

        ' The online path closes the form only when SendInformation returns True, leaving it open
        ' to retry; the text-file path always closes.
        If rdoOnlineRegistration.Checked = True Then
            Me.Cursor = Cursors.WaitCursor

            'Check that an email can be sent
            If RRWizard.SendInformation(Product, _
                RRWizard.ReportType.ErrorReport, _
                EmailMessage) Then
                Me.Close()
            End If

            Me.Cursor = Cursors.Default
        Else
            RRWizard.CreateTextFile(Product, EmailMessage)

            Me.Close()

        End If


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub lblViewContactInfo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblViewContactInfo.LinkClicked
        ' Passes the edited author text along with the registered contact details.
        Dim frmContactInfoView As New frmContactInfo(txtAuthor.Text, drwReg.Item("ContactPerson").ToString, _
            drwReg.Item("SchoolName").ToString, _
            drwReg.Item("EmailAddress").ToString)
        frmContactInfoView.ShowDialog()
    End Sub
End Class
