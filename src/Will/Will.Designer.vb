Partial Public Class Will
	Inherits System.Windows.Forms.UserControl

	'UserControl overrides dispose to clean up the component list.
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
	Friend WithEvents grbWill As System.Windows.Forms.GroupBox
	Friend WithEvents ckLivingTrustYes As System.Windows.Forms.CheckBox
	Friend WithEvents txtName As System.Windows.Forms.TextBox
	Friend WithEvents ckHasWillYes As System.Windows.Forms.CheckBox
	Friend WithEvents ckHasLivingWillYes As System.Windows.Forms.CheckBox
	Friend WithEvents ckPOAYes As System.Windows.Forms.CheckBox
	Friend WithEvents lblName As System.Windows.Forms.Label
	Friend WithEvents lblAddress As System.Windows.Forms.Label
	Friend WithEvents lblZip As System.Windows.Forms.Label
	Friend WithEvents txtZip As System.Windows.Forms.TextBox
	Friend WithEvents lblCity As System.Windows.Forms.Label
	Friend WithEvents txtCity As System.Windows.Forms.TextBox
	Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
	Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
	Friend WithEvents StateCountry1 As StateCountry.StateCountry
	Friend WithEvents Telephone1 As Telephone.Telephone
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.grbWill = New System.Windows.Forms.GroupBox()
		Me.Telephone1 = New Telephone.Telephone()
		Me.StateCountry1 = New StateCountry.StateCountry()
		Me.lblCity = New System.Windows.Forms.Label()
		Me.txtCity = New System.Windows.Forms.TextBox()
		Me.lblZip = New System.Windows.Forms.Label()
		Me.txtZip = New System.Windows.Forms.TextBox()
		Me.txtAddress2 = New System.Windows.Forms.TextBox()
		Me.lblAddress = New System.Windows.Forms.Label()
		Me.txtAddress1 = New System.Windows.Forms.TextBox()
		Me.lblName = New System.Windows.Forms.Label()
		Me.ckPOAYes = New System.Windows.Forms.CheckBox()
		Me.ckHasLivingWillYes = New System.Windows.Forms.CheckBox()
		Me.ckHasWillYes = New System.Windows.Forms.CheckBox()
		Me.txtName = New System.Windows.Forms.TextBox()
		Me.ckLivingTrustYes = New System.Windows.Forms.CheckBox()
		Me.grbWill.SuspendLayout()
		Me.SuspendLayout()
		'
		'grbWill
		'
		Me.grbWill.Controls.Add(Me.Telephone1)
		Me.grbWill.Controls.Add(Me.StateCountry1)
		Me.grbWill.Controls.Add(Me.lblCity)
		Me.grbWill.Controls.Add(Me.txtCity)
		Me.grbWill.Controls.Add(Me.lblZip)
		Me.grbWill.Controls.Add(Me.txtZip)
		Me.grbWill.Controls.Add(Me.txtAddress2)
		Me.grbWill.Controls.Add(Me.lblAddress)
		Me.grbWill.Controls.Add(Me.txtAddress1)
		Me.grbWill.Controls.Add(Me.lblName)
		Me.grbWill.Controls.Add(Me.ckPOAYes)
		Me.grbWill.Controls.Add(Me.ckHasLivingWillYes)
		Me.grbWill.Controls.Add(Me.ckHasWillYes)
		Me.grbWill.Controls.Add(Me.txtName)
		Me.grbWill.Controls.Add(Me.ckLivingTrustYes)
		Me.grbWill.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grbWill.Location = New System.Drawing.Point(0, 0)
		Me.grbWill.Name = "grbWill"
		Me.grbWill.Size = New System.Drawing.Size(232, 304)
		Me.grbWill.TabIndex = 2
		Me.grbWill.TabStop = False
		Me.grbWill.Text = "Will/POA Information"
		'
		'Telephone1
		'
		Me.Telephone1.Enabled = False
		Me.Telephone1.Location = New System.Drawing.Point(-24, 272)
		Me.Telephone1.Name = "Telephone1"
		Me.Telephone1.PhoneNumber = ""
		Me.Telephone1.Size = New System.Drawing.Size(200, 24)
		Me.Telephone1.TabIndex = 10
		Me.Telephone1.Tag = "Phone"
		'
		'StateCountry1
		'
		Me.StateCountry1.Enabled = False
		Me.StateCountry1.Location = New System.Drawing.Point(-24, 248)
		Me.StateCountry1.Name = "StateCountry1"
		Me.StateCountry1.RunMatch = False
		Me.StateCountry1.Size = New System.Drawing.Size(272, 24)
		Me.StateCountry1.StateCountry = ""
		Me.StateCountry1.TabIndex = 9
		Me.StateCountry1.Tag = "StateCountry"
		'
		'lblCity
		'
		Me.lblCity.Enabled = False
		Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCity.Location = New System.Drawing.Point(16, 224)
		Me.lblCity.Name = "lblCity"
		Me.lblCity.Size = New System.Drawing.Size(48, 23)
		Me.lblCity.TabIndex = 18
		Me.lblCity.Text = "City : "
		Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtCity
		'
		Me.txtCity.Enabled = False
		Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCity.Location = New System.Drawing.Point(64, 224)
		Me.txtCity.Name = "txtCity"
		Me.txtCity.Size = New System.Drawing.Size(160, 20)
		Me.txtCity.TabIndex = 8
		Me.txtCity.Tag = "City"
		Me.txtCity.Text = ""
		'
		'lblZip
		'
		Me.lblZip.Enabled = False
		Me.lblZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblZip.Location = New System.Drawing.Point(16, 200)
		Me.lblZip.Name = "lblZip"
		Me.lblZip.Size = New System.Drawing.Size(48, 23)
		Me.lblZip.TabIndex = 16
		Me.lblZip.Text = "Zip : "
		Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtZip
		'
		Me.txtZip.Enabled = False
		Me.txtZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtZip.Location = New System.Drawing.Point(64, 200)
		Me.txtZip.Name = "txtZip"
		Me.txtZip.Size = New System.Drawing.Size(72, 20)
		Me.txtZip.TabIndex = 7
		Me.txtZip.Tag = "ZipCode"
		Me.txtZip.Text = ""
		'
		'txtAddress2
		'
		Me.txtAddress2.Enabled = False
		Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAddress2.Location = New System.Drawing.Point(64, 176)
		Me.txtAddress2.Name = "txtAddress2"
		Me.txtAddress2.Size = New System.Drawing.Size(160, 20)
		Me.txtAddress2.TabIndex = 6
		Me.txtAddress2.Tag = "Addr2"
		Me.txtAddress2.Text = ""
		'
		'lblAddress
		'
		Me.lblAddress.Enabled = False
		Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAddress.Location = New System.Drawing.Point(8, 152)
		Me.lblAddress.Name = "lblAddress"
		Me.lblAddress.Size = New System.Drawing.Size(56, 23)
		Me.lblAddress.TabIndex = 12
		Me.lblAddress.Text = "Address: "
		Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtAddress1
		'
		Me.txtAddress1.Enabled = False
		Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAddress1.Location = New System.Drawing.Point(64, 152)
		Me.txtAddress1.Name = "txtAddress1"
		Me.txtAddress1.Size = New System.Drawing.Size(160, 20)
		Me.txtAddress1.TabIndex = 5
		Me.txtAddress1.Tag = "Addr1"
		Me.txtAddress1.Text = ""
		'
		'lblName
		'
		Me.lblName.Enabled = False
		Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblName.Location = New System.Drawing.Point(8, 128)
		Me.lblName.Name = "lblName"
		Me.lblName.Size = New System.Drawing.Size(56, 23)
		Me.lblName.TabIndex = 10
		Me.lblName.Text = "Name : "
		Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'ckPOAYes
		'
		Me.ckPOAYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckPOAYes.Location = New System.Drawing.Point(24, 96)
		Me.ckPOAYes.Name = "ckPOAYes"
		Me.ckPOAYes.Size = New System.Drawing.Size(168, 24)
		Me.ckPOAYes.TabIndex = 3
		Me.ckPOAYes.Tag = "HasExecutePOA"
		Me.ckPOAYes.Text = "Client has executed POA"
		'
		'ckHasLivingWillYes
		'
		Me.ckHasLivingWillYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckHasLivingWillYes.Location = New System.Drawing.Point(24, 48)
		Me.ckHasLivingWillYes.Name = "ckHasLivingWillYes"
		Me.ckHasLivingWillYes.Size = New System.Drawing.Size(168, 24)
		Me.ckHasLivingWillYes.TabIndex = 1
		Me.ckHasLivingWillYes.Tag = "HasLivingWill"
		Me.ckHasLivingWillYes.Text = "Client has Living Will"
		'
		'ckHasWillYes
		'
		Me.ckHasWillYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckHasWillYes.Location = New System.Drawing.Point(24, 24)
		Me.ckHasWillYes.Name = "ckHasWillYes"
		Me.ckHasWillYes.Size = New System.Drawing.Size(168, 24)
		Me.ckHasWillYes.TabIndex = 0
		Me.ckHasWillYes.Tag = "HasWill"
		Me.ckHasWillYes.Text = "Client has Will"
		'
		'txtName
		'
		Me.txtName.Enabled = False
		Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtName.Location = New System.Drawing.Point(64, 128)
		Me.txtName.Name = "txtName"
		Me.txtName.Size = New System.Drawing.Size(160, 20)
		Me.txtName.TabIndex = 4
		Me.txtName.Tag = "Name"
		Me.txtName.Text = ""
		'
		'ckLivingTrustYes
		'
		Me.ckLivingTrustYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckLivingTrustYes.Location = New System.Drawing.Point(24, 72)
		Me.ckLivingTrustYes.Name = "ckLivingTrustYes"
		Me.ckLivingTrustYes.Size = New System.Drawing.Size(168, 24)
		Me.ckLivingTrustYes.TabIndex = 2
		Me.ckLivingTrustYes.Tag = "HasLivingTrust"
		Me.ckLivingTrustYes.Text = "Client has Living Trust"
		'
		'Will
		'
		Me.Controls.Add(Me.grbWill)
		Me.Name = "Will"
		Me.Size = New System.Drawing.Size(232, 304)
		Me.grbWill.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub

End Class
