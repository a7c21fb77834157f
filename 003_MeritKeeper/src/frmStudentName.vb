''' <summary>
''' The name dialog of New Student and Rename Student; the caller reads both boxes after OK.
''' </summary>
Public Class frmStudentName

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
