Option Strict On
Option Explicit On 

Imports Microsoft.Win32

''' <summary>
''' Enter or the try-again button returns Retry; Escape or the continue button returns Ignore.
''' </summary>
Public Class frmDatabaseConnectionError

    Public Sub New(ByVal message As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.message = message
    End Sub

    Private message As String

    Private Sub frmDatabaseConnectionError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtError.Text = message
    End Sub
End Class
