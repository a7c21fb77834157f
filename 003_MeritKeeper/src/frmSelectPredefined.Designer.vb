Partial Class frmSelectPredefined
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
    Friend WithEvents lvwPredefinedMerits As System.Windows.Forms.ListView
    Friend WithEvents colBlank As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dtpDateIssued As System.Windows.Forms.DateTimePicker
    Friend WithEvents colReason As System.Windows.Forms.ColumnHeader
    Friend WithEvents MeritsIssued As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblDateIssued As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lvwPredefinedMerits = New System.Windows.Forms.ListView
        Me.colBlank = New System.Windows.Forms.ColumnHeader
        Me.colReason = New System.Windows.Forms.ColumnHeader
        Me.MeritsIssued = New System.Windows.Forms.ColumnHeader
        Me.dtpDateIssued = New System.Windows.Forms.DateTimePicker
        Me.lblDateIssued = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(234, 216)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 24)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        '
        'lvwPredefinedMerits
        '
        Me.lvwPredefinedMerits.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvwPredefinedMerits.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colBlank, Me.colReason, Me.MeritsIssued})
        Me.lvwPredefinedMerits.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lvwPredefinedMerits.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwPredefinedMerits.FullRowSelect = True
        Me.lvwPredefinedMerits.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwPredefinedMerits.Location = New System.Drawing.Point(14, 12)
        Me.lvwPredefinedMerits.MultiSelect = False
        Me.lvwPredefinedMerits.Name = "lvwPredefinedMerits"
        Me.lvwPredefinedMerits.Size = New System.Drawing.Size(284, 192)
        Me.lvwPredefinedMerits.TabIndex = 2
        Me.lvwPredefinedMerits.View = System.Windows.Forms.View.Details
        '
        'colBlank
        '
        Me.colBlank.Width = 0
        '
        'colReason
        '
        Me.colReason.Text = "Reason"
        Me.colReason.Width = 200
        '
        'MeritsIssued
        '
        Me.MeritsIssued.Text = "Merits"
        Me.MeritsIssued.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtpDateIssued
        '
        Me.dtpDateIssued.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDateIssued.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDateIssued.Location = New System.Drawing.Point(94, 216)
        Me.dtpDateIssued.Name = "dtpDateIssued"
        Me.dtpDateIssued.Size = New System.Drawing.Size(116, 23)
        Me.dtpDateIssued.TabIndex = 6
        '
        'lblDateIssued
        '
        Me.lblDateIssued.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateIssued.Location = New System.Drawing.Point(12, 216)
        Me.lblDateIssued.Name = "lblDateIssued"
        Me.lblDateIssued.Size = New System.Drawing.Size(86, 23)
        Me.lblDateIssued.TabIndex = 5
        Me.lblDateIssued.Text = "Date Issued:"
        Me.lblDateIssued.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSelectPredefined
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(310, 250)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.dtpDateIssued, Me.lblDateIssued, Me.lvwPredefinedMerits, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectPredefined"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Merits to Issue"
        Me.ResumeLayout(False)

    End Sub

End Class
