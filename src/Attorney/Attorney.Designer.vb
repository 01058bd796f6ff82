Partial Class Attorney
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

    Friend WithEvents grbAttorney As System.Windows.Forms.GroupBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents ckAttorneyYes As System.Windows.Forms.CheckBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents ckContactYes As System.Windows.Forms.CheckBox
    Friend WithEvents ckShareYes As System.Windows.Forms.CheckBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents StateCountry1 As StateCountry.StateCountry
    Friend WithEvents Telephone As Telephone.Telephone
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbAttorney = New System.Windows.Forms.GroupBox()
        Me.Telephone = New Telephone.Telephone()
        Me.StateCountry1 = New StateCountry.StateCountry()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.ckShareYes = New System.Windows.Forms.CheckBox()
        Me.ckContactYes = New System.Windows.Forms.CheckBox()
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.lblZip = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.ckAttorneyYes = New System.Windows.Forms.CheckBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.grbAttorney.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbAttorney
        '
        Me.grbAttorney.Controls.Add(Me.Telephone)
        Me.grbAttorney.Controls.Add(Me.StateCountry1)
        Me.grbAttorney.Controls.Add(Me.txtCity)
        Me.grbAttorney.Controls.Add(Me.txtZip)
        Me.grbAttorney.Controls.Add(Me.txtAddress2)
        Me.grbAttorney.Controls.Add(Me.txtAddress1)
        Me.grbAttorney.Controls.Add(Me.ckShareYes)
        Me.grbAttorney.Controls.Add(Me.ckContactYes)
        Me.grbAttorney.Controls.Add(Me.txtCompany)
        Me.grbAttorney.Controls.Add(Me.lblCity)
        Me.grbAttorney.Controls.Add(Me.lblZip)
        Me.grbAttorney.Controls.Add(Me.lblAddress)
        Me.grbAttorney.Controls.Add(Me.lblCompany)
        Me.grbAttorney.Controls.Add(Me.lblName)
        Me.grbAttorney.Controls.Add(Me.ckAttorneyYes)
        Me.grbAttorney.Controls.Add(Me.txtName)
        Me.grbAttorney.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbAttorney.Location = New System.Drawing.Point(0, 0)
        Me.grbAttorney.Name = "grbAttorney"
        Me.grbAttorney.Size = New System.Drawing.Size(600, 192)
        Me.grbAttorney.TabIndex = 0
        Me.grbAttorney.TabStop = False
        Me.grbAttorney.Text = "Information"
        '
        'Telephone
        '
        Me.Telephone.Enabled = False
        Me.Telephone.Location = New System.Drawing.Point(16, 64)
        Me.Telephone.Name = "Telephone"
        Me.Telephone.PhoneNumber = ""
        Me.Telephone.Size = New System.Drawing.Size(200, 24)
        Me.Telephone.TabIndex = 2
        Me.Telephone.Tag = "Phone"
        '
        'StateCountry1
        '
        Me.StateCountry1.Enabled = False
        Me.StateCountry1.Location = New System.Drawing.Point(312, 160)
        Me.StateCountry1.Name = "StateCountry1"
        Me.StateCountry1.RunMatch = False
        Me.StateCountry1.Size = New System.Drawing.Size(272, 24)
        Me.StateCountry1.StateCountry = ""
        Me.StateCountry1.TabIndex = 10
        Me.StateCountry1.Tag = "StateCountry"
        '
        'txtCity
        '
        Me.txtCity.Enabled = False
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(400, 136)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(184, 20)
        Me.txtCity.TabIndex = 9
        Me.txtCity.Tag = "City"
        Me.txtCity.Text = ""
        '
        'txtZip
        '
        Me.txtZip.Enabled = False
        Me.txtZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.Location = New System.Drawing.Point(400, 112)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(72, 20)
        Me.txtZip.TabIndex = 8
        Me.txtZip.Tag = "ZipCode"
        Me.txtZip.Text = ""
        '
        'txtAddress2
        '
        Me.txtAddress2.Enabled = False
        Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(400, 88)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(184, 20)
        Me.txtAddress2.TabIndex = 7
        Me.txtAddress2.Tag = "Addr2"
        Me.txtAddress2.Text = ""
        '
        'txtAddress1
        '
        Me.txtAddress1.Enabled = False
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(400, 64)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(184, 20)
        Me.txtAddress1.TabIndex = 6
        Me.txtAddress1.Tag = "Addr1"
        Me.txtAddress1.Text = ""
        '
        'ckShareYes
        '
        Me.ckShareYes.Enabled = False
        Me.ckShareYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckShareYes.Location = New System.Drawing.Point(104, 112)
        Me.ckShareYes.Name = "ckShareYes"
        Me.ckShareYes.Size = New System.Drawing.Size(152, 24)
        Me.ckShareYes.TabIndex = 4
        Me.ckShareYes.Tag = "Share"
        Me.ckShareYes.Text = "Able to share information"
        '
        'ckContactYes
        '
        Me.ckContactYes.Enabled = False
        Me.ckContactYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckContactYes.Location = New System.Drawing.Point(104, 88)
        Me.ckContactYes.Name = "ckContactYes"
        Me.ckContactYes.TabIndex = 3
        Me.ckContactYes.Tag = "Contact"
        Me.ckContactYes.Text = "Able to contact"
        '
        'txtCompany
        '
        Me.txtCompany.Enabled = False
        Me.txtCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompany.Location = New System.Drawing.Point(400, 40)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(184, 20)
        Me.txtCompany.TabIndex = 5
        Me.txtCompany.Tag = "Company"
        Me.txtCompany.Text = ""
        '
        'lblCity
        '
        Me.lblCity.Enabled = False
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.Location = New System.Drawing.Point(312, 136)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(88, 24)
        Me.lblCity.TabIndex = 11
        Me.lblCity.Text = "City : "
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZip
        '
        Me.lblZip.Enabled = False
        Me.lblZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZip.Location = New System.Drawing.Point(312, 112)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(88, 24)
        Me.lblZip.TabIndex = 10
        Me.lblZip.Text = "Zip : "
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAddress
        '
        Me.lblAddress.Enabled = False
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(312, 64)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(88, 24)
        Me.lblAddress.TabIndex = 8
        Me.lblAddress.Text = "Address : "
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCompany
        '
        Me.lblCompany.Enabled = False
        Me.lblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.Location = New System.Drawing.Point(312, 40)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(88, 24)
        Me.lblCompany.TabIndex = 7
        Me.lblCompany.Text = "Company : "
        Me.lblCompany.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblName
        '
        Me.lblName.Enabled = False
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(56, 40)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(48, 24)
        Me.lblName.TabIndex = 4
        Me.lblName.Text = "Name : "
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckAttorneyYes
        '
        Me.ckAttorneyYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAttorneyYes.Location = New System.Drawing.Point(16, 16)
        Me.ckAttorneyYes.Name = "ckAttorneyYes"
        Me.ckAttorneyYes.Size = New System.Drawing.Size(288, 24)
        Me.ckAttorneyYes.TabIndex = 0
        Me.ckAttorneyYes.Tag = "ClientHasAttorney"
        Me.ckAttorneyYes.Text = "Does client have "
        '
        'txtName
        '
        Me.txtName.Enabled = False
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(104, 40)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(184, 20)
        Me.txtName.TabIndex = 1
        Me.txtName.Tag = "Name"
        Me.txtName.Text = ""
        '
        'Attorney
        '
        Me.Controls.Add(Me.grbAttorney)
        Me.Name = "Attorney"
        Me.Size = New System.Drawing.Size(600, 192)
        Me.grbAttorney.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
