Partial Class Marital
    Inherits System.Windows.Forms.UserControl

    'Marital overrides dispose to clean up the component list.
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
    Friend WithEvents grbMarital As System.Windows.Forms.GroupBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblApproxValue As System.Windows.Forms.Label
    Friend WithEvents lblEmployer As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents cboMaritalStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtEmployer As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents cboApproxValue As System.Windows.Forms.ComboBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents ck401kYes As System.Windows.Forms.CheckBox
    Friend WithEvents StateCountry1 As StateCountry.StateCountry
    Friend WithEvents SSN As SSN.SSN
    Friend WithEvents PickDate As PickDate.PickDate
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbMarital = New System.Windows.Forms.GroupBox
        Me.PickDate = New PickDate.PickDate
        Me.SSN = New SSN.SSN
        Me.StateCountry1 = New StateCountry.StateCountry
        Me.ck401kYes = New System.Windows.Forms.CheckBox
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.cboApproxValue = New System.Windows.Forms.ComboBox
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.txtEmployer = New System.Windows.Forms.TextBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.cboMaritalStatus = New System.Windows.Forms.ComboBox
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblZip = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblEmployer = New System.Windows.Forms.Label
        Me.lblApproxValue = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.grbMarital.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbMarital
        '
        Me.grbMarital.Controls.Add(Me.PickDate)
        Me.grbMarital.Controls.Add(Me.SSN)
        Me.grbMarital.Controls.Add(Me.StateCountry1)
        Me.grbMarital.Controls.Add(Me.ck401kYes)
        Me.grbMarital.Controls.Add(Me.txtAddress2)
        Me.grbMarital.Controls.Add(Me.cboApproxValue)
        Me.grbMarital.Controls.Add(Me.txtCity)
        Me.grbMarital.Controls.Add(Me.txtZip)
        Me.grbMarital.Controls.Add(Me.txtAddress1)
        Me.grbMarital.Controls.Add(Me.txtEmployer)
        Me.grbMarital.Controls.Add(Me.lblStatus)
        Me.grbMarital.Controls.Add(Me.cboMaritalStatus)
        Me.grbMarital.Controls.Add(Me.lblCity)
        Me.grbMarital.Controls.Add(Me.lblZip)
        Me.grbMarital.Controls.Add(Me.lblAddress)
        Me.grbMarital.Controls.Add(Me.lblEmployer)
        Me.grbMarital.Controls.Add(Me.lblApproxValue)
        Me.grbMarital.Controls.Add(Me.txtName)
        Me.grbMarital.Controls.Add(Me.lblName)
        Me.grbMarital.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbMarital.Location = New System.Drawing.Point(0, 0)
        Me.grbMarital.Name = "grbMarital"
        Me.grbMarital.Size = New System.Drawing.Size(632, 192)
        Me.grbMarital.TabIndex = 0
        Me.grbMarital.TabStop = False
        Me.grbMarital.Text = "Marital Information"
        '
        'PickDate
        '
        Me.PickDate.DatePicked = ""
        Me.PickDate.Enabled = False
        Me.PickDate.Location = New System.Drawing.Point(56, 88)
        Me.PickDate.Name = "PickDate"
        Me.PickDate.Size = New System.Drawing.Size(176, 24)
        Me.PickDate.TabIndex = 3
        Me.PickDate.Tag = "DateOfBirth"
        '
        'SSN
        '
        Me.SSN.Enabled = False
        Me.SSN.Location = New System.Drawing.Point(40, 64)
        Me.SSN.Name = "SSN"
        Me.SSN.RunMatch = False
        Me.SSN.Size = New System.Drawing.Size(272, 24)
        Me.SSN.SSNTaxID = ""
        Me.SSN.TabIndex = 2
        Me.SSN.Tag = "SSNTaxID"
        Me.SSN.TaxIDType = Nothing
        '
        'StateCountry1
        '
        Me.StateCountry1.Enabled = False
        Me.StateCountry1.Location = New System.Drawing.Point(352, 160)
        Me.StateCountry1.Name = "StateCountry1"
        Me.StateCountry1.RunMatch = False
        Me.StateCountry1.Size = New System.Drawing.Size(272, 24)
        Me.StateCountry1.StateCountry = ""
        Me.StateCountry1.TabIndex = 11
        Me.StateCountry1.Tag = "StateCountry"
        '
        'ck401kYes
        '
        Me.ck401kYes.Enabled = False
        Me.ck401kYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck401kYes.Location = New System.Drawing.Point(136, 112)
        Me.ck401kYes.Name = "ck401kYes"
        Me.ck401kYes.Size = New System.Drawing.Size(160, 24)
        Me.ck401kYes.TabIndex = 4
        Me.ck401kYes.Tag = "Is401KParticipant"
        Me.ck401kYes.Text = "401(k) Plan Participant"
        '
        'txtAddress2
        '
        Me.txtAddress2.Enabled = False
        Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(440, 88)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(184, 20)
        Me.txtAddress2.TabIndex = 8
        Me.txtAddress2.Tag = "Addr2"
        Me.txtAddress2.Text = ""
        '
        'cboApproxValue
        '
        Me.cboApproxValue.Enabled = False
        Me.cboApproxValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboApproxValue.Location = New System.Drawing.Point(176, 136)
        Me.cboApproxValue.Name = "cboApproxValue"
        Me.cboApproxValue.Size = New System.Drawing.Size(176, 21)
        Me.cboApproxValue.TabIndex = 5
        Me.cboApproxValue.Tag = "Value401K"
        '
        'txtCity
        '
        Me.txtCity.Enabled = False
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(440, 136)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(184, 20)
        Me.txtCity.TabIndex = 10
        Me.txtCity.Tag = "City"
        Me.txtCity.Text = ""
        '
        'txtZip
        '
        Me.txtZip.Enabled = False
        Me.txtZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.Location = New System.Drawing.Point(440, 112)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(80, 20)
        Me.txtZip.TabIndex = 9
        Me.txtZip.Tag = "ZipCode"
        Me.txtZip.Text = ""
        '
        'txtAddress1
        '
        Me.txtAddress1.Enabled = False
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(440, 64)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(184, 20)
        Me.txtAddress1.TabIndex = 7
        Me.txtAddress1.Tag = "Addr1"
        Me.txtAddress1.Text = ""
        '
        'txtEmployer
        '
        Me.txtEmployer.Enabled = False
        Me.txtEmployer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployer.Location = New System.Drawing.Point(440, 40)
        Me.txtEmployer.Name = "txtEmployer"
        Me.txtEmployer.Size = New System.Drawing.Size(184, 20)
        Me.txtEmployer.TabIndex = 6
        Me.txtEmployer.Tag = "EmployerName"
        Me.txtEmployer.Text = ""
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(8, 16)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.TabIndex = 35
        Me.lblStatus.Text = "Marital Status : "
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboMaritalStatus
        '
        Me.cboMaritalStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMaritalStatus.Location = New System.Drawing.Point(120, 16)
        Me.cboMaritalStatus.Name = "cboMaritalStatus"
        Me.cboMaritalStatus.Size = New System.Drawing.Size(121, 21)
        Me.cboMaritalStatus.TabIndex = 0
        Me.cboMaritalStatus.Tag = "MaritalStatus"
        '
        'lblCity
        '
        Me.lblCity.Enabled = False
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.Location = New System.Drawing.Point(400, 136)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(32, 23)
        Me.lblCity.TabIndex = 20
        Me.lblCity.Text = "City : "
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZip
        '
        Me.lblZip.Enabled = False
        Me.lblZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZip.Location = New System.Drawing.Point(400, 112)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(32, 23)
        Me.lblZip.TabIndex = 19
        Me.lblZip.Text = "Zip : "
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAddress
        '
        Me.lblAddress.Enabled = False
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(368, 64)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(64, 23)
        Me.lblAddress.TabIndex = 17
        Me.lblAddress.Text = "Address : "
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEmployer
        '
        Me.lblEmployer.Enabled = False
        Me.lblEmployer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployer.Location = New System.Drawing.Point(368, 40)
        Me.lblEmployer.Name = "lblEmployer"
        Me.lblEmployer.Size = New System.Drawing.Size(64, 23)
        Me.lblEmployer.TabIndex = 15
        Me.lblEmployer.Text = "Employer : "
        Me.lblEmployer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblApproxValue
        '
        Me.lblApproxValue.Enabled = False
        Me.lblApproxValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApproxValue.Location = New System.Drawing.Point(40, 136)
        Me.lblApproxValue.Name = "lblApproxValue"
        Me.lblApproxValue.Size = New System.Drawing.Size(136, 23)
        Me.lblApproxValue.TabIndex = 14
        Me.lblApproxValue.Text = "If yes, approximate value : "
        Me.lblApproxValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Enabled = False
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(136, 40)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(184, 20)
        Me.txtName.TabIndex = 1
        Me.txtName.Tag = "Name"
        Me.txtName.Text = ""
        '
        'lblName
        '
        Me.lblName.Enabled = False
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(8, 40)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(120, 23)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "Name : "
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Marital
        '
        Me.Controls.Add(Me.grbMarital)
        Me.Name = "Marital"
        Me.Size = New System.Drawing.Size(632, 192)
        Me.grbMarital.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
