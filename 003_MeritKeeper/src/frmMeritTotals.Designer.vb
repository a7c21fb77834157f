Partial Class frmMeritTotals
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents colStudents As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMerits As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBlank As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwMerits As System.Windows.Forms.ListView
    Friend WithEvents btnClose As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button
        Me.lvwMerits = New System.Windows.Forms.ListView
        Me.colStudents = New System.Windows.Forms.ColumnHeader
        Me.colMerits = New System.Windows.Forms.ColumnHeader
        Me.colBlank = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(208, 286)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 24)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'lvwMerits
        '
        Me.lvwMerits.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colBlank, Me.colStudents, Me.colMerits})
        Me.lvwMerits.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwMerits.Location = New System.Drawing.Point(12, 16)
        Me.lvwMerits.MultiSelect = False
        Me.lvwMerits.Name = "lvwMerits"
        Me.lvwMerits.Size = New System.Drawing.Size(260, 256)
        Me.lvwMerits.TabIndex = 2
        Me.lvwMerits.View = System.Windows.Forms.View.Details
        '
        'colStudents
        '
        Me.colStudents.Text = "Students"
        Me.colStudents.Width = 140
        '
        'colMerits
        '
        Me.colMerits.Text = "Total Merits"
        Me.colMerits.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colMerits.Width = 94
        '
        'colBlank
        '
        Me.colBlank.Width = 0
        '
        'frmMeritTotals
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(284, 322)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lvwMerits, Me.btnClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMeritTotals"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Merit Totals"
        Me.ResumeLayout(False)

    End Sub

End Class
