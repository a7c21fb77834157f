Option Strict On
Option Explicit On 

Imports Microsoft.Win32

Public Class frmAbout

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Without a border or control box, this link is the visible way to close.
    ''' </summary>
    Private Sub lblClose_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblClose.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Overwrites the designer's placeholder version text.
        lblVersion.Text = "Version " & rkRegKey.GetValue("Version").ToString
    End Sub
End Class
