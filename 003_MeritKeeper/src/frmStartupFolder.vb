''' <summary>
''' Asks for the folder that holds Merits.mdb when it is not in the stored one; Startup reads
''' txtDirectory after OK.
''' </summary>
Public Class frmStartupFolder

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim Browser As New CustomFolderBrowser.CustomFolderBrowserDialog
        Browser.Description = "Select the folder that holds the Merit Keeper database (Merits.mdb)."
        If Browser.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtDirectory.Text = Browser.SelectedPath
        End If
    End Sub

End Class
