Partial Class Employment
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
    Friend WithEvents grbEmployment As System.Windows.Forms.GroupBox
    Friend WithEvents optCurrentlyEmployed As System.Windows.Forms.RadioButton
    Friend WithEvents optRetired As System.Windows.Forms.RadioButton
    Friend WithEvents optUnemployed As System.Windows.Forms.RadioButton
    Friend WithEvents optOther As System.Windows.Forms.RadioButton
    Friend WithEvents txtEmployer As System.Windows.Forms.TextBox
    Friend WithEvents lblEmployer As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblOccupation As System.Windows.Forms.Label
    Friend WithEvents lblPrevious As System.Windows.Forms.Label
    Friend WithEvents lblOther As System.Windows.Forms.Label
    Friend WithEvents cboOccupation As System.Windows.Forms.ComboBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtPrevious As System.Windows.Forms.TextBox
    Friend WithEvents txtDescribe As System.Windows.Forms.TextBox
    Friend WithEvents StateCountry As StateCountry.StateCountry
    Friend WithEvents StateCountry1 As StateCountry.StateCountry
    Friend WithEvents Telephone1 As Telephone.Telephone
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbEmployment = New System.Windows.Forms.GroupBox()
        Me.Telephone1 = New Telephone.Telephone()
        Me.StateCountry1 = New StateCountry.StateCountry()
        Me.cboOccupation = New System.Windows.Forms.ComboBox()
        Me.lblOther = New System.Windows.Forms.Label()
        Me.txtDescribe = New System.Windows.Forms.TextBox()
        Me.lblPrevious = New System.Windows.Forms.Label()
        Me.txtPrevious = New System.Windows.Forms.TextBox()
        Me.lblOccupation = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblZip = New System.Windows.Forms.Label()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.lblEmployer = New System.Windows.Forms.Label()
        Me.txtEmployer = New System.Windows.Forms.TextBox()
        Me.optOther = New System.Windows.Forms.RadioButton()
        Me.optUnemployed = New System.Windows.Forms.RadioButton()
        Me.optRetired = New System.Windows.Forms.RadioButton()
        Me.optCurrentlyEmployed = New System.Windows.Forms.RadioButton()
        Me.grbEmployment.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbEmployment
        '
        Me.grbEmployment.Controls.Add(Me.Telephone1)
        Me.grbEmployment.Controls.Add(Me.StateCountry1)
        Me.grbEmployment.Controls.Add(Me.cboOccupation)
        Me.grbEmployment.Controls.Add(Me.lblOther)
        Me.grbEmployment.Controls.Add(Me.txtDescribe)
        Me.grbEmployment.Controls.Add(Me.lblPrevious)
        Me.grbEmployment.Controls.Add(Me.txtPrevious)
        Me.grbEmployment.Controls.Add(Me.lblOccupation)
        Me.grbEmployment.Controls.Add(Me.lblCity)
        Me.grbEmployment.Controls.Add(Me.txtCity)
        Me.grbEmployment.Controls.Add(Me.lblZip)
        Me.grbEmployment.Controls.Add(Me.txtZip)
        Me.grbEmployment.Controls.Add(Me.txtAddress2)
        Me.grbEmployment.Controls.Add(Me.lblAddress)
        Me.grbEmployment.Controls.Add(Me.txtAddress1)
        Me.grbEmployment.Controls.Add(Me.lblEmployer)
        Me.grbEmployment.Controls.Add(Me.txtEmployer)
        Me.grbEmployment.Controls.Add(Me.optOther)
        Me.grbEmployment.Controls.Add(Me.optUnemployed)
        Me.grbEmployment.Controls.Add(Me.optRetired)
        Me.grbEmployment.Controls.Add(Me.optCurrentlyEmployed)
        Me.grbEmployment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbEmployment.Location = New System.Drawing.Point(0, 0)
        Me.grbEmployment.Name = "grbEmployment"
        Me.grbEmployment.Size = New System.Drawing.Size(616, 240)
        Me.grbEmployment.TabIndex = 0
        Me.grbEmployment.TabStop = False
        Me.grbEmployment.Text = "Employment Information"
        '
        'Telephone1
        '
        Me.Telephone1.Enabled = False
        Me.Telephone1.Location = New System.Drawing.Point(8, 184)
        Me.Telephone1.Name = "Telephone1"
        Me.Telephone1.PhoneNumber = ""
        Me.Telephone1.Size = New System.Drawing.Size(200, 24)
        Me.Telephone1.TabIndex = 7
        Me.Telephone1.Tag = "Phone"
        '
        'StateCountry1
        '
        Me.StateCountry1.Enabled = False
        Me.StateCountry1.Location = New System.Drawing.Point(8, 160)
        Me.StateCountry1.Name = "StateCountry1"
        Me.StateCountry1.RunMatch = False
        Me.StateCountry1.Size = New System.Drawing.Size(272, 24)
        Me.StateCountry1.StateCountry = ""
        Me.StateCountry1.TabIndex = 6
        Me.StateCountry1.Tag = "StateCountry"
        '
        'cboOccupation
        '
        Me.cboOccupation.Enabled = False
        Me.cboOccupation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOccupation.Location = New System.Drawing.Point(96, 208)
        Me.cboOccupation.Name = "cboOccupation"
        Me.cboOccupation.Size = New System.Drawing.Size(208, 21)
        Me.cboOccupation.TabIndex = 8
        Me.cboOccupation.Tag = "Occupation"
        '
        'lblOther
        '
        Me.lblOther.Enabled = False
        Me.lblOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOther.Location = New System.Drawing.Point(336, 128)
        Me.lblOther.Name = "lblOther"
        Me.lblOther.Size = New System.Drawing.Size(64, 24)
        Me.lblOther.TabIndex = 22
        Me.lblOther.Text = "Describe : "
        Me.lblOther.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescribe
        '
        Me.txtDescribe.Enabled = False
        Me.txtDescribe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescribe.Location = New System.Drawing.Point(400, 128)
        Me.txtDescribe.Name = "txtDescribe"
        Me.txtDescribe.Size = New System.Drawing.Size(208, 20)
        Me.txtDescribe.TabIndex = 13
        Me.txtDescribe.Tag = "Description"
        Me.txtDescribe.Text = ""
        '
        'lblPrevious
        '
        Me.lblPrevious.Enabled = False
        Me.lblPrevious.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrevious.Location = New System.Drawing.Point(312, 40)
        Me.lblPrevious.Name = "lblPrevious"
        Me.lblPrevious.Size = New System.Drawing.Size(112, 24)
        Me.lblPrevious.TabIndex = 20
        Me.lblPrevious.Text = "Previous Employer : "
        Me.lblPrevious.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrevious
        '
        Me.txtPrevious.Enabled = False
        Me.txtPrevious.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrevious.Location = New System.Drawing.Point(424, 40)
        Me.txtPrevious.Name = "txtPrevious"
        Me.txtPrevious.Size = New System.Drawing.Size(184, 20)
        Me.txtPrevious.TabIndex = 10
        Me.txtPrevious.Tag = "PreviousEmployer"
        Me.txtPrevious.Text = ""
        '
        'lblOccupation
        '
        Me.lblOccupation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOccupation.Location = New System.Drawing.Point(24, 208)
        Me.lblOccupation.Name = "lblOccupation"
        Me.lblOccupation.Size = New System.Drawing.Size(72, 24)
        Me.lblOccupation.TabIndex = 18
        Me.lblOccupation.Text = "Occupation : "
        Me.lblOccupation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCity
        '
        Me.lblCity.Enabled = False
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.Location = New System.Drawing.Point(32, 136)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(64, 24)
        Me.lblCity.TabIndex = 12
        Me.lblCity.Text = "City : "
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCity
        '
        Me.txtCity.Enabled = False
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(96, 136)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(184, 20)
        Me.txtCity.TabIndex = 5
        Me.txtCity.Tag = "City"
        Me.txtCity.Text = ""
        '
        'lblZip
        '
        Me.lblZip.Enabled = False
        Me.lblZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZip.Location = New System.Drawing.Point(32, 112)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(64, 24)
        Me.lblZip.TabIndex = 10
        Me.lblZip.Text = "Zip : "
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZip
        '
        Me.txtZip.Enabled = False
        Me.txtZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.Location = New System.Drawing.Point(96, 112)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(72, 20)
        Me.txtZip.TabIndex = 4
        Me.txtZip.Tag = "ZipCode"
        Me.txtZip.Text = ""
        '
        'txtAddress2
        '
        Me.txtAddress2.Enabled = False
        Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(96, 88)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(184, 20)
        Me.txtAddress2.TabIndex = 3
        Me.txtAddress2.Tag = "Addr2"
        Me.txtAddress2.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.Enabled = False
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(32, 64)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(64, 24)
        Me.lblAddress.TabIndex = 7
        Me.lblAddress.Text = "Address : "
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress1
        '
        Me.txtAddress1.Enabled = False
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(96, 64)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(184, 20)
        Me.txtAddress1.TabIndex = 2
        Me.txtAddress1.Tag = "Addr1"
        Me.txtAddress1.Text = ""
        '
        'lblEmployer
        '
        Me.lblEmployer.Enabled = False
        Me.lblEmployer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployer.Location = New System.Drawing.Point(32, 40)
        Me.lblEmployer.Name = "lblEmployer"
        Me.lblEmployer.Size = New System.Drawing.Size(64, 24)
        Me.lblEmployer.TabIndex = 5
        Me.lblEmployer.Text = "Employer : "
        Me.lblEmployer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmployer
        '
        Me.txtEmployer.Enabled = False
        Me.txtEmployer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployer.Location = New System.Drawing.Point(96, 40)
        Me.txtEmployer.Name = "txtEmployer"
        Me.txtEmployer.Size = New System.Drawing.Size(184, 20)
        Me.txtEmployer.TabIndex = 1
        Me.txtEmployer.Tag = "Employer"
        Me.txtEmployer.Text = ""
        '
        'optOther
        '
        Me.optOther.Location = New System.Drawing.Point(312, 104)
        Me.optOther.Name = "optOther"
        Me.optOther.Size = New System.Drawing.Size(160, 24)
        Me.optOther.TabIndex = 12
        Me.optOther.Tag = "IsOther"
        Me.optOther.Text = "Other"
        '
        'optUnemployed
        '
        Me.optUnemployed.Location = New System.Drawing.Point(312, 72)
        Me.optUnemployed.Name = "optUnemployed"
        Me.optUnemployed.Size = New System.Drawing.Size(160, 24)
        Me.optUnemployed.TabIndex = 11
        Me.optUnemployed.Tag = "Unemployed"
        Me.optUnemployed.Text = "Unemployed"
        '
        'optRetired
        '
        Me.optRetired.Location = New System.Drawing.Point(312, 16)
        Me.optRetired.Name = "optRetired"
        Me.optRetired.Size = New System.Drawing.Size(160, 24)
        Me.optRetired.TabIndex = 9
        Me.optRetired.Tag = "IsRetired"
        Me.optRetired.Text = "Retired"
        '
        'optCurrentlyEmployed
        '
        Me.optCurrentlyEmployed.Checked = True
        Me.optCurrentlyEmployed.Location = New System.Drawing.Point(8, 16)
        Me.optCurrentlyEmployed.Name = "optCurrentlyEmployed"
        Me.optCurrentlyEmployed.Size = New System.Drawing.Size(160, 24)
        Me.optCurrentlyEmployed.TabIndex = 0
        Me.optCurrentlyEmployed.TabStop = True
        Me.optCurrentlyEmployed.Tag = "IsEmployed"
        Me.optCurrentlyEmployed.Text = "Currently Employed"
        '
        'Employment
        '
        Me.Controls.Add(Me.grbEmployment)
        Me.Name = "Employment"
        Me.Size = New System.Drawing.Size(616, 240)
        Me.grbEmployment.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
