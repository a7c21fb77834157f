' Confirms a finished backup and closes itself after five seconds. Load sets the counter and
' starts tmrBackup. Each Tick lowers the counter and then either closes the form or refreshes the
' label through ShowSeconds.
Partial Friend Class frmBackupComplete

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim CurSeconds As Integer

    Private Sub tmrBackup_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBackup.Tick

        CurSeconds = CurSeconds - 1

        ' The counter starts at 5, so it reaches 0 on the fifth tick and the form closes.
        If CurSeconds = 0 Then
            Me.Close()
        Else
            ShowSeconds()
        End If

    End Sub

    Private Sub ShowSeconds()

        ' Below 2 the label switches to the singular "second".
        If CurSeconds > 1 Then
            lblSeconds.Text = "This box will close in " & CurSeconds.ToString & " seconds."
        Else
            lblSeconds.Text = "This box will close in 1 second."
        End If

    End Sub

    Private Sub frmBackupComplete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CurSeconds = 5

        ShowSeconds()

        tmrBackup.Start()

    End Sub

End Class
