Partial Friend Class frmRegistrationWizard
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
    Friend WithEvents lblIntro As System.Windows.Forms.Label
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents lblContactPerson As System.Windows.Forms.Label
    Friend WithEvents txtContactPerson As System.Windows.Forms.TextBox
    Friend WithEvents lblSchoolName As System.Windows.Forms.Label
    Friend WithEvents txtSchoolName As System.Windows.Forms.TextBox
    Friend WithEvents lblEmailAddress As System.Windows.Forms.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblRegistrationMethod As System.Windows.Forms.Label
    Friend WithEvents rdoOnlineRegistration As System.Windows.Forms.RadioButton
    Friend WithEvents rdoEmailRegistration As System.Windows.Forms.RadioButton
    Friend WithEvents btnFinish As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblIntro = New System.Windows.Forms.Label()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.lblContactPerson = New System.Windows.Forms.Label()
        Me.txtContactPerson = New System.Windows.Forms.TextBox()
        Me.lblSchoolName = New System.Windows.Forms.Label()
        Me.txtSchoolName = New System.Windows.Forms.TextBox()
        Me.lblEmailAddress = New System.Windows.Forms.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.lblRegistrationMethod = New System.Windows.Forms.Label()
        Me.rdoOnlineRegistration = New System.Windows.Forms.RadioButton()
        Me.rdoEmailRegistration = New System.Windows.Forms.RadioButton()
        Me.btnFinish = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblIntro
        '
        Me.lblIntro.Location = New System.Drawing.Point(16, 12)
        Me.lblIntro.Name = "lblIntro"
        Me.lblIntro.Size = New System.Drawing.Size(400, 40)
        Me.lblIntro.TabIndex = 0
        Me.lblIntro.Text = "Please register your copy of"
        '
        'lblProduct
        '
        Me.lblProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.Location = New System.Drawing.Point(16, 52)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(400, 23)
        Me.lblProduct.TabIndex = 1
        '
        'lblContactPerson
        '
        Me.lblContactPerson.Location = New System.Drawing.Point(16, 88)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(130, 23)
        Me.lblContactPerson.TabIndex = 2
        Me.lblContactPerson.Text = "Contact person:"
        '
        'txtContactPerson
        '
        Me.txtContactPerson.Location = New System.Drawing.Point(152, 88)
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Size = New System.Drawing.Size(264, 23)
        Me.txtContactPerson.TabIndex = 3
        '
        'lblSchoolName
        '
        Me.lblSchoolName.Location = New System.Drawing.Point(16, 120)
        Me.lblSchoolName.Name = "lblSchoolName"
        Me.lblSchoolName.Size = New System.Drawing.Size(130, 23)
        Me.lblSchoolName.TabIndex = 4
        Me.lblSchoolName.Text = "School name:"
        '
        'txtSchoolName
        '
        Me.txtSchoolName.Location = New System.Drawing.Point(152, 120)
        Me.txtSchoolName.Name = "txtSchoolName"
        Me.txtSchoolName.Size = New System.Drawing.Size(264, 23)
        Me.txtSchoolName.TabIndex = 5
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.Location = New System.Drawing.Point(16, 152)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(130, 23)
        Me.lblEmailAddress.TabIndex = 6
        Me.lblEmailAddress.Text = "Email address:"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(152, 152)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(264, 23)
        Me.txtEmailAddress.TabIndex = 7
        '
        'lblRegistrationMethod
        '
        Me.lblRegistrationMethod.Location = New System.Drawing.Point(16, 188)
        Me.lblRegistrationMethod.Name = "lblRegistrationMethod"
        Me.lblRegistrationMethod.Size = New System.Drawing.Size(130, 23)
        Me.lblRegistrationMethod.TabIndex = 8
        Me.lblRegistrationMethod.Text = "Register:"
        '
        'rdoOnlineRegistration
        '
        Me.rdoOnlineRegistration.Checked = True
        Me.rdoOnlineRegistration.Location = New System.Drawing.Point(152, 188)
        Me.rdoOnlineRegistration.Name = "rdoOnlineRegistration"
        Me.rdoOnlineRegistration.Size = New System.Drawing.Size(90, 24)
        Me.rdoOnlineRegistration.TabIndex = 9
        Me.rdoOnlineRegistration.Text = "Online"
        '
        'rdoEmailRegistration
        '
        Me.rdoEmailRegistration.Location = New System.Drawing.Point(252, 188)
        Me.rdoEmailRegistration.Name = "rdoEmailRegistration"
        Me.rdoEmailRegistration.Size = New System.Drawing.Size(120, 24)
        Me.rdoEmailRegistration.TabIndex = 10
        Me.rdoEmailRegistration.Text = "By Email"
        '
        'btnFinish
        '
        Me.btnFinish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinish.Location = New System.Drawing.Point(344, 228)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(72, 24)
        Me.btnFinish.TabIndex = 11
        Me.btnFinish.Text = "Finish"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(264, 228)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 24)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "Cancel"
        '
        'frmRegistrationWizard
        '
        Me.AcceptButton = Me.btnFinish
        Me.CancelButton = Me.btnCancel
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(432, 268)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblIntro, Me.lblProduct, Me.lblContactPerson, Me.txtContactPerson, Me.lblSchoolName, Me.txtSchoolName, Me.lblEmailAddress, Me.txtEmailAddress, Me.lblRegistrationMethod, Me.rdoOnlineRegistration, Me.rdoEmailRegistration, Me.btnFinish, Me.btnCancel})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistrationWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZentaDor Product Registration"
        Me.ResumeLayout(False)

    End Sub
End Class
