Partial Class frmPredefinedMerits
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
    Friend WithEvents bnClose As System.Windows.Forms.Button
    Friend WithEvents dgrdPredefinedMerits As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents colReason As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colMeritsIssued As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colPredefinedOrder As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnNewItem As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.bnClose = New System.Windows.Forms.Button
        Me.dgrdPredefinedMerits = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.colPredefinedOrder = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colReason = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colMeritsIssued = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnNewItem = New System.Windows.Forms.Button
        CType(Me.dgrdPredefinedMerits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bnClose
        '
        Me.bnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bnClose.Location = New System.Drawing.Point(326, 222)
        Me.bnClose.Name = "bnClose"
        Me.bnClose.Size = New System.Drawing.Size(64, 24)
        Me.bnClose.TabIndex = 1
        Me.bnClose.Text = "Close"
        '
        'dgrdPredefinedMerits
        '
        Me.dgrdPredefinedMerits.AllowSorting = False
        Me.dgrdPredefinedMerits.AlternatingBackColor = System.Drawing.Color.GhostWhite
        Me.dgrdPredefinedMerits.BackColor = System.Drawing.Color.GhostWhite
        Me.dgrdPredefinedMerits.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgrdPredefinedMerits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgrdPredefinedMerits.CaptionBackColor = System.Drawing.Color.RoyalBlue
        Me.dgrdPredefinedMerits.CaptionFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dgrdPredefinedMerits.CaptionForeColor = System.Drawing.Color.White
        Me.dgrdPredefinedMerits.CaptionVisible = False
        Me.dgrdPredefinedMerits.DataMember = ""
        Me.dgrdPredefinedMerits.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dgrdPredefinedMerits.ForeColor = System.Drawing.Color.MidnightBlue
        Me.dgrdPredefinedMerits.GridLineColor = System.Drawing.Color.RoyalBlue
        Me.dgrdPredefinedMerits.HeaderBackColor = System.Drawing.Color.MidnightBlue
        Me.dgrdPredefinedMerits.HeaderFont = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.dgrdPredefinedMerits.HeaderForeColor = System.Drawing.Color.Lavender
        Me.dgrdPredefinedMerits.LinkColor = System.Drawing.Color.Teal
        Me.dgrdPredefinedMerits.Location = New System.Drawing.Point(12, 16)
        Me.dgrdPredefinedMerits.Name = "dgrdPredefinedMerits"
        Me.dgrdPredefinedMerits.ParentRowsBackColor = System.Drawing.Color.Lavender
        Me.dgrdPredefinedMerits.ParentRowsForeColor = System.Drawing.Color.MidnightBlue
        Me.dgrdPredefinedMerits.PreferredRowHeight = 8
        Me.dgrdPredefinedMerits.SelectionBackColor = System.Drawing.Color.Teal
        Me.dgrdPredefinedMerits.SelectionForeColor = System.Drawing.Color.PaleGreen
        Me.dgrdPredefinedMerits.Size = New System.Drawing.Size(378, 190)
        Me.dgrdPredefinedMerits.TabIndex = 2
        Me.dgrdPredefinedMerits.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.AllowSorting = False
        Me.DataGridTableStyle1.AlternatingBackColor = System.Drawing.Color.GhostWhite
        Me.DataGridTableStyle1.BackColor = System.Drawing.Color.GhostWhite
        Me.DataGridTableStyle1.DataGrid = Me.dgrdPredefinedMerits
        Me.DataGridTableStyle1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.colPredefinedOrder, Me.colReason, Me.colMeritsIssued})
        Me.DataGridTableStyle1.GridLineColor = System.Drawing.Color.RoyalBlue
        Me.DataGridTableStyle1.HeaderBackColor = System.Drawing.Color.MidnightBlue
        Me.DataGridTableStyle1.HeaderFont = New System.Drawing.Font("Tahoma", 10.0!)
        Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.Color.Lavender
        Me.DataGridTableStyle1.LinkColor = System.Drawing.Color.Teal
        Me.DataGridTableStyle1.MappingName = "PredefinedMerits"
        Me.DataGridTableStyle1.SelectionBackColor = System.Drawing.Color.Teal
        Me.DataGridTableStyle1.SelectionForeColor = System.Drawing.Color.PaleGreen
        '
        'colPredefinedOrder
        '
        Me.colPredefinedOrder.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.colPredefinedOrder.Format = ""
        Me.colPredefinedOrder.FormatInfo = Nothing
        Me.colPredefinedOrder.HeaderText = "Order"
        Me.colPredefinedOrder.MappingName = "PredefinedOrder"
        Me.colPredefinedOrder.NullText = ""
        Me.colPredefinedOrder.Width = 62
        '
        'colReason
        '
        Me.colReason.Format = ""
        Me.colReason.FormatInfo = Nothing
        Me.colReason.HeaderText = "Reason"
        Me.colReason.MappingName = "Reason"
        Me.colReason.NullText = ""
        Me.colReason.Width = 200
        '
        'colMeritsIssued
        '
        Me.colMeritsIssued.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.colMeritsIssued.Format = ""
        Me.colMeritsIssued.FormatInfo = Nothing
        Me.colMeritsIssued.HeaderText = " Merits"
        Me.colMeritsIssued.MappingName = "MeritsIssued"
        Me.colMeritsIssued.NullText = ""
        Me.colMeritsIssued.Width = 55
        '
        'btnNewItem
        '
        Me.btnNewItem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNewItem.Location = New System.Drawing.Point(12, 220)
        Me.btnNewItem.Name = "btnNewItem"
        Me.btnNewItem.Size = New System.Drawing.Size(64, 24)
        Me.btnNewItem.TabIndex = 3
        Me.btnNewItem.Text = "New"
        '
        'frmPredefinedMerits
        '
        Me.AcceptButton = Me.bnClose
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(402, 256)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnNewItem, Me.dgrdPredefinedMerits, Me.bnClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPredefinedMerits"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Predefined Merits"
        CType(Me.dgrdPredefinedMerits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
