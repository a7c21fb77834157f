Partial Class frmViewByDate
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

    Friend WithEvents colReason As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lvwMerits As System.Windows.Forms.ListView
    Friend WithEvents colMerits As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMeritID As System.Windows.Forms.ColumnHeader
    Friend WithEvents calMerits As System.Windows.Forms.MonthCalendar
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button
        Me.lvwMerits = New System.Windows.Forms.ListView
        Me.colMeritID = New System.Windows.Forms.ColumnHeader
        Me.colDate = New System.Windows.Forms.ColumnHeader
        Me.colReason = New System.Windows.Forms.ColumnHeader
        Me.colMerits = New System.Windows.Forms.ColumnHeader
        Me.calMerits = New System.Windows.Forms.MonthCalendar
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(520, 214)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 24)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'lvwMerits
        '
        Me.lvwMerits.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colMeritID, Me.colDate, Me.colReason, Me.colMerits})
        Me.lvwMerits.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwMerits.Location = New System.Drawing.Point(244, 16)
        Me.lvwMerits.Name = "lvwMerits"
        Me.lvwMerits.Size = New System.Drawing.Size(340, 186)
        Me.lvwMerits.TabIndex = 5
        Me.lvwMerits.View = System.Windows.Forms.View.Details
        '
        'colMeritID
        '
        Me.colMeritID.Text = "ID"
        Me.colMeritID.Width = 0
        '
        'colDate
        '
        Me.colDate.Text = "Date"
        '
        'colReason
        '
        Me.colReason.Text = "Reason"
        Me.colReason.Width = 195
        '
        'colMerits
        '
        Me.colMerits.Text = "Merits"
        Me.colMerits.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'calMerits
        '
        Me.calMerits.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calMerits.Location = New System.Drawing.Point(14, 16)
        Me.calMerits.MaxSelectionCount = 31
        Me.calMerits.Name = "calMerits"
        Me.calMerits.ShowToday = False
        Me.calMerits.TabIndex = 6
        '
        'frmViewByDate
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(600, 248)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.calMerits, Me.lvwMerits, Me.btnClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmViewByDate"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "View All Merits by Date"
        Me.ResumeLayout(False)

    End Sub

End Class
