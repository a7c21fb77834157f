Partial Class frmErrorReport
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmErrorReport))
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.rdoOnlineRegistration = New System.Windows.Forms.RadioButton()
        Me.rdoEmailRegistration = New System.Windows.Forms.RadioButton()
        Me.lblRegistrationMethod = New System.Windows.Forms.Label()
        Me.lblProductLabel = New System.Windows.Forms.Label()
        Me.lblScreen = New System.Windows.Forms.Label()
        Me.txtScreen = New System.Windows.Forms.TextBox()
        Me.lblErrorType = New System.Windows.Forms.Label()
        Me.cboErrorType = New System.Windows.Forms.ComboBox()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.lblOther = New System.Windows.Forms.Label()
        Me.txtOther = New System.Windows.Forms.TextBox()
        Me.lblException = New System.Windows.Forms.Label()
        Me.lblDescribe = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtError = New System.Windows.Forms.TextBox()
        Me.lblAuthor = New System.Windows.Forms.Label()
        Me.txtAuthor = New System.Windows.Forms.TextBox()
        Me.lblViewContactInfo = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'btnSubmit
        '
        Me.btnSubmit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSubmit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.Location = New System.Drawing.Point(452, 444)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(64, 24)
        Me.btnSubmit.TabIndex = 8
        Me.btnSubmit.Text = "Submit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(378, 444)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 24)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'rdoOnlineRegistration
        '
        Me.rdoOnlineRegistration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdoOnlineRegistration.Checked = True
        Me.rdoOnlineRegistration.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoOnlineRegistration.Location = New System.Drawing.Point(152, 444)
        Me.rdoOnlineRegistration.Name = "rdoOnlineRegistration"
        Me.rdoOnlineRegistration.Size = New System.Drawing.Size(90, 24)
        Me.rdoOnlineRegistration.TabIndex = 5
        Me.rdoOnlineRegistration.TabStop = True
        Me.rdoOnlineRegistration.Text = "Online"
        '
        'rdoEmailRegistration
        '
        Me.rdoEmailRegistration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdoEmailRegistration.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoEmailRegistration.Location = New System.Drawing.Point(226, 444)
        Me.rdoEmailRegistration.Name = "rdoEmailRegistration"
        Me.rdoEmailRegistration.Size = New System.Drawing.Size(90, 24)
        Me.rdoEmailRegistration.TabIndex = 6
        Me.rdoEmailRegistration.Text = "By Email"
        '
        'lblRegistrationMethod
        '
        Me.lblRegistrationMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRegistrationMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistrationMethod.Location = New System.Drawing.Point(12, 444)
        Me.lblRegistrationMethod.Name = "lblRegistrationMethod"
        Me.lblRegistrationMethod.Size = New System.Drawing.Size(156, 23)
        Me.lblRegistrationMethod.TabIndex = 52
        Me.lblRegistrationMethod.Text = "Submit this report:"
        Me.lblRegistrationMethod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProductLabel
        '
        Me.lblProductLabel.Location = New System.Drawing.Point(12, 14)
        Me.lblProductLabel.Name = "lblProductLabel"
        Me.lblProductLabel.Size = New System.Drawing.Size(70, 23)
        Me.lblProductLabel.TabIndex = 59
        Me.lblProductLabel.Text = "Product:"
        Me.lblProductLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblScreen
        '
        Me.lblScreen.Location = New System.Drawing.Point(12, 42)
        Me.lblScreen.Name = "lblScreen"
        Me.lblScreen.Size = New System.Drawing.Size(300, 23)
        Me.lblScreen.TabIndex = 59
        Me.lblScreen.Text = "Screen or dialog box where the error was found:"
        Me.lblScreen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtScreen
        '
        Me.txtScreen.Location = New System.Drawing.Point(14, 66)
        Me.txtScreen.Name = "txtScreen"
        Me.txtScreen.Size = New System.Drawing.Size(504, 23)
        Me.txtScreen.TabIndex = 0
        Me.txtScreen.Text = ""
        '
        'lblErrorType
        '
        Me.lblErrorType.Location = New System.Drawing.Point(12, 100)
        Me.lblErrorType.Name = "lblErrorType"
        Me.lblErrorType.Size = New System.Drawing.Size(104, 23)
        Me.lblErrorType.TabIndex = 59
        Me.lblErrorType.Text = "Type of Error:"
        Me.lblErrorType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboErrorType
        '
        Me.cboErrorType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboErrorType.Items.AddRange(New Object() {"""Unhandled Exception"" error", "Program does not work properly", "Other"})
        Me.cboErrorType.Location = New System.Drawing.Point(14, 124)
        Me.cboErrorType.Name = "cboErrorType"
        Me.cboErrorType.Size = New System.Drawing.Size(222, 24)
        Me.cboErrorType.TabIndex = 1
        '
        'lblProduct
        '
        Me.lblProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblProduct.Location = New System.Drawing.Point(70, 14)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(166, 23)
        Me.lblProduct.TabIndex = 59
        Me.lblProduct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOther
        '
        Me.lblOther.Location = New System.Drawing.Point(248, 100)
        Me.lblOther.Name = "lblOther"
        Me.lblOther.Size = New System.Drawing.Size(184, 23)
        Me.lblOther.TabIndex = 59
        Me.lblOther.Text = "Describe the type of error:"
        Me.lblOther.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOther.Visible = False
        '
        'txtOther
        '
        Me.txtOther.Location = New System.Drawing.Point(250, 124)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(268, 23)
        Me.txtOther.TabIndex = 2
        Me.txtOther.Text = ""
        Me.txtOther.Visible = False
        '
        'lblException
        '
        Me.lblException.Location = New System.Drawing.Point(12, 238)
        Me.lblException.Name = "lblException"
        Me.lblException.Size = New System.Drawing.Size(430, 23)
        Me.lblException.TabIndex = 59
        Me.lblException.Text = "Describe the error, or paste the text from the unhandled exception:"
        Me.lblException.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescribe
        '
        Me.lblDescribe.Location = New System.Drawing.Point(12, 162)
        Me.lblDescribe.Name = "lblDescribe"
        Me.lblDescribe.Size = New System.Drawing.Size(346, 23)
        Me.lblDescribe.TabIndex = 59
        Me.lblDescribe.Text = "Describe what you were doing when the error occurred:"
        Me.lblDescribe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(14, 186)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(502, 42)
        Me.txtDescription.TabIndex = 3
        Me.txtDescription.Text = ""
        '
        'txtError
        '
        Me.txtError.Location = New System.Drawing.Point(14, 262)
        Me.txtError.Multiline = True
        Me.txtError.Name = "txtError"
        Me.txtError.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtError.Size = New System.Drawing.Size(502, 136)
        Me.txtError.TabIndex = 4
        Me.txtError.Text = ""
        '
        'lblAuthor
        '
        Me.lblAuthor.Location = New System.Drawing.Point(254, 14)
        Me.lblAuthor.Name = "lblAuthor"
        Me.lblAuthor.Size = New System.Drawing.Size(98, 23)
        Me.lblAuthor.TabIndex = 59
        Me.lblAuthor.Text = "Submitted by:"
        Me.lblAuthor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAuthor
        '
        Me.txtAuthor.Location = New System.Drawing.Point(344, 14)
        Me.txtAuthor.Name = "txtAuthor"
        Me.txtAuthor.Size = New System.Drawing.Size(174, 23)
        Me.txtAuthor.TabIndex = 2
        Me.txtAuthor.Text = ""
        '
        'lblViewContactInfo
        '
        Me.lblViewContactInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblViewContactInfo.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblViewContactInfo.Location = New System.Drawing.Point(98, 410)
        Me.lblViewContactInfo.Name = "lblViewContactInfo"
        Me.lblViewContactInfo.Size = New System.Drawing.Size(336, 23)
        Me.lblViewContactInfo.TabIndex = 60
        Me.lblViewContactInfo.TabStop = True
        Me.lblViewContactInfo.Text = "View contact information to be sent with this report"
        Me.lblViewContactInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmErrorReport
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(532, 480)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblViewContactInfo, Me.txtAuthor, Me.lblAuthor, Me.rdoEmailRegistration, Me.txtDescription, Me.lblDescribe, Me.lblProduct, Me.txtScreen, Me.lblProductLabel, Me.btnSubmit, Me.btnCancel, Me.lblScreen, Me.lblErrorType, Me.cboErrorType, Me.lblOther, Me.txtOther, Me.rdoOnlineRegistration, Me.lblRegistrationMethod, Me.lblException, Me.txtError})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmErrorReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZentaDor Error Report"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rdoOnlineRegistration As System.Windows.Forms.RadioButton
    Friend WithEvents lblViewContactInfo As System.Windows.Forms.LinkLabel
    Friend WithEvents rdoEmailRegistration As System.Windows.Forms.RadioButton
    Friend WithEvents lblRegistrationMethod As System.Windows.Forms.Label
    Friend WithEvents txtAuthor As System.Windows.Forms.TextBox
    Friend WithEvents lblScreen As System.Windows.Forms.Label
    Friend WithEvents txtScreen As System.Windows.Forms.TextBox
    Friend WithEvents lblErrorType As System.Windows.Forms.Label
    Friend WithEvents lblAuthor As System.Windows.Forms.Label
    Friend WithEvents lblProductLabel As System.Windows.Forms.Label
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents cboErrorType As System.Windows.Forms.ComboBox
    Friend WithEvents txtError As System.Windows.Forms.TextBox
    Friend WithEvents lblOther As System.Windows.Forms.Label
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents lblException As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblDescribe As System.Windows.Forms.Label
End Class
