' Delivers a finished report text by one of two routes. SendInformation mails it through a fixed
' SMTP server. CreateTextFile saves it to the desktop so the user can send it by hand. Callers
' build the message text first and choose the route, and both routes tell the user the outcome
' with a message box.
Imports System.IO
Imports System.Web.Mail

Friend Module RRWizard

    Friend Enum ReportType
        ErrorReport
        Suggestion
        Registration
    End Enum

    Friend Enum ReportMethod
        RegisterOnline
        RegisterByEmail
    End Enum

    Friend Sub CreateTextFile(ByVal Product As String, ByVal EmailMessage As String)

        ' Passing False overwrites any earlier RR_Report.txt instead of appending, so the desktop
        ' file only ever holds the latest report.
        Dim strFNum As New StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "\RR_Report.txt", False)

        strFNum.Write(EmailMessage)

        strFNum.Close()

        MessageBox.Show("A text file (''RR_Report'') has been placed on your desktop.  Email Alex Porter at the address below and attach the text file to the email message.  Alternatively, you may open the file, copy the text, and paste it in a new email message." & _
            vbCr & vbCr & "ZentaDor Software:  reports@softwarehouse.example", "Email Message Created", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' The return value is True only when SmtpMail.Send raises no exception. Any failure is caught,
    ''' shown to the user and turned into False, which lets the caller decide whether to keep its
    ''' form open for a retry.
    ''' </summary>
    Friend Function SendInformation(ByVal Product As String, ByVal RepType As ReportType, ByVal EmailMessage As String) As Boolean

        Dim strSubject As String

        ' The subject also titles both result message boxes. For example, ReportType.Suggestion
        ' gives "Product Suggestion".
        Select Case RepType
            Case ReportType.ErrorReport
                strSubject = "Error Report"
            Case ReportType.Suggestion
                strSubject = "Product Suggestion"
            Case ReportType.Registration
                strSubject = "Product Registration"
        End Select

        Dim Message As New System.Web.Mail.MailMessage
        ' SmtpServer is a shared static setting, so it is assigned on every call before sending.
        SmtpMail.SmtpServer = "smtp.softwarehouse.example"

        'Specify the recepient address
        'specify email client you want, to come up in their To: line
        Message.From = "reports@softwarehouse.example"
        Message.To = "reports@softwarehouse.example"

        Message.Subject = strSubject
        Message.Priority = System.Web.Mail.MailPriority.Normal
        Message.Body = EmailMessage
        Message.BodyFormat = MailFormat.Text

        'send the mail and on success
        'present a success message to the user

        Try
            SmtpMail.Send(Message)
            MessageBox.Show("Your report was successfully transmitted!  Thank you!", strSubject, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        Catch
            MessageBox.Show("There was an error in transferring your report.  A connection to the internet may not have been detected.  Make sure your computer or network is online, then try again.", strSubject, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

End Module
