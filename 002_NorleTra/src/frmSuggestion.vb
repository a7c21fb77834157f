' Collects a product suggestion and submits it by mail or as a desktop text file. On load, the
' form reads the stored registration XML and keeps its first row. The school and email fields from
' that row are later folded into the message. Submitting copies the form fields into Product and
' Author, rebuilds the message, and then delivers it.
Imports System.Data.OleDb
Imports System.Web.Mail

Partial Friend Class frmSuggestion

    Private Product As String
    Private EmailMessage As String
    Private Author As String

    Private dsRegistration As DataSet
    ''' <summary>
    ''' Set in frmSuggestion_Load. WriteEmail and the contact link both read it, so they rely on
    ''' Load having run.
    ''' </summary>
    Private drwReg As DataRow

    Public Sub New(ByVal Product As String, ByVal Author As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Product = Product
        Me.Author = Author

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmSuggestion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'retrieve registration information
        dsRegistration = New DataSet("Registration")
        ' The schema is read before the data so the columns take their schema types. Rows(0) then
        ' requires the file to hold at least one row.
        dsRegistration.ReadXmlSchema("C:\RRUserRegistration.xml")
        dsRegistration.ReadXml("C:\RRUserRegistration.xml")
        drwReg = dsRegistration.Tables(0).Rows(0)

        ' The list offers the caller's product plus a generic new-idea entry, with the caller's
        ' product preselected.
        With cboProduct
            .Items.Add(Product)
            .Items.Add("New Product Idea")
            .SelectedIndex = 0
        End With


        ' An empty author passed at construction falls back to the registered contact person.
        If Author = "" Then
            txtAuthor.Text = drwReg("ContactPerson").ToString
        Else
            txtAuthor.Text = Author
        End If

    End Sub

    ''' <summary>
    ''' Reads the Product and Author fields rather than the controls, so btnSubmit must refresh
    ''' those fields before calling this.
    ''' </summary>
    Friend Sub WriteEmail()

        EmailMessage = "PRODUCT SUGGESTION" & vbCrLf & vbCrLf & _
            "User Information:" & vbCrLf & _
             Author & vbCrLf & _
             drwReg("SchoolName").ToString & vbCrLf & vbCrLf & _
             drwReg("EmailAddress").ToString & vbCrLf & _
             "Product:  " & Product & vbCrLf & vbCrLf & _
             "Suggestion/Comment:  " & vbCrLf & txtSuggestion.Text

    End Sub

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click

        Dim IsSuccessful As Boolean = True

        Product = cboProduct.SelectedItem.ToString
        Author = txtAuthor.Text

        WriteEmail()

        ' On the online route a failed send leaves the form open so the user can retry. The file
        ' route always closes.
        If rdoOnlineRegistration.Checked Then

            'make the cursor an hourglass
            Me.Cursor = Cursors.WaitCursor

            'send email via web/mailserver
            IsSuccessful = SendInformation(Product, ReportType.Suggestion, EmailMessage)
            If IsSuccessful = True Then
                Me.Close()
            End If

            Me.Cursor = Cursors.Default

        Else

            CreateTextFile(Product, EmailMessage)
            Me.Close()

        End If


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub


    Private Sub lblViewContactInfo_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblViewContactInfo.LinkClicked

        ' Shows the currently typed author next to the stored registration values, in a modal
        ' dialog.
        Dim f As New frmContactInfo(txtAuthor.Text, _
            drwReg("ContactPerson").ToString, _
            drwReg("SchoolName").ToString, _
            drwReg("EmailAddress").ToString)
        f.ShowDialog()

    End Sub

End Class
