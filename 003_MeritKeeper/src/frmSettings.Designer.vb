Partial Class frmSettings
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

    Friend WithEvents grpBackup As System.Windows.Forms.GroupBox
    Friend WithEvents txtSchoolName As System.Windows.Forms.TextBox
    Friend WithEvents lblSchoolName As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    Friend WithEvents lblDoubleClick As System.Windows.Forms.Label
    Friend WithEvents grpProgramBehavior As System.Windows.Forms.GroupBox
    Friend WithEvents chkCreateBackup As System.Windows.Forms.CheckBox
    Friend WithEvents cboDoubleClick As System.Windows.Forms.ComboBox
    Friend WithEvents cboStudentDisplay As System.Windows.Forms.ComboBox
    Friend WithEvents rdoAskBackup As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAutoBackup As System.Windows.Forms.RadioButton

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblDisplay = New System.Windows.Forms.Label()
        Me.lblDoubleClick = New System.Windows.Forms.Label()
        Me.grpProgramBehavior = New System.Windows.Forms.GroupBox()
        Me.cboStudentDisplay = New System.Windows.Forms.ComboBox()
        Me.cboDoubleClick = New System.Windows.Forms.ComboBox()
        Me.grpBackup = New System.Windows.Forms.GroupBox()
        Me.rdoAutoBackup = New System.Windows.Forms.RadioButton()
        Me.rdoAskBackup = New System.Windows.Forms.RadioButton()
        Me.chkCreateBackup = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblSchoolName = New System.Windows.Forms.Label()
        Me.txtSchoolName = New System.Windows.Forms.TextBox()
        Me.grpProgramBehavior.SuspendLayout()
        Me.grpBackup.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(496, 188)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(64, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'lblDisplay
        '
        Me.lblDisplay.Location = New System.Drawing.Point(16, 26)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(186, 24)
        Me.lblDisplay.TabIndex = 2
        Me.lblDisplay.Text = "Display student names like:"
        '
        'lblDoubleClick
        '
        Me.lblDoubleClick.Location = New System.Drawing.Point(16, 90)
        Me.lblDoubleClick.Name = "lblDoubleClick"
        Me.lblDoubleClick.Size = New System.Drawing.Size(248, 24)
        Me.lblDoubleClick.TabIndex = 2
        Me.lblDoubleClick.Text = "Action for double-clicking student name:"
        '
        'grpProgramBehavior
        '
        Me.grpProgramBehavior.Controls.AddRange(New System.Windows.Forms.Control() {Me.cboStudentDisplay, Me.cboDoubleClick, Me.lblDisplay, Me.lblDoubleClick})
        Me.grpProgramBehavior.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.grpProgramBehavior.Location = New System.Drawing.Point(294, 22)
        Me.grpProgramBehavior.Name = "grpProgramBehavior"
        Me.grpProgramBehavior.Size = New System.Drawing.Size(266, 154)
        Me.grpProgramBehavior.TabIndex = 3
        Me.grpProgramBehavior.TabStop = False
        Me.grpProgramBehavior.Text = "Program Behavior"
        '
        'cboStudentDisplay
        '
        Me.cboStudentDisplay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStudentDisplay.Items.AddRange(New Object() {"Doe, Jane", "Jane Doe"})
        Me.cboStudentDisplay.Location = New System.Drawing.Point(18, 50)
        Me.cboStudentDisplay.Name = "cboStudentDisplay"
        Me.cboStudentDisplay.Size = New System.Drawing.Size(174, 24)
        Me.cboStudentDisplay.TabIndex = 4
        '
        'cboDoubleClick
        '
        Me.cboDoubleClick.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDoubleClick.Items.AddRange(New Object() {"New entry", "New predefined entry", "View all merits", "View merits by date", "Rename student"})
        Me.cboDoubleClick.Location = New System.Drawing.Point(18, 112)
        Me.cboDoubleClick.Name = "cboDoubleClick"
        Me.cboDoubleClick.Size = New System.Drawing.Size(174, 24)
        Me.cboDoubleClick.TabIndex = 3
        '
        'grpBackup
        '
        Me.grpBackup.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoAutoBackup, Me.rdoAskBackup, Me.chkCreateBackup})
        Me.grpBackup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.grpBackup.Location = New System.Drawing.Point(12, 76)
        Me.grpBackup.Name = "grpBackup"
        Me.grpBackup.Size = New System.Drawing.Size(266, 100)
        Me.grpBackup.TabIndex = 0
        Me.grpBackup.TabStop = False
        Me.grpBackup.Text = "Backup"
        '
        'rdoAutoBackup
        '
        Me.rdoAutoBackup.Checked = True
        Me.rdoAutoBackup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rdoAutoBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAutoBackup.Location = New System.Drawing.Point(36, 46)
        Me.rdoAutoBackup.Name = "rdoAutoBackup"
        Me.rdoAutoBackup.Size = New System.Drawing.Size(196, 24)
        Me.rdoAutoBackup.TabIndex = 7
        Me.rdoAutoBackup.TabStop = True
        Me.rdoAutoBackup.Text = "Create backup automatically"
        '
        'rdoAskBackup
        '
        Me.rdoAskBackup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rdoAskBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAskBackup.Location = New System.Drawing.Point(36, 68)
        Me.rdoAskBackup.Name = "rdoAskBackup"
        Me.rdoAskBackup.Size = New System.Drawing.Size(196, 24)
        Me.rdoAskBackup.TabIndex = 6
        Me.rdoAskBackup.Text = "Ask before creating backup"
        '
        'chkCreateBackup
        '
        Me.chkCreateBackup.Checked = True
        Me.chkCreateBackup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCreateBackup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkCreateBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCreateBackup.Location = New System.Drawing.Point(16, 24)
        Me.chkCreateBackup.Name = "chkCreateBackup"
        Me.chkCreateBackup.Size = New System.Drawing.Size(174, 24)
        Me.chkCreateBackup.TabIndex = 8
        Me.chkCreateBackup.Text = " Create backup on exit"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(424, 188)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'lblSchoolName
        '
        Me.lblSchoolName.Location = New System.Drawing.Point(10, 20)
        Me.lblSchoolName.Name = "lblSchoolName"
        Me.lblSchoolName.Size = New System.Drawing.Size(124, 24)
        Me.lblSchoolName.TabIndex = 2
        Me.lblSchoolName.Text = "School Name:"
        '
        'txtSchoolName
        '
        Me.txtSchoolName.Location = New System.Drawing.Point(12, 42)
        Me.txtSchoolName.Name = "txtSchoolName"
        Me.txtSchoolName.Size = New System.Drawing.Size(264, 23)
        Me.txtSchoolName.TabIndex = 4
        Me.txtSchoolName.Text = ""
        '
        'frmSettings
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(572, 224)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtSchoolName, Me.grpProgramBehavior, Me.btnOK, Me.grpBackup, Me.btnCancel, Me.lblSchoolName})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.grpProgramBehavior.ResumeLayout(False)
        Me.grpBackup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
