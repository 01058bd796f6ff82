Partial Class Associate
  Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

  Friend WithEvents grbMember As System.Windows.Forms.GroupBox
  Friend WithEvents btnRemove As System.Windows.Forms.Button
  Friend WithEvents btnEdit As System.Windows.Forms.Button
  Friend WithEvents btnAdd As System.Windows.Forms.Button
  Friend WithEvents txtCity As System.Windows.Forms.TextBox
  Friend WithEvents lblCity As System.Windows.Forms.Label
  Friend WithEvents txtZip As System.Windows.Forms.TextBox
  Friend WithEvents lblZip As System.Windows.Forms.Label
  Friend WithEvents lblAddress As System.Windows.Forms.Label
  Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
  Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
  Friend WithEvents lblLast As System.Windows.Forms.Label
  Friend WithEvents lblFirst As System.Windows.Forms.Label
  Friend WithEvents txtMiddle As System.Windows.Forms.TextBox
  Friend WithEvents lblMiddle As System.Windows.Forms.Label
  Friend WithEvents txtLast As System.Windows.Forms.TextBox
  Friend WithEvents txtFirst As System.Windows.Forms.TextBox
  Friend WithEvents lsvAssociate As System.Windows.Forms.ListView
  Friend WithEvents colFirst As System.Windows.Forms.ColumnHeader
  Friend WithEvents colMiddle As System.Windows.Forms.ColumnHeader
  Friend WithEvents colLast As System.Windows.Forms.ColumnHeader
  Friend WithEvents colSSN As System.Windows.Forms.ColumnHeader
  Friend WithEvents colPhone As System.Windows.Forms.ColumnHeader
  Friend WithEvents colAddress1 As System.Windows.Forms.ColumnHeader
  Friend WithEvents colAddress2 As System.Windows.Forms.ColumnHeader
  Friend WithEvents colZip As System.Windows.Forms.ColumnHeader
  Friend WithEvents colCity As System.Windows.Forms.ColumnHeader
  Friend WithEvents colState As System.Windows.Forms.ColumnHeader
  Friend WithEvents colSSNType As System.Windows.Forms.ColumnHeader
  Friend WithEvents Telephone As Telephone.Telephone
  Friend WithEvents StateCountry1 As StateCountry.StateCountry
  Friend WithEvents Ssn1 As SSN.SSN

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
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.grbMember = New System.Windows.Forms.GroupBox()
    Me.Ssn1 = New SSN.SSN()
    Me.StateCountry1 = New StateCountry.StateCountry()
    Me.Telephone = New Telephone.Telephone()
    Me.btnRemove = New System.Windows.Forms.Button()
    Me.btnEdit = New System.Windows.Forms.Button()
    Me.btnAdd = New System.Windows.Forms.Button()
    Me.lsvAssociate = New System.Windows.Forms.ListView()
    Me.colFirst = New System.Windows.Forms.ColumnHeader()
    Me.colMiddle = New System.Windows.Forms.ColumnHeader()
    Me.colLast = New System.Windows.Forms.ColumnHeader()
    Me.colSSN = New System.Windows.Forms.ColumnHeader()
    Me.colSSNType = New System.Windows.Forms.ColumnHeader()
    Me.colPhone = New System.Windows.Forms.ColumnHeader()
    Me.colAddress1 = New System.Windows.Forms.ColumnHeader()
    Me.colAddress2 = New System.Windows.Forms.ColumnHeader()
    Me.colZip = New System.Windows.Forms.ColumnHeader()
    Me.colCity = New System.Windows.Forms.ColumnHeader()
    Me.colState = New System.Windows.Forms.ColumnHeader()
    Me.txtCity = New System.Windows.Forms.TextBox()
    Me.lblCity = New System.Windows.Forms.Label()
    Me.txtZip = New System.Windows.Forms.TextBox()
    Me.lblZip = New System.Windows.Forms.Label()
    Me.lblAddress = New System.Windows.Forms.Label()
    Me.txtAddress2 = New System.Windows.Forms.TextBox()
    Me.txtAddress1 = New System.Windows.Forms.TextBox()
    Me.lblLast = New System.Windows.Forms.Label()
    Me.lblFirst = New System.Windows.Forms.Label()
    Me.txtMiddle = New System.Windows.Forms.TextBox()
    Me.lblMiddle = New System.Windows.Forms.Label()
    Me.txtLast = New System.Windows.Forms.TextBox()
    Me.txtFirst = New System.Windows.Forms.TextBox()
    Me.grbMember.SuspendLayout()
    Me.SuspendLayout()
    '
    'grbMember
    '
    Me.grbMember.Controls.Add(Me.Ssn1)
    Me.grbMember.Controls.Add(Me.StateCountry1)
    Me.grbMember.Controls.Add(Me.Telephone)
    Me.grbMember.Controls.Add(Me.btnRemove)
    Me.grbMember.Controls.Add(Me.btnEdit)
    Me.grbMember.Controls.Add(Me.btnAdd)
    Me.grbMember.Controls.Add(Me.lsvAssociate)
    Me.grbMember.Controls.Add(Me.txtCity)
    Me.grbMember.Controls.Add(Me.lblCity)
    Me.grbMember.Controls.Add(Me.txtZip)
    Me.grbMember.Controls.Add(Me.lblZip)
    Me.grbMember.Controls.Add(Me.lblAddress)
    Me.grbMember.Controls.Add(Me.txtAddress2)
    Me.grbMember.Controls.Add(Me.txtAddress1)
    Me.grbMember.Controls.Add(Me.lblLast)
    Me.grbMember.Controls.Add(Me.lblFirst)
    Me.grbMember.Controls.Add(Me.txtMiddle)
    Me.grbMember.Controls.Add(Me.lblMiddle)
    Me.grbMember.Controls.Add(Me.txtLast)
    Me.grbMember.Controls.Add(Me.txtFirst)
    Me.grbMember.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.grbMember.Location = New System.Drawing.Point(0, 0)
    Me.grbMember.Name = "grbMember"
    Me.grbMember.Size = New System.Drawing.Size(728, 395)
    Me.grbMember.TabIndex = 21
    Me.grbMember.TabStop = False
    Me.grbMember.Text = "Members"
    '
    'Ssn1
    '
    Me.Ssn1.Location = New System.Drawing.Point(384, 40)
    Me.Ssn1.Name = "Ssn1"
    Me.Ssn1.RunMatch = False
    Me.Ssn1.Size = New System.Drawing.Size(272, 24)
    Me.Ssn1.SSNTaxID = ""
    Me.Ssn1.TabIndex = 9
    Me.Ssn1.TaxIDType = Nothing
    '
    'StateCountry1
    '
    Me.StateCountry1.Location = New System.Drawing.Point(16, 160)
    Me.StateCountry1.Name = "StateCountry1"
    Me.StateCountry1.RunMatch = False
    Me.StateCountry1.Size = New System.Drawing.Size(272, 24)
    Me.StateCountry1.StateCountry = ""
    Me.StateCountry1.TabIndex = 8
    '
    'Telephone
    '
    Me.Telephone.Location = New System.Drawing.Point(392, 64)
    Me.Telephone.Name = "Telephone"
    Me.Telephone.PhoneNumber = ""
    Me.Telephone.Size = New System.Drawing.Size(200, 24)
    Me.Telephone.TabIndex = 10
    '
    'btnRemove
    '
    Me.btnRemove.Enabled = False
    Me.btnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnRemove.Location = New System.Drawing.Point(440, 192)
    Me.btnRemove.Name = "btnRemove"
    Me.btnRemove.Size = New System.Drawing.Size(152, 32)
    Me.btnRemove.TabIndex = 13
    Me.btnRemove.Text = "&Remove Member"
    '
    'btnEdit
    '
    Me.btnEdit.Enabled = False
    Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnEdit.Location = New System.Drawing.Point(264, 192)
    Me.btnEdit.Name = "btnEdit"
    Me.btnEdit.Size = New System.Drawing.Size(152, 32)
    Me.btnEdit.TabIndex = 12
    Me.btnEdit.Text = "&Edit Member"
    '
    'btnAdd
    '
    Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnAdd.Location = New System.Drawing.Point(88, 192)
    Me.btnAdd.Name = "btnAdd"
    Me.btnAdd.Size = New System.Drawing.Size(152, 32)
    Me.btnAdd.TabIndex = 11
    Me.btnAdd.Text = "&Add Member"
    '
    'lsvAssociate
    '
    Me.lsvAssociate.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colFirst, Me.colMiddle, Me.colLast, Me.colSSN, Me.colSSNType, Me.colPhone, Me.colAddress1, Me.colAddress2, Me.colZip, Me.colCity, Me.colState})
    Me.lsvAssociate.FullRowSelect = True
    Me.lsvAssociate.GridLines = True
    Me.lsvAssociate.Location = New System.Drawing.Point(8, 232)
    Me.lsvAssociate.Name = "lsvAssociate"
    Me.lsvAssociate.Size = New System.Drawing.Size(704, 152)
    Me.lsvAssociate.TabIndex = 14
    Me.lsvAssociate.View = System.Windows.Forms.View.Details
    '
    'colFirst
    '
    Me.colFirst.Text = "First Name"
    Me.colFirst.Width = 75
    '
    'colMiddle
    '
    Me.colMiddle.Text = "Middle Initial"
    Me.colMiddle.Width = 75
    '
    'colLast
    '
    Me.colLast.Text = "Last Name"
    Me.colLast.Width = 75
    '
    'colSSN
    '
    Me.colSSN.Text = "Tax Number"
    Me.colSSN.Width = 75
    '
    'colSSNType
    '
    Me.colSSNType.Text = "Tax Type"
    '
    'colPhone
    '
    Me.colPhone.Text = "Phone Number"
    Me.colPhone.Width = 75
    '
    'colAddress1
    '
    Me.colAddress1.Text = "Addr1"
    Me.colAddress1.Width = 100
    '
    'colAddress2
    '
    Me.colAddress2.Text = "Addr2"
    Me.colAddress2.Width = 80
    '
    'colZip
    '
    Me.colZip.Text = "Zip Code"
    '
    'colCity
    '
    Me.colCity.Text = "City"
    Me.colCity.Width = 70
    '
    'colState
    '
    Me.colState.Text = "State  Country"
    '
    'txtCity
    '
    Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtCity.Location = New System.Drawing.Point(104, 136)
    Me.txtCity.MaxLength = 30
    Me.txtCity.Name = "txtCity"
    Me.txtCity.Size = New System.Drawing.Size(248, 20)
    Me.txtCity.TabIndex = 7
    Me.txtCity.Text = ""
    '
    'lblCity
    '
    Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblCity.Location = New System.Drawing.Point(16, 136)
    Me.lblCity.Name = "lblCity"
    Me.lblCity.Size = New System.Drawing.Size(88, 23)
    Me.lblCity.TabIndex = 33
    Me.lblCity.Text = "City : "
    Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtZip
    '
    Me.txtZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtZip.Location = New System.Drawing.Point(104, 112)
    Me.txtZip.MaxLength = 10
    Me.txtZip.Name = "txtZip"
    Me.txtZip.Size = New System.Drawing.Size(88, 20)
    Me.txtZip.TabIndex = 6
    Me.txtZip.Text = ""
    '
    'lblZip
    '
    Me.lblZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblZip.Location = New System.Drawing.Point(48, 112)
    Me.lblZip.Name = "lblZip"
    Me.lblZip.Size = New System.Drawing.Size(56, 23)
    Me.lblZip.TabIndex = 30
    Me.lblZip.Text = "Zip : "
    Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lblAddress
    '
    Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblAddress.Location = New System.Drawing.Point(16, 64)
    Me.lblAddress.Name = "lblAddress"
    Me.lblAddress.Size = New System.Drawing.Size(88, 23)
    Me.lblAddress.TabIndex = 26
    Me.lblAddress.Text = "Address : "
    Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtAddress2
    '
    Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtAddress2.Location = New System.Drawing.Point(104, 88)
    Me.txtAddress2.MaxLength = 30
    Me.txtAddress2.Name = "txtAddress2"
    Me.txtAddress2.Size = New System.Drawing.Size(248, 20)
    Me.txtAddress2.TabIndex = 5
    Me.txtAddress2.Text = ""
    '
    'txtAddress1
    '
    Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtAddress1.Location = New System.Drawing.Point(104, 64)
    Me.txtAddress1.MaxLength = 30
    Me.txtAddress1.Name = "txtAddress1"
    Me.txtAddress1.Size = New System.Drawing.Size(248, 20)
    Me.txtAddress1.TabIndex = 4
    Me.txtAddress1.Text = ""
    '
    'lblLast
    '
    Me.lblLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblLast.Location = New System.Drawing.Point(16, 40)
    Me.lblLast.Name = "lblLast"
    Me.lblLast.Size = New System.Drawing.Size(88, 23)
    Me.lblLast.TabIndex = 23
    Me.lblLast.Text = "Last Name : "
    Me.lblLast.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lblFirst
    '
    Me.lblFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblFirst.Location = New System.Drawing.Point(16, 16)
    Me.lblFirst.Name = "lblFirst"
    Me.lblFirst.Size = New System.Drawing.Size(88, 23)
    Me.lblFirst.TabIndex = 22
    Me.lblFirst.Text = "First Name : "
    Me.lblFirst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtMiddle
    '
    Me.txtMiddle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtMiddle.Location = New System.Drawing.Point(480, 16)
    Me.txtMiddle.MaxLength = 30
    Me.txtMiddle.Name = "txtMiddle"
    Me.txtMiddle.Size = New System.Drawing.Size(232, 20)
    Me.txtMiddle.TabIndex = 1
    Me.txtMiddle.Text = ""
    '
    'lblMiddle
    '
    Me.lblMiddle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblMiddle.Location = New System.Drawing.Point(376, 16)
    Me.lblMiddle.Name = "lblMiddle"
    Me.lblMiddle.Size = New System.Drawing.Size(104, 23)
    Me.lblMiddle.TabIndex = 18
    Me.lblMiddle.Text = "Middle Name : "
    Me.lblMiddle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtLast
    '
    Me.txtLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtLast.Location = New System.Drawing.Point(104, 40)
    Me.txtLast.MaxLength = 30
    Me.txtLast.Name = "txtLast"
    Me.txtLast.Size = New System.Drawing.Size(248, 20)
    Me.txtLast.TabIndex = 2
    Me.txtLast.Text = ""
    '
    'txtFirst
    '
    Me.txtFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtFirst.Location = New System.Drawing.Point(104, 16)
    Me.txtFirst.MaxLength = 30
    Me.txtFirst.Name = "txtFirst"
    Me.txtFirst.Size = New System.Drawing.Size(248, 20)
    Me.txtFirst.TabIndex = 0
    Me.txtFirst.Text = ""
    '
    'Associate
    '
    Me.Controls.Add(Me.grbMember)
    Me.Name = "Associate"
    Me.Size = New System.Drawing.Size(728, 400)
    Me.grbMember.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

#End Region

End Class
