<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Beneficiary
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
    Friend WithEvents grbBeneficiary As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblBeneAddress As System.Windows.Forms.Label
    Friend WithEvents lblBeneLast As System.Windows.Forms.Label
    Friend WithEvents lblBeneFirst As System.Windows.Forms.Label
    Friend WithEvents lsvBeneficiary As System.Windows.Forms.ListView
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lblPercentage As System.Windows.Forms.Label
    Friend WithEvents lblShare As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents txtRelationship As System.Windows.Forms.TextBox
    Friend WithEvents lblRelationship As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtMiddleInit As System.Windows.Forms.TextBox
    Friend WithEvents lblMiddleInit As System.Windows.Forms.Label
    Friend WithEvents txtLastname As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstname As System.Windows.Forms.TextBox
    Friend WithEvents ColFirst As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMiddle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLast As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSSN As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDOB As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAddr1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAddr2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colZip As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCity As System.Windows.Forms.ColumnHeader
    Friend WithEvents colState As System.Windows.Forms.ColumnHeader
    Friend WithEvents colRelationship As System.Windows.Forms.ColumnHeader
    Friend WithEvents colType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colShare As System.Windows.Forms.ColumnHeader
    Friend WithEvents StateCountry1 As StateCountry.StateCountry
    Friend WithEvents colSSNType As System.Windows.Forms.ColumnHeader
    Friend WithEvents Ssn1 As SSN.SSN
    Friend WithEvents PickDate1 As PickDate.PickDate
    Friend WithEvents txtShare As Bridelio.Controls.NumericalTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grbBeneficiary = New System.Windows.Forms.GroupBox
        Me.PickDate1 = New PickDate.PickDate
        Me.Ssn1 = New SSN.SSN
        Me.StateCountry1 = New StateCountry.StateCountry
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.lsvBeneficiary = New System.Windows.Forms.ListView
        Me.ColFirst = New System.Windows.Forms.ColumnHeader
        Me.colMiddle = New System.Windows.Forms.ColumnHeader
        Me.colLast = New System.Windows.Forms.ColumnHeader
        Me.colSSN = New System.Windows.Forms.ColumnHeader
        Me.colSSNType = New System.Windows.Forms.ColumnHeader
        Me.colDOB = New System.Windows.Forms.ColumnHeader
        Me.colAddr1 = New System.Windows.Forms.ColumnHeader
        Me.colAddr2 = New System.Windows.Forms.ColumnHeader
        Me.colZip = New System.Windows.Forms.ColumnHeader
        Me.colCity = New System.Windows.Forms.ColumnHeader
        Me.colState = New System.Windows.Forms.ColumnHeader
        Me.colRelationship = New System.Windows.Forms.ColumnHeader
        Me.colType = New System.Windows.Forms.ColumnHeader
        Me.colShare = New System.Windows.Forms.ColumnHeader
        Me.lblPercentage = New System.Windows.Forms.Label
        Me.lblShare = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.lblType = New System.Windows.Forms.Label
        Me.txtRelationship = New System.Windows.Forms.TextBox
        Me.lblRelationship = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.lblCity = New System.Windows.Forms.Label
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblBeneAddress = New System.Windows.Forms.Label
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.lblBeneLast = New System.Windows.Forms.Label
        Me.lblBeneFirst = New System.Windows.Forms.Label
        Me.txtMiddleInit = New System.Windows.Forms.TextBox
        Me.lblMiddleInit = New System.Windows.Forms.Label
        Me.txtLastname = New System.Windows.Forms.TextBox
        Me.txtFirstname = New System.Windows.Forms.TextBox
        Me.txtShare = New Bridelio.Controls.NumericalTextBox
        Me.grbBeneficiary.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbBeneficiary
        '
        Me.grbBeneficiary.Controls.Add(Me.txtShare)
        Me.grbBeneficiary.Controls.Add(Me.PickDate1)
        Me.grbBeneficiary.Controls.Add(Me.Ssn1)
        Me.grbBeneficiary.Controls.Add(Me.StateCountry1)
        Me.grbBeneficiary.Controls.Add(Me.btnRemove)
        Me.grbBeneficiary.Controls.Add(Me.btnEdit)
        Me.grbBeneficiary.Controls.Add(Me.btnAdd)
        Me.grbBeneficiary.Controls.Add(Me.lsvBeneficiary)
        Me.grbBeneficiary.Controls.Add(Me.lblPercentage)
        Me.grbBeneficiary.Controls.Add(Me.lblShare)
        Me.grbBeneficiary.Controls.Add(Me.cboType)
        Me.grbBeneficiary.Controls.Add(Me.lblType)
        Me.grbBeneficiary.Controls.Add(Me.txtRelationship)
        Me.grbBeneficiary.Controls.Add(Me.lblRelationship)
        Me.grbBeneficiary.Controls.Add(Me.txtCity)
        Me.grbBeneficiary.Controls.Add(Me.lblCity)
        Me.grbBeneficiary.Controls.Add(Me.txtZip)
        Me.grbBeneficiary.Controls.Add(Me.Label10)
        Me.grbBeneficiary.Controls.Add(Me.lblBeneAddress)
        Me.grbBeneficiary.Controls.Add(Me.txtAddress2)
        Me.grbBeneficiary.Controls.Add(Me.txtAddress1)
        Me.grbBeneficiary.Controls.Add(Me.lblBeneLast)
        Me.grbBeneficiary.Controls.Add(Me.lblBeneFirst)
        Me.grbBeneficiary.Controls.Add(Me.txtMiddleInit)
        Me.grbBeneficiary.Controls.Add(Me.lblMiddleInit)
        Me.grbBeneficiary.Controls.Add(Me.txtLastname)
        Me.grbBeneficiary.Controls.Add(Me.txtFirstname)
        Me.grbBeneficiary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbBeneficiary.Location = New System.Drawing.Point(0, 0)
        Me.grbBeneficiary.Name = "grbBeneficiary"
        Me.grbBeneficiary.Size = New System.Drawing.Size(728, 400)
        Me.grbBeneficiary.TabIndex = 20
        Me.grbBeneficiary.TabStop = False
        Me.grbBeneficiary.Text = "Beneficiary Information"
        '
        'PickDate1
        '
        Me.PickDate1.DatePicked = ""
        Me.PickDate1.Location = New System.Drawing.Point(448, 72)
        Me.PickDate1.Name = "PickDate1"
        Me.PickDate1.Size = New System.Drawing.Size(176, 24)
        Me.PickDate1.TabIndex = 9
        '
        'Ssn1
        '
        Me.Ssn1.Location = New System.Drawing.Point(432, 48)
        Me.Ssn1.Name = "Ssn1"
        Me.Ssn1.RunMatch = False
        Me.Ssn1.Size = New System.Drawing.Size(272, 24)
        Me.Ssn1.SSNTaxID = ""
        Me.Ssn1.TabIndex = 8
        Me.Ssn1.TaxIDType = Nothing
        '
        'StateCountry1
        '
        Me.StateCountry1.Location = New System.Drawing.Point(24, 168)
        Me.StateCountry1.Name = "StateCountry1"
        Me.StateCountry1.RunMatch = False
        Me.StateCountry1.Size = New System.Drawing.Size(272, 24)
        Me.StateCountry1.StateCountry = ""
        Me.StateCountry1.TabIndex = 7
        '
        'btnRemove
        '
        Me.btnRemove.Enabled = False
        Me.btnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.Location = New System.Drawing.Point(504, 208)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(152, 32)
        Me.btnRemove.TabIndex = 15
        Me.btnRemove.Text = "&Remove Beneficiary"
        '
        'btnEdit
        '
        Me.btnEdit.Enabled = False
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(296, 208)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(152, 32)
        Me.btnEdit.TabIndex = 14
        Me.btnEdit.Text = "&Edit Beneficiary"
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(80, 208)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(152, 32)
        Me.btnAdd.TabIndex = 13
        Me.btnAdd.Text = "&Add Beneficiary"
        '
        'lsvBeneficiary
        '
        Me.lsvBeneficiary.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColFirst, Me.colMiddle, Me.colLast, Me.colSSN, Me.colSSNType, Me.colDOB, Me.colAddr1, Me.colAddr2, Me.colZip, Me.colCity, Me.colState, Me.colRelationship, Me.colType, Me.colShare})
        Me.lsvBeneficiary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvBeneficiary.FullRowSelect = True
        Me.lsvBeneficiary.GridLines = True
        Me.lsvBeneficiary.Location = New System.Drawing.Point(8, 264)
        Me.lsvBeneficiary.Name = "lsvBeneficiary"
        Me.lsvBeneficiary.Size = New System.Drawing.Size(712, 128)
        Me.lsvBeneficiary.TabIndex = 16
        Me.lsvBeneficiary.View = System.Windows.Forms.View.Details
        '
        'ColFirst
        '
        Me.ColFirst.Text = "First Name"
        '
        'colMiddle
        '
        Me.colMiddle.Text = "Middle Initial"
        '
        'colLast
        '
        Me.colLast.Text = "Last Name"
        '
        'colSSN
        '
        Me.colSSN.Text = "Tax Number"
        '
        'colSSNType
        '
        Me.colSSNType.Text = "Tax Type"
        '
        'colDOB
        '
        Me.colDOB.Text = "Date Of Birth"
        '
        'colAddr1
        '
        Me.colAddr1.Text = "Addr1"
        '
        'colAddr2
        '
        Me.colAddr2.Text = "Addr2"
        '
        'colZip
        '
        Me.colZip.Text = "Zip Code"
        '
        'colCity
        '
        Me.colCity.Text = "City"
        '
        'colState
        '
        Me.colState.Text = "State Country"
        '
        'colRelationship
        '
        Me.colRelationship.Text = "Relationship"
        '
        'colType
        '
        Me.colType.Text = "Type Of Beneficiary"
        '
        'colShare
        '
        Me.colShare.Text = "Share Percentage"
        '
        'lblPercentage
        '
        Me.lblPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercentage.Location = New System.Drawing.Point(568, 144)
        Me.lblPercentage.Name = "lblPercentage"
        Me.lblPercentage.Size = New System.Drawing.Size(16, 23)
        Me.lblPercentage.TabIndex = 44
        Me.lblPercentage.Text = "%"
        Me.lblPercentage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblShare
        '
        Me.lblShare.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShare.Location = New System.Drawing.Point(424, 144)
        Me.lblShare.Name = "lblShare"
        Me.lblShare.Size = New System.Drawing.Size(104, 23)
        Me.lblShare.TabIndex = 42
        Me.lblShare.Text = "Share : "
        Me.lblShare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboType
        '
        Me.cboType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.Location = New System.Drawing.Point(528, 120)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(176, 21)
        Me.cboType.TabIndex = 11
        '
        'lblType
        '
        Me.lblType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.Location = New System.Drawing.Point(424, 120)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(104, 23)
        Me.lblType.TabIndex = 40
        Me.lblType.Text = "Type : "
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRelationship
        '
        Me.txtRelationship.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRelationship.Location = New System.Drawing.Point(528, 96)
        Me.txtRelationship.MaxLength = 10
        Me.txtRelationship.Name = "txtRelationship"
        Me.txtRelationship.Size = New System.Drawing.Size(96, 20)
        Me.txtRelationship.TabIndex = 10
        Me.txtRelationship.Text = ""
        '
        'lblRelationship
        '
        Me.lblRelationship.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelationship.Location = New System.Drawing.Point(432, 96)
        Me.lblRelationship.Name = "lblRelationship"
        Me.lblRelationship.Size = New System.Drawing.Size(96, 23)
        Me.lblRelationship.TabIndex = 38
        Me.lblRelationship.Text = "Relationship : "
        Me.lblRelationship.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCity
        '
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(112, 144)
        Me.txtCity.MaxLength = 30
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(248, 20)
        Me.txtCity.TabIndex = 6
        Me.txtCity.Text = ""
        '
        'lblCity
        '
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.Location = New System.Drawing.Point(24, 144)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(88, 23)
        Me.lblCity.TabIndex = 33
        Me.lblCity.Text = "City : "
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZip
        '
        Me.txtZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.Location = New System.Drawing.Point(112, 120)
        Me.txtZip.MaxLength = 10
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(88, 20)
        Me.txtZip.TabIndex = 5
        Me.txtZip.Text = ""
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(48, 120)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 23)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Zip : "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBeneAddress
        '
        Me.lblBeneAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeneAddress.Location = New System.Drawing.Point(24, 72)
        Me.lblBeneAddress.Name = "lblBeneAddress"
        Me.lblBeneAddress.Size = New System.Drawing.Size(88, 23)
        Me.lblBeneAddress.TabIndex = 26
        Me.lblBeneAddress.Text = "Address : "
        Me.lblBeneAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress2
        '
        Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(112, 96)
        Me.txtAddress2.MaxLength = 30
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(248, 20)
        Me.txtAddress2.TabIndex = 4
        Me.txtAddress2.Text = ""
        '
        'txtAddress1
        '
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(112, 72)
        Me.txtAddress1.MaxLength = 30
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(248, 20)
        Me.txtAddress1.TabIndex = 3
        Me.txtAddress1.Text = ""
        '
        'lblBeneLast
        '
        Me.lblBeneLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeneLast.Location = New System.Drawing.Point(24, 48)
        Me.lblBeneLast.Name = "lblBeneLast"
        Me.lblBeneLast.Size = New System.Drawing.Size(88, 23)
        Me.lblBeneLast.TabIndex = 23
        Me.lblBeneLast.Text = "Last Name : "
        Me.lblBeneLast.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBeneFirst
        '
        Me.lblBeneFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeneFirst.Location = New System.Drawing.Point(24, 24)
        Me.lblBeneFirst.Name = "lblBeneFirst"
        Me.lblBeneFirst.Size = New System.Drawing.Size(88, 23)
        Me.lblBeneFirst.TabIndex = 22
        Me.lblBeneFirst.Text = "First Name : "
        Me.lblBeneFirst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMiddleInit
        '
        Me.txtMiddleInit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMiddleInit.Location = New System.Drawing.Point(528, 24)
        Me.txtMiddleInit.MaxLength = 1
        Me.txtMiddleInit.Name = "txtMiddleInit"
        Me.txtMiddleInit.Size = New System.Drawing.Size(32, 20)
        Me.txtMiddleInit.TabIndex = 1
        Me.txtMiddleInit.Text = ""
        '
        'lblMiddleInit
        '
        Me.lblMiddleInit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMiddleInit.Location = New System.Drawing.Point(424, 24)
        Me.lblMiddleInit.Name = "lblMiddleInit"
        Me.lblMiddleInit.Size = New System.Drawing.Size(104, 23)
        Me.lblMiddleInit.TabIndex = 18
        Me.lblMiddleInit.Text = "Middle Initital : "
        Me.lblMiddleInit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLastname
        '
        Me.txtLastname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastname.Location = New System.Drawing.Point(112, 48)
        Me.txtLastname.MaxLength = 30
        Me.txtLastname.Name = "txtLastname"
        Me.txtLastname.Size = New System.Drawing.Size(248, 20)
        Me.txtLastname.TabIndex = 2
        Me.txtLastname.Text = ""
        '
        'txtFirstname
        '
        Me.txtFirstname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstname.Location = New System.Drawing.Point(112, 24)
        Me.txtFirstname.MaxLength = 30
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.Size = New System.Drawing.Size(248, 20)
        Me.txtFirstname.TabIndex = 0
        Me.txtFirstname.Text = ""
        '
        'txtShare
        '
        Me.txtShare.Location = New System.Drawing.Point(528, 144)
        Me.txtShare.Name = "txtShare"
        Me.txtShare.Size = New System.Drawing.Size(40, 20)
        Me.txtShare.TabIndex = 45
        Me.txtShare.Text = ""
        '
        'Beneficiary
        '
        Me.Controls.Add(Me.grbBeneficiary)
        Me.Name = "Beneficiary"
        Me.Size = New System.Drawing.Size(728, 400)
        Me.grbBeneficiary.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
