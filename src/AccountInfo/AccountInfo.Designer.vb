Partial Public Class AccountInfo
	Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

	'UserControl overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Friend WithEvents txtAcquired As System.Windows.Forms.TextBox
	Friend WithEvents grbAccountDetail As System.Windows.Forms.GroupBox
	Friend WithEvents SSN As SSN.SSN
	Friend WithEvents txtInitialTrans As System.Windows.Forms.TextBox
	Friend WithEvents lblAccountResidence As System.Windows.Forms.Label
	Friend WithEvents ckManagedYes As System.Windows.Forms.CheckBox
	Friend WithEvents lblAccount As System.Windows.Forms.Label
	Friend WithEvents cboAccountTypes As System.Windows.Forms.ComboBox
	Friend WithEvents txtManaged As System.Windows.Forms.TextBox
	Friend WithEvents lblAcquired As System.Windows.Forms.Label
	Friend WithEvents ckW8IMY As System.Windows.Forms.CheckBox
	Friend WithEvents cboBusinessType As System.Windows.Forms.ComboBox
	Friend WithEvents txtAccountNumber As System.Windows.Forms.TextBox
	Friend WithEvents ckW8EXP As System.Windows.Forms.CheckBox
	Friend WithEvents lblBusiness As System.Windows.Forms.Label
	Friend WithEvents lblAccountType As System.Windows.Forms.Label
	Friend WithEvents lblName As System.Windows.Forms.Label
	Friend WithEvents txtRep As System.Windows.Forms.TextBox
	Friend WithEvents cboResidency As System.Windows.Forms.ComboBox
	Friend WithEvents lblInitialTransaction As System.Windows.Forms.Label
	Friend WithEvents lblRep As System.Windows.Forms.Label
	Friend WithEvents ckW8BEN As System.Windows.Forms.CheckBox
	Friend WithEvents cboAcquired As System.Windows.Forms.ComboBox
	Friend WithEvents ckW8ECI As System.Windows.Forms.CheckBox
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbAccountDetail = New System.Windows.Forms.GroupBox
        Me.SSN = New SSN.SSN
        Me.cboBusinessType = New System.Windows.Forms.ComboBox
        Me.lblBusiness = New System.Windows.Forms.Label
        Me.ckW8IMY = New System.Windows.Forms.CheckBox
        Me.ckW8EXP = New System.Windows.Forms.CheckBox
        Me.ckW8ECI = New System.Windows.Forms.CheckBox
        Me.ckW8BEN = New System.Windows.Forms.CheckBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtAcquired = New System.Windows.Forms.TextBox
        Me.cboAcquired = New System.Windows.Forms.ComboBox
        Me.lblAcquired = New System.Windows.Forms.Label
        Me.txtInitialTrans = New System.Windows.Forms.TextBox
        Me.lblInitialTransaction = New System.Windows.Forms.Label
        Me.cboResidency = New System.Windows.Forms.ComboBox
        Me.lblAccountResidence = New System.Windows.Forms.Label
        Me.txtAccountNumber = New System.Windows.Forms.TextBox
        Me.lblAccount = New System.Windows.Forms.Label
        Me.ckManagedYes = New System.Windows.Forms.CheckBox
        Me.txtManaged = New System.Windows.Forms.TextBox
        Me.cboAccountTypes = New System.Windows.Forms.ComboBox
        Me.lblAccountType = New System.Windows.Forms.Label
        Me.txtRep = New System.Windows.Forms.TextBox
        Me.lblRep = New System.Windows.Forms.Label
        Me.grbAccountDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbAccountDetail
        '
        Me.grbAccountDetail.Controls.Add(Me.SSN)
        Me.grbAccountDetail.Controls.Add(Me.cboBusinessType)
        Me.grbAccountDetail.Controls.Add(Me.lblBusiness)
        Me.grbAccountDetail.Controls.Add(Me.ckW8IMY)
        Me.grbAccountDetail.Controls.Add(Me.ckW8EXP)
        Me.grbAccountDetail.Controls.Add(Me.ckW8ECI)
        Me.grbAccountDetail.Controls.Add(Me.ckW8BEN)
        Me.grbAccountDetail.Controls.Add(Me.lblName)
        Me.grbAccountDetail.Controls.Add(Me.txtAcquired)
        Me.grbAccountDetail.Controls.Add(Me.cboAcquired)
        Me.grbAccountDetail.Controls.Add(Me.lblAcquired)
        Me.grbAccountDetail.Controls.Add(Me.txtInitialTrans)
        Me.grbAccountDetail.Controls.Add(Me.lblInitialTransaction)
        Me.grbAccountDetail.Controls.Add(Me.cboResidency)
        Me.grbAccountDetail.Controls.Add(Me.lblAccountResidence)
        Me.grbAccountDetail.Controls.Add(Me.txtAccountNumber)
        Me.grbAccountDetail.Controls.Add(Me.lblAccount)
        Me.grbAccountDetail.Controls.Add(Me.ckManagedYes)
        Me.grbAccountDetail.Controls.Add(Me.txtManaged)
        Me.grbAccountDetail.Controls.Add(Me.cboAccountTypes)
        Me.grbAccountDetail.Controls.Add(Me.lblAccountType)
        Me.grbAccountDetail.Controls.Add(Me.txtRep)
        Me.grbAccountDetail.Controls.Add(Me.lblRep)
        Me.grbAccountDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbAccountDetail.Location = New System.Drawing.Point(0, 0)
        Me.grbAccountDetail.Name = "grbAccountDetail"
        Me.grbAccountDetail.Size = New System.Drawing.Size(752, 184)
        Me.grbAccountDetail.TabIndex = 34
        Me.grbAccountDetail.TabStop = False
        Me.grbAccountDetail.Text = "Account Information"
        '
        'SSN
        '
        Me.SSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSN.Location = New System.Drawing.Point(432, 40)
        Me.SSN.Name = "SSN"
        Me.SSN.RunMatch = False
        Me.SSN.Size = New System.Drawing.Size(272, 24)
        Me.SSN.SSNTaxID = ""
        Me.SSN.TabIndex = 7
        Me.SSN.Tag = "SSNTaxID"
        Me.SSN.TaxIDType = Nothing
        '
        'cboBusinessType
        '
        Me.cboBusinessType.Enabled = False
        Me.cboBusinessType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBusinessType.Location = New System.Drawing.Point(104, 112)
        Me.cboBusinessType.Name = "cboBusinessType"
        Me.cboBusinessType.Size = New System.Drawing.Size(304, 21)
        Me.cboBusinessType.TabIndex = 4
        Me.cboBusinessType.Tag = "BusinessType"
        '
        'lblBusiness
        '
        Me.lblBusiness.Enabled = False
        Me.lblBusiness.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBusiness.Location = New System.Drawing.Point(8, 112)
        Me.lblBusiness.Name = "lblBusiness"
        Me.lblBusiness.Size = New System.Drawing.Size(96, 23)
        Me.lblBusiness.TabIndex = 57
        Me.lblBusiness.Text = "Business Type : "
        Me.lblBusiness.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckW8IMY
        '
        Me.ckW8IMY.Enabled = False
        Me.ckW8IMY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckW8IMY.Location = New System.Drawing.Point(608, 104)
        Me.ckW8IMY.Name = "ckW8IMY"
        Me.ckW8IMY.Size = New System.Drawing.Size(64, 24)
        Me.ckW8IMY.TabIndex = 12
        Me.ckW8IMY.Tag = "IMY"
        Me.ckW8IMY.Text = "W-8IMY"
        '
        'ckW8EXP
        '
        Me.ckW8EXP.Enabled = False
        Me.ckW8EXP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckW8EXP.Location = New System.Drawing.Point(608, 88)
        Me.ckW8EXP.Name = "ckW8EXP"
        Me.ckW8EXP.Size = New System.Drawing.Size(72, 24)
        Me.ckW8EXP.TabIndex = 10
        Me.ckW8EXP.Tag = "EXP"
        Me.ckW8EXP.Text = "W-8EXP"
        '
        'ckW8ECI
        '
        Me.ckW8ECI.Enabled = False
        Me.ckW8ECI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckW8ECI.Location = New System.Drawing.Point(528, 104)
        Me.ckW8ECI.Name = "ckW8ECI"
        Me.ckW8ECI.Size = New System.Drawing.Size(72, 24)
        Me.ckW8ECI.TabIndex = 11
        Me.ckW8ECI.Tag = "CI"
        Me.ckW8ECI.Text = "W-8ECI"
        '
        'ckW8BEN
        '
        Me.ckW8BEN.Enabled = False
        Me.ckW8BEN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckW8BEN.Location = New System.Drawing.Point(528, 88)
        Me.ckW8BEN.Name = "ckW8BEN"
        Me.ckW8BEN.Size = New System.Drawing.Size(72, 24)
        Me.ckW8BEN.TabIndex = 9
        Me.ckW8BEN.Tag = "BEN"
        Me.ckW8BEN.Text = "W-8BEN"
        '
        'lblName
        '
        Me.lblName.Enabled = False
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(520, 152)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(48, 23)
        Me.lblName.TabIndex = 52
        Me.lblName.Text = "Name : "
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAcquired
        '
        Me.txtAcquired.Enabled = False
        Me.txtAcquired.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcquired.Location = New System.Drawing.Point(568, 152)
        Me.txtAcquired.MaxLength = 30
        Me.txtAcquired.Name = "txtAcquired"
        Me.txtAcquired.Size = New System.Drawing.Size(176, 20)
        Me.txtAcquired.TabIndex = 14
        Me.txtAcquired.Tag = "AcquiredExplanation"
        Me.txtAcquired.Text = ""
        '
        'cboAcquired
        '
        Me.cboAcquired.DisplayMember = "taxID"
        Me.cboAcquired.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcquired.Location = New System.Drawing.Point(528, 128)
        Me.cboAcquired.Name = "cboAcquired"
        Me.cboAcquired.Size = New System.Drawing.Size(216, 21)
        Me.cboAcquired.TabIndex = 13
        Me.cboAcquired.Tag = "HowAcquired"
        '
        'lblAcquired
        '
        Me.lblAcquired.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcquired.Location = New System.Drawing.Point(432, 128)
        Me.lblAcquired.Name = "lblAcquired"
        Me.lblAcquired.Size = New System.Drawing.Size(96, 23)
        Me.lblAcquired.TabIndex = 49
        Me.lblAcquired.Text = "How Acquired : "
        Me.lblAcquired.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInitialTrans
        '
        Me.txtInitialTrans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInitialTrans.Location = New System.Drawing.Point(104, 136)
        Me.txtInitialTrans.MaxLength = 250
        Me.txtInitialTrans.Multiline = True
        Me.txtInitialTrans.Name = "txtInitialTrans"
        Me.txtInitialTrans.Size = New System.Drawing.Size(304, 40)
        Me.txtInitialTrans.TabIndex = 5
        Me.txtInitialTrans.Tag = "InitialTransaction"
        Me.txtInitialTrans.Text = ""
        '
        'lblInitialTransaction
        '
        Me.lblInitialTransaction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInitialTransaction.Location = New System.Drawing.Point(24, 136)
        Me.lblInitialTransaction.Name = "lblInitialTransaction"
        Me.lblInitialTransaction.Size = New System.Drawing.Size(80, 23)
        Me.lblInitialTransaction.TabIndex = 47
        Me.lblInitialTransaction.Text = "Initial Trans : "
        Me.lblInitialTransaction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboResidency
        '
        Me.cboResidency.DisplayMember = "taxID"
        Me.cboResidency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboResidency.Location = New System.Drawing.Point(528, 64)
        Me.cboResidency.Name = "cboResidency"
        Me.cboResidency.Size = New System.Drawing.Size(216, 21)
        Me.cboResidency.TabIndex = 8
        Me.cboResidency.Tag = "AccountResidency"
        '
        'lblAccountResidence
        '
        Me.lblAccountResidence.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountResidence.Location = New System.Drawing.Point(432, 64)
        Me.lblAccountResidence.Name = "lblAccountResidence"
        Me.lblAccountResidence.Size = New System.Drawing.Size(96, 23)
        Me.lblAccountResidence.TabIndex = 45
        Me.lblAccountResidence.Text = "Acct Residency : "
        Me.lblAccountResidence.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAccountNumber
        '
        Me.txtAccountNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountNumber.Location = New System.Drawing.Point(104, 16)
        Me.txtAccountNumber.MaxLength = 15
        Me.txtAccountNumber.Name = "txtAccountNumber"
        Me.txtAccountNumber.Size = New System.Drawing.Size(76, 20)
        Me.txtAccountNumber.TabIndex = 0
        Me.txtAccountNumber.Tag = "Number"
        Me.txtAccountNumber.Text = ""
        '
        'lblAccount
        '
        Me.lblAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccount.Location = New System.Drawing.Point(8, 16)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(96, 23)
        Me.lblAccount.TabIndex = 43
        Me.lblAccount.Text = "Acct # : "
        Me.lblAccount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckManagedYes
        '
        Me.ckManagedYes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckManagedYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckManagedYes.Location = New System.Drawing.Point(39, 64)
        Me.ckManagedYes.Name = "ckManagedYes"
        Me.ckManagedYes.Size = New System.Drawing.Size(80, 24)
        Me.ckManagedYes.TabIndex = 2
        Me.ckManagedYes.Tag = "Managed"
        Me.ckManagedYes.Text = "Managed :"
        '
        'txtManaged
        '
        Me.txtManaged.Enabled = False
        Me.txtManaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManaged.Location = New System.Drawing.Point(104, 88)
        Me.txtManaged.MaxLength = 25
        Me.txtManaged.Name = "txtManaged"
        Me.txtManaged.Size = New System.Drawing.Size(200, 20)
        Me.txtManaged.TabIndex = 3
        Me.txtManaged.Tag = "Plan"
        Me.txtManaged.Text = ""
        '
        'cboAccountTypes
        '
        Me.cboAccountTypes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccountTypes.Location = New System.Drawing.Point(104, 40)
        Me.cboAccountTypes.Name = "cboAccountTypes"
        Me.cboAccountTypes.Size = New System.Drawing.Size(304, 21)
        Me.cboAccountTypes.TabIndex = 1
        Me.cboAccountTypes.Tag = "Type"
        '
        'lblAccountType
        '
        Me.lblAccountType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountType.Location = New System.Drawing.Point(8, 40)
        Me.lblAccountType.Name = "lblAccountType"
        Me.lblAccountType.Size = New System.Drawing.Size(96, 23)
        Me.lblAccountType.TabIndex = 35
        Me.lblAccountType.Text = "Type of Acct : "
        Me.lblAccountType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRep
        '
        Me.txtRep.BackColor = System.Drawing.SystemColors.Window
        Me.txtRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRep.Location = New System.Drawing.Point(528, 16)
        Me.txtRep.MaxLength = 10
        Me.txtRep.Name = "txtRep"
        Me.txtRep.Size = New System.Drawing.Size(76, 20)
        Me.txtRep.TabIndex = 6
        Me.txtRep.Tag = "RepNumber"
        Me.txtRep.Text = ""
        '
        'lblRep
        '
        Me.lblRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRep.Location = New System.Drawing.Point(432, 16)
        Me.lblRep.Name = "lblRep"
        Me.lblRep.Size = New System.Drawing.Size(96, 23)
        Me.lblRep.TabIndex = 33
        Me.lblRep.Text = "RR # : "
        Me.lblRep.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AccountInfo
        '
        Me.Controls.Add(Me.grbAccountDetail)
        Me.Name = "AccountInfo"
        Me.Size = New System.Drawing.Size(752, 184)
        Me.grbAccountDetail.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
