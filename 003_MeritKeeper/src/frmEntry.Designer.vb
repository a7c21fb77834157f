Partial Class frmEntry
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
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents dtpDateIssued As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblDateIssued As System.Windows.Forms.Label
    Friend WithEvents numMerits As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblReason As System.Windows.Forms.Label
    Friend WithEvents lblMeritsAwarded As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblDateIssued = New System.Windows.Forms.Label
        Me.lblReason = New System.Windows.Forms.Label
        Me.lblMeritsAwarded = New System.Windows.Forms.Label
        Me.numMerits = New System.Windows.Forms.NumericUpDown
        Me.dtpDateIssued = New System.Windows.Forms.DateTimePicker
        Me.txtReason = New System.Windows.Forms.TextBox
        CType(Me.numMerits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(92, 126)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Enabled = False
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(166, 126)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(64, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'lblDateIssued
        '
        Me.lblDateIssued.Location = New System.Drawing.Point(10, 10)
        Me.lblDateIssued.Name = "lblDateIssued"
        Me.lblDateIssued.Size = New System.Drawing.Size(86, 23)
        Me.lblDateIssued.TabIndex = 2
        Me.lblDateIssued.Text = "Date Issued"
        Me.lblDateIssued.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReason
        '
        Me.lblReason.Location = New System.Drawing.Point(10, 66)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(58, 23)
        Me.lblReason.TabIndex = 3
        Me.lblReason.Text = "Reason"
        Me.lblReason.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMeritsAwarded
        '
        Me.lblMeritsAwarded.Location = New System.Drawing.Point(138, 10)
        Me.lblMeritsAwarded.Name = "lblMeritsAwarded"
        Me.lblMeritsAwarded.TabIndex = 4
        Me.lblMeritsAwarded.Text = "Merits Awarded"
        Me.lblMeritsAwarded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numMerits
        '
        Me.numMerits.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.numMerits.Location = New System.Drawing.Point(140, 32)
        Me.numMerits.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.numMerits.Name = "numMerits"
        Me.numMerits.Size = New System.Drawing.Size(54, 23)
        Me.numMerits.TabIndex = 0
        Me.numMerits.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtpDateIssued
        '
        Me.dtpDateIssued.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDateIssued.Location = New System.Drawing.Point(12, 32)
        Me.dtpDateIssued.Name = "dtpDateIssued"
        Me.dtpDateIssued.Size = New System.Drawing.Size(116, 23)
        Me.dtpDateIssued.TabIndex = 4
        '
        'txtReason
        '
        Me.txtReason.Location = New System.Drawing.Point(12, 86)
        Me.txtReason.MaxLength = 20
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(218, 23)
        Me.txtReason.TabIndex = 1
        Me.txtReason.Text = ""
        '
        'frmEntry
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(244, 164)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtReason, Me.dtpDateIssued, Me.numMerits, Me.lblMeritsAwarded, Me.lblReason, Me.lblDateIssued, Me.btnOK, Me.btnCancel})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEntry"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Merit Entry"
        CType(Me.numMerits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
