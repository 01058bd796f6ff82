Partial Class Business
    Inherits System.Windows.Forms.UserControl

#Region "Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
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
    Friend WithEvents grbBusiness As System.Windows.Forms.GroupBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblOwnership As System.Windows.Forms.Label
    Friend WithEvents ckSuccessionYes As System.Windows.Forms.CheckBox
    Friend WithEvents ckKeyYes As System.Windows.Forms.CheckBox
    Friend WithEvents ckBenefitYes As System.Windows.Forms.CheckBox
    Friend WithEvents txtNumEmployees As System.Windows.Forms.TextBox
    Friend WithEvents txtType As System.Windows.Forms.TextBox
    Friend WithEvents txtPercentOwner As System.Windows.Forms.TextBox
    Friend WithEvents lblEmployees As System.Windows.Forms.Label
    Friend WithEvents chkPartnerOwner As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbBusiness = New System.Windows.Forms.GroupBox
        Me.chkPartnerOwner = New System.Windows.Forms.CheckBox
        Me.txtNumEmployees = New System.Windows.Forms.TextBox
        Me.ckBenefitYes = New System.Windows.Forms.CheckBox
        Me.ckKeyYes = New System.Windows.Forms.CheckBox
        Me.ckSuccessionYes = New System.Windows.Forms.CheckBox
        Me.lblEmployees = New System.Windows.Forms.Label
        Me.lblOwnership = New System.Windows.Forms.Label
        Me.txtPercentOwner = New System.Windows.Forms.TextBox
        Me.lblType = New System.Windows.Forms.Label
        Me.txtType = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.grbBusiness.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbBusiness
        '
        Me.grbBusiness.Controls.Add(Me.chkPartnerOwner)
        Me.grbBusiness.Controls.Add(Me.txtNumEmployees)
        Me.grbBusiness.Controls.Add(Me.ckBenefitYes)
        Me.grbBusiness.Controls.Add(Me.ckKeyYes)
        Me.grbBusiness.Controls.Add(Me.ckSuccessionYes)
        Me.grbBusiness.Controls.Add(Me.lblEmployees)
        Me.grbBusiness.Controls.Add(Me.lblOwnership)
        Me.grbBusiness.Controls.Add(Me.txtPercentOwner)
        Me.grbBusiness.Controls.Add(Me.lblType)
        Me.grbBusiness.Controls.Add(Me.txtType)
        Me.grbBusiness.Controls.Add(Me.lblName)
        Me.grbBusiness.Controls.Add(Me.txtName)
        Me.grbBusiness.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbBusiness.Location = New System.Drawing.Point(0, 0)
        Me.grbBusiness.Name = "grbBusiness"
        Me.grbBusiness.Size = New System.Drawing.Size(616, 144)
        Me.grbBusiness.TabIndex = 2
        Me.grbBusiness.TabStop = False
        Me.grbBusiness.Text = "Business Information"
        '
        'chkPartnerOwner
        '
        Me.chkPartnerOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPartnerOwner.Location = New System.Drawing.Point(16, 16)
        Me.chkPartnerOwner.Name = "chkPartnerOwner"
        Me.chkPartnerOwner.Size = New System.Drawing.Size(304, 24)
        Me.chkPartnerOwner.TabIndex = 0
        Me.chkPartnerOwner.Tag = "IsPartnerOwner"
        Me.chkPartnerOwner.Text = "Client is a partner/owner of any business enterprise"
        '
        'txtNumEmployees
        '
        Me.txtNumEmployees.Enabled = False
        Me.txtNumEmployees.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumEmployees.Location = New System.Drawing.Point(464, 112)
        Me.txtNumEmployees.Name = "txtNumEmployees"
        Me.txtNumEmployees.Size = New System.Drawing.Size(44, 20)
        Me.txtNumEmployees.TabIndex = 7
        Me.txtNumEmployees.Tag = "Employees"
        Me.txtNumEmployees.Text = ""
        '
        'ckBenefitYes
        '
        Me.ckBenefitYes.Enabled = False
        Me.ckBenefitYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckBenefitYes.Location = New System.Drawing.Point(336, 88)
        Me.ckBenefitYes.Name = "ckBenefitYes"
        Me.ckBenefitYes.Size = New System.Drawing.Size(272, 24)
        Me.ckBenefitYes.TabIndex = 6
        Me.ckBenefitYes.Tag = "EmployeeBenefitPlan"
        Me.ckBenefitYes.Text = "Client company has an Employee Benefit Plan"
        '
        'ckKeyYes
        '
        Me.ckKeyYes.Enabled = False
        Me.ckKeyYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckKeyYes.Location = New System.Drawing.Point(336, 64)
        Me.ckKeyYes.Name = "ckKeyYes"
        Me.ckKeyYes.Size = New System.Drawing.Size(272, 24)
        Me.ckKeyYes.TabIndex = 5
        Me.ckKeyYes.Tag = "KeyPerson"
        Me.ckKeyYes.Text = "Has ""Key Person"" insurance"
        '
        'ckSuccessionYes
        '
        Me.ckSuccessionYes.Enabled = False
        Me.ckSuccessionYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSuccessionYes.Location = New System.Drawing.Point(336, 40)
        Me.ckSuccessionYes.Name = "ckSuccessionYes"
        Me.ckSuccessionYes.Size = New System.Drawing.Size(272, 24)
        Me.ckSuccessionYes.TabIndex = 4
        Me.ckSuccessionYes.Tag = "BusinessSuccession"
        Me.ckSuccessionYes.Text = "Client has a business succession plan in place"
        '
        'lblEmployees
        '
        Me.lblEmployees.Enabled = False
        Me.lblEmployees.Location = New System.Drawing.Point(352, 112)
        Me.lblEmployees.Name = "lblEmployees"
        Me.lblEmployees.Size = New System.Drawing.Size(104, 24)
        Me.lblEmployees.TabIndex = 12
        Me.lblEmployees.Text = "# of Employees : "
        Me.lblEmployees.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOwnership
        '
        Me.lblOwnership.Enabled = False
        Me.lblOwnership.Location = New System.Drawing.Point(80, 88)
        Me.lblOwnership.Name = "lblOwnership"
        Me.lblOwnership.Size = New System.Drawing.Size(96, 24)
        Me.lblOwnership.TabIndex = 8
        Me.lblOwnership.Text = "% of ownership : "
        Me.lblOwnership.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPercentOwner
        '
        Me.txtPercentOwner.Enabled = False
        Me.txtPercentOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercentOwner.Location = New System.Drawing.Point(176, 88)
        Me.txtPercentOwner.Name = "txtPercentOwner"
        Me.txtPercentOwner.Size = New System.Drawing.Size(128, 20)
        Me.txtPercentOwner.TabIndex = 3
        Me.txtPercentOwner.Tag = "OwnershipPercentage"
        Me.txtPercentOwner.Text = ""
        '
        'lblType
        '
        Me.lblType.Enabled = False
        Me.lblType.Location = New System.Drawing.Point(72, 64)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(104, 24)
        Me.lblType.TabIndex = 6
        Me.lblType.Text = "Type of Business : "
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtType
        '
        Me.txtType.Enabled = False
        Me.txtType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtType.Location = New System.Drawing.Point(176, 64)
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.Size(128, 20)
        Me.txtType.TabIndex = 2
        Me.txtType.Tag = "TypeofBusiness"
        Me.txtType.Text = ""
        '
        'lblName
        '
        Me.lblName.Enabled = False
        Me.lblName.Location = New System.Drawing.Point(80, 40)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(96, 24)
        Me.lblName.TabIndex = 4
        Me.lblName.Text = "Business Name : "
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Enabled = False
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(176, 40)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(128, 20)
        Me.txtName.TabIndex = 1
        Me.txtName.Tag = "BusinessName"
        Me.txtName.Text = ""
        '
        'Business
        '
        Me.Controls.Add(Me.grbBusiness)
        Me.Name = "Business"
        Me.Size = New System.Drawing.Size(616, 144)
        Me.grbBusiness.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
