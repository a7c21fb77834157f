''' <summary>
''' Holds the product and author supplied at construction, and Generate opens a non-modal
''' error-report form seeded with both values.
''' </summary>
Public Class ErrorReport

    Private Product As String
    Private Author As String

    Public Sub New(ByVal Product As String, ByVal Author As String)
        MyBase.New()

        Me.Product = Product
        Me.Author = Author

    End Sub

    Public Sub Generate()

        Dim f As New frmErrorReport(Product, Author)
        f.Show()

    End Sub

End Class
