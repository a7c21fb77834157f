Partial Class frmExitMenu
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
    Friend WithEvents btnCancel As PinkieControls.ButtonXP
    Friend WithEvents lblExit As System.Windows.Forms.Label
    Friend WithEvents lblBackup As System.Windows.Forms.Label
    Friend WithEvents lblCancel As System.Windows.Forms.Label
    Friend WithEvents ttpExitMenu As System.Windows.Forms.ToolTip
    Friend WithEvents btnExit As PinkieControls.ButtonXP
    Friend WithEvents btnBackup As PinkieControls.ButtonXP
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ttpExitMenu = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnBackup = New PinkieControls.ButtonXP
        Me.lblBackup = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnExit = New PinkieControls.ButtonXP
        Me.lblExit = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnCancel = New PinkieControls.ButtonXP
        Me.lblCancel = New System.Windows.Forms.Label
        Me.Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel
        '
        Me.Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1, Me.Panel2, Me.Panel3, Me.Panel4})
        Me.Panel.Location = New System.Drawing.Point(8, 8)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(352, 164)
        Me.Panel.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel4.Location = New System.Drawing.Point(8, 106)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(332, 2)
        Me.Panel4.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnBackup, Me.lblBackup})
        Me.Panel1.Location = New System.Drawing.Point(4, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(340, 44)
        Me.Panel1.TabIndex = 0
        '
        'btnBackup
        '
        Me.btnBackup.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnBackup.Location = New System.Drawing.Point(4, 8)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(120, 28)
        Me.btnBackup.TabIndex = 0
        Me.btnBackup.Text = "Backup and exit"
        Me.ttpExitMenu.SetToolTip(Me.btnBackup, "Save a backup copy of the Merit Keeper database, then close the program.")
        '
        'lblBackup
        '
        Me.lblBackup.Location = New System.Drawing.Point(132, 8)
        Me.lblBackup.Name = "lblBackup"
        Me.lblBackup.Size = New System.Drawing.Size(204, 28)
        Me.lblBackup.TabIndex = 1
        Me.lblBackup.Text = "Backs up the database, then exits."
        Me.lblBackup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnExit, Me.lblExit})
        Me.Panel2.Location = New System.Drawing.Point(4, 60)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(340, 44)
        Me.Panel2.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnExit.Location = New System.Drawing.Point(4, 8)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(120, 28)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "Exit"
        Me.ttpExitMenu.SetToolTip(Me.btnExit, "Close the program without making a backup.")
        '
        'lblExit
        '
        Me.lblExit.Location = New System.Drawing.Point(132, 8)
        Me.lblExit.Name = "lblExit"
        Me.lblExit.Size = New System.Drawing.Size(204, 28)
        Me.lblExit.TabIndex = 1
        Me.lblExit.Text = "Exits without a backup."
        Me.lblExit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnCancel, Me.lblCancel})
        Me.Panel3.Location = New System.Drawing.Point(4, 120)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(340, 44)
        Me.Panel3.TabIndex = 2
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(4, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(120, 28)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.ttpExitMenu.SetToolTip(Me.btnCancel, "Keep the program open.")
        '
        'lblCancel
        '
        Me.lblCancel.Location = New System.Drawing.Point(132, 8)
        Me.lblCancel.Name = "lblCancel"
        Me.lblCancel.Size = New System.Drawing.Size(204, 28)
        Me.lblCancel.TabIndex = 1
        Me.lblCancel.Text = "Returns to Merit Keeper."
        Me.lblCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmExitMenu
        '
        Me.AcceptButton = Me.btnBackup
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(368, 180)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExitMenu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exit Merit Keeper"
        Me.Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
