Partial Friend Class frmSuggestion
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
    Friend WithEvents lblRegistrationMethod As System.Windows.Forms.Label
    Friend WithEvents txtSuggestion As System.Windows.Forms.RichTextBox
    Friend WithEvents cboProduct As System.Windows.Forms.ComboBox
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents lblViewContactInfo As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rdoOnlineRegistration As System.Windows.Forms.RadioButton
    Friend WithEvents rdoEmailRegistration As System.Windows.Forms.RadioButton
    Friend WithEvents txtAuthor As System.Windows.Forms.TextBox
    Friend WithEvents lblSuggestion As System.Windows.Forms.Label
    Friend WithEvents lblProductLabel As System.Windows.Forms.Label
    Friend WithEvents lblAuthor As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSuggestion))
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.rdoOnlineRegistration = New System.Windows.Forms.RadioButton()
        Me.rdoEmailRegistration = New System.Windows.Forms.RadioButton()
        Me.lblRegistrationMethod = New System.Windows.Forms.Label()
        Me.lblProductLabel = New System.Windows.Forms.Label()
        Me.lblSuggestion = New System.Windows.Forms.Label()
        Me.txtSuggestion = New System.Windows.Forms.RichTextBox()
        Me.cboProduct = New System.Windows.Forms.ComboBox()
        Me.txtAuthor = New System.Windows.Forms.TextBox()
        Me.lblAuthor = New System.Windows.Forms.Label()
        Me.lblViewContactInfo = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'btnSubmit
        '
        Me.btnSubmit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSubmit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.Location = New System.Drawing.Point(452, 336)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(64, 24)
        Me.btnSubmit.TabIndex = 5
        Me.btnSubmit.Text = "Submit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(378, 336)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 24)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        '
        'rdoOnlineRegistration
        '
        Me.rdoOnlineRegistration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdoOnlineRegistration.Checked = True
        Me.rdoOnlineRegistration.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoOnlineRegistration.Location = New System.Drawing.Point(152, 336)
        Me.rdoOnlineRegistration.Name = "rdoOnlineRegistration"
        Me.rdoOnlineRegistration.Size = New System.Drawing.Size(90, 24)
        Me.rdoOnlineRegistration.TabIndex = 2
        Me.rdoOnlineRegistration.TabStop = True
        Me.rdoOnlineRegistration.Text = "Online"
        '
        'rdoEmailRegistration
        '
        Me.rdoEmailRegistration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdoEmailRegistration.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoEmailRegistration.Location = New System.Drawing.Point(226, 336)
        Me.rdoEmailRegistration.Name = "rdoEmailRegistration"
        Me.rdoEmailRegistration.Size = New System.Drawing.Size(90, 24)
        Me.rdoEmailRegistration.TabIndex = 3
        Me.rdoEmailRegistration.Text = "By Email"
        '
        'lblRegistrationMethod
        '
        Me.lblRegistrationMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRegistrationMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistrationMethod.Location = New System.Drawing.Point(12, 336)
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
        'lblSuggestion
        '
        Me.lblSuggestion.Location = New System.Drawing.Point(12, 50)
        Me.lblSuggestion.Name = "lblSuggestion"
        Me.lblSuggestion.Size = New System.Drawing.Size(196, 23)
        Me.lblSuggestion.TabIndex = 59
        Me.lblSuggestion.Text = "Suggestion / Comment:"
        Me.lblSuggestion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSuggestion
        '
        Me.txtSuggestion.AutoWordSelection = True
        Me.txtSuggestion.HideSelection = False
        Me.txtSuggestion.Location = New System.Drawing.Point(14, 76)
        Me.txtSuggestion.Name = "txtSuggestion"
        Me.txtSuggestion.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtSuggestion.ShowSelectionMargin = True
        Me.txtSuggestion.Size = New System.Drawing.Size(502, 212)
        Me.txtSuggestion.TabIndex = 1
        Me.txtSuggestion.Text = ""
        '
        'cboProduct
        '
        Me.cboProduct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProduct.Location = New System.Drawing.Point(70, 14)
        Me.cboProduct.Name = "cboProduct"
        Me.cboProduct.Size = New System.Drawing.Size(174, 24)
        Me.cboProduct.TabIndex = 0
        '
        'txtAuthor
        '
        Me.txtAuthor.Location = New System.Drawing.Point(346, 14)
        Me.txtAuthor.Name = "txtAuthor"
        Me.txtAuthor.Size = New System.Drawing.Size(170, 23)
        Me.txtAuthor.TabIndex = 60
        Me.txtAuthor.Text = ""
        '
        'lblAuthor
        '
        Me.lblAuthor.Location = New System.Drawing.Point(256, 14)
        Me.lblAuthor.Name = "lblAuthor"
        Me.lblAuthor.Size = New System.Drawing.Size(98, 23)
        Me.lblAuthor.TabIndex = 61
        Me.lblAuthor.Text = "Submitted by:"
        Me.lblAuthor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblViewContactInfo
        '
        Me.lblViewContactInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblViewContactInfo.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblViewContactInfo.Location = New System.Drawing.Point(96, 300)
        Me.lblViewContactInfo.Name = "lblViewContactInfo"
        Me.lblViewContactInfo.Size = New System.Drawing.Size(336, 23)
        Me.lblViewContactInfo.TabIndex = 62
        Me.lblViewContactInfo.TabStop = True
        Me.lblViewContactInfo.Text = "View contact information to be sent with this report"
        Me.lblViewContactInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSuggestion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(532, 372)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblViewContactInfo, Me.txtAuthor, Me.lblAuthor, Me.cboProduct, Me.rdoEmailRegistration, Me.lblProductLabel, Me.btnSubmit, Me.btnCancel, Me.rdoOnlineRegistration, Me.lblRegistrationMethod, Me.lblSuggestion, Me.txtSuggestion})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSuggestion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZentaDor Suggestion Form"
        Me.ResumeLayout(False)

    End Sub
End Class
