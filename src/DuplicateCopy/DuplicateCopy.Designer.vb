Partial Class DuplicateCopy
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
    Friend WithEvents grbDuplicates As System.Windows.Forms.GroupBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lsvDuplicate As System.Windows.Forms.ListView
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colConfirm As System.Windows.Forms.ColumnHeader
    Friend WithEvents colStatement As System.Windows.Forms.ColumnHeader
    Friend WithEvents colProxy As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAddress1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAddress2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colZip As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCity As System.Windows.Forms.ColumnHeader
    Friend WithEvents colState As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtFirst As System.Windows.Forms.TextBox
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents ckConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents ckStatement As System.Windows.Forms.CheckBox
    Friend WithEvents ckProxy As System.Windows.Forms.CheckBox
    Friend WithEvents StateCountry1 As StateCountry.StateCountry
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbDuplicates = New System.Windows.Forms.GroupBox
        Me.StateCountry1 = New StateCountry.StateCountry
        Me.ckProxy = New System.Windows.Forms.CheckBox
        Me.ckStatement = New System.Windows.Forms.CheckBox
        Me.ckConfirm = New System.Windows.Forms.CheckBox
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.lsvDuplicate = New System.Windows.Forms.ListView
        Me.colName = New System.Windows.Forms.ColumnHeader
        Me.colAddress1 = New System.Windows.Forms.ColumnHeader
        Me.colAddress2 = New System.Windows.Forms.ColumnHeader
        Me.colZip = New System.Windows.Forms.ColumnHeader
        Me.colCity = New System.Windows.Forms.ColumnHeader
        Me.colState = New System.Windows.Forms.ColumnHeader
        Me.colConfirm = New System.Windows.Forms.ColumnHeader
        Me.colStatement = New System.Windows.Forms.ColumnHeader
        Me.colProxy = New System.Windows.Forms.ColumnHeader
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.lblCity = New System.Windows.Forms.Label
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.lblZip = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtFirst = New System.Windows.Forms.TextBox
        Me.grbDuplicates.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbDuplicates
        '
        Me.grbDuplicates.Controls.Add(Me.StateCountry1)
        Me.grbDuplicates.Controls.Add(Me.ckProxy)
        Me.grbDuplicates.Controls.Add(Me.ckStatement)
        Me.grbDuplicates.Controls.Add(Me.ckConfirm)
        Me.grbDuplicates.Controls.Add(Me.btnRemove)
        Me.grbDuplicates.Controls.Add(Me.btnEdit)
        Me.grbDuplicates.Controls.Add(Me.btnAdd)
        Me.grbDuplicates.Controls.Add(Me.lsvDuplicate)
        Me.grbDuplicates.Controls.Add(Me.txtCity)
        Me.grbDuplicates.Controls.Add(Me.lblCity)
        Me.grbDuplicates.Controls.Add(Me.txtZip)
        Me.grbDuplicates.Controls.Add(Me.lblZip)
        Me.grbDuplicates.Controls.Add(Me.lblAddress)
        Me.grbDuplicates.Controls.Add(Me.txtAddress2)
        Me.grbDuplicates.Controls.Add(Me.txtAddress1)
        Me.grbDuplicates.Controls.Add(Me.lblName)
        Me.grbDuplicates.Controls.Add(Me.txtFirst)
        Me.grbDuplicates.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbDuplicates.Location = New System.Drawing.Point(0, 0)
        Me.grbDuplicates.Name = "grbDuplicates"
        Me.grbDuplicates.Size = New System.Drawing.Size(696, 340)
        Me.grbDuplicates.TabIndex = 2
        Me.grbDuplicates.TabStop = False
        Me.grbDuplicates.Text = "Duplicate Copies"
        '
        'StateCountry1
        '
        Me.StateCountry1.Location = New System.Drawing.Point(16, 136)
        Me.StateCountry1.Name = "StateCountry1"
        Me.StateCountry1.RunMatch = False
        Me.StateCountry1.Size = New System.Drawing.Size(272, 24)
        Me.StateCountry1.StateCountry = ""
        Me.StateCountry1.TabIndex = 5
        '
        'ckProxy
        '
        Me.ckProxy.Location = New System.Drawing.Point(248, 160)
        Me.ckProxy.Name = "ckProxy"
        Me.ckProxy.TabIndex = 8
        Me.ckProxy.Text = "Proxy"
        '
        'ckStatement
        '
        Me.ckStatement.Location = New System.Drawing.Point(144, 160)
        Me.ckStatement.Name = "ckStatement"
        Me.ckStatement.TabIndex = 7
        Me.ckStatement.Text = "Statement"
        '
        'ckConfirm
        '
        Me.ckConfirm.Location = New System.Drawing.Point(40, 160)
        Me.ckConfirm.Name = "ckConfirm"
        Me.ckConfirm.TabIndex = 6
        Me.ckConfirm.Text = "Confirm"
        '
        'btnRemove
        '
        Me.btnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.Location = New System.Drawing.Point(400, 128)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(128, 32)
        Me.btnRemove.TabIndex = 11
        Me.btnRemove.Text = "&Remove"
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(400, 72)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(128, 32)
        Me.btnEdit.TabIndex = 10
        Me.btnEdit.Text = "&Edit"
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(400, 16)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(128, 32)
        Me.btnAdd.TabIndex = 9
        Me.btnAdd.Text = "&Add to List"
        '
        'lsvDuplicate
        '
        Me.lsvDuplicate.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colName, Me.colAddress1, Me.colAddress2, Me.colZip, Me.colCity, Me.colState, Me.colConfirm, Me.colStatement, Me.colProxy})
        Me.lsvDuplicate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvDuplicate.FullRowSelect = True
        Me.lsvDuplicate.GridLines = True
        Me.lsvDuplicate.Location = New System.Drawing.Point(8, 184)
        Me.lsvDuplicate.Name = "lsvDuplicate"
        Me.lsvDuplicate.Size = New System.Drawing.Size(680, 152)
        Me.lsvDuplicate.TabIndex = 12
        Me.lsvDuplicate.View = System.Windows.Forms.View.Details
        '
        'colName
        '
        Me.colName.Text = "Name"
        Me.colName.Width = 75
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
        Me.colState.Text = "State Country"
        '
        'colConfirm
        '
        Me.colConfirm.Text = "Confirm"
        Me.colConfirm.Width = 75
        '
        'colStatement
        '
        Me.colStatement.Text = "Statement"
        Me.colStatement.Width = 75
        '
        'colProxy
        '
        Me.colProxy.Text = "Proxy"
        Me.colProxy.Width = 75
        '
        'txtCity
        '
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(104, 112)
        Me.txtCity.MaxLength = 30
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(248, 20)
        Me.txtCity.TabIndex = 4
        Me.txtCity.Text = ""
        '
        'lblCity
        '
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.Location = New System.Drawing.Point(8, 112)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(92, 23)
        Me.lblCity.TabIndex = 61
        Me.lblCity.Text = "City : "
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZip
        '
        Me.txtZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.Location = New System.Drawing.Point(104, 88)
        Me.txtZip.MaxLength = 10
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(88, 20)
        Me.txtZip.TabIndex = 3
        Me.txtZip.Text = ""
        '
        'lblZip
        '
        Me.lblZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZip.Location = New System.Drawing.Point(8, 88)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(92, 23)
        Me.lblZip.TabIndex = 58
        Me.lblZip.Text = "Zip : "
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAddress
        '
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(8, 40)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(92, 23)
        Me.lblAddress.TabIndex = 57
        Me.lblAddress.Text = "Address : "
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress2
        '
        Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(104, 64)
        Me.txtAddress2.MaxLength = 30
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(248, 20)
        Me.txtAddress2.TabIndex = 2
        Me.txtAddress2.Text = ""
        '
        'txtAddress1
        '
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(104, 40)
        Me.txtAddress1.MaxLength = 30
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(248, 20)
        Me.txtAddress1.TabIndex = 1
        Me.txtAddress1.Text = ""
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(8, 16)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(92, 23)
        Me.lblName.TabIndex = 53
        Me.lblName.Text = "Name : "
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'DuplicateCopy
        '
        Me.Controls.Add(Me.grbDuplicates)
        Me.Name = "DuplicateCopy"
        Me.Size = New System.Drawing.Size(696, 344)
        Me.grbDuplicates.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
