Public Class SuggestionReport

    Private Product As String
    Private Author As String

    Public Sub New(ByVal Product As String, ByVal Author As String)
        Me.Product = Product
        Me.Author = Author
    End Sub

    Public Sub Generate()
        Dim SuggestionForm As New frmSuggestion(Product, Author)
        SuggestionForm.Show()
    End Sub

End Class
