Partial Class Address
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
    Friend WithEvents grbAddress As System.Windows.Forms.GroupBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblApt As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtApt As System.Windows.Forms.TextBox
    Friend WithEvents StateCountry1 As StateCountry.StateCountry
    Friend WithEvents StateCountry2 As StateCountry.StateCountry
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbAddress = New System.Windows.Forms.GroupBox()
        Me.StateCountry2 = New StateCountry.StateCountry()
        Me.StateCountry1 = New StateCountry.StateCountry()
        Me.txtApt = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.lblApt = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.lblZip = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.grbAddress.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbAddress
        '
        Me.grbAddress.Controls.Add(Me.StateCountry2)
        Me.grbAddress.Controls.Add(Me.StateCountry1)
        Me.grbAddress.Controls.Add(Me.txtApt)
        Me.grbAddress.Controls.Add(Me.txtCity)
        Me.grbAddress.Controls.Add(Me.txtZip)
        Me.grbAddress.Controls.Add(Me.txtAddress2)
        Me.grbAddress.Controls.Add(Me.txtAddress1)
        Me.grbAddress.Controls.Add(Me.lblApt)
        Me.grbAddress.Controls.Add(Me.lblCity)
        Me.grbAddress.Controls.Add(Me.lblZip)
        Me.grbAddress.Controls.Add(Me.lblAddress)
        Me.grbAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbAddress.Location = New System.Drawing.Point(0, 0)
        Me.grbAddress.Name = "grbAddress"
        Me.grbAddress.Size = New System.Drawing.Size(592, 176)
        Me.grbAddress.TabIndex = 0
        Me.grbAddress.TabStop = False
        Me.grbAddress.Text = "Address Information"
        '
        'StateCountry2
        '
        Me.StateCountry2.Location = New System.Drawing.Point(56, 24)
        Me.StateCountry2.Name = "StateCountry2"
        Me.StateCountry2.RunMatch = False
        Me.StateCountry2.Size = New System.Drawing.Size(272, 24)
        Me.StateCountry2.StateCountry = ""
        Me.StateCountry2.TabIndex = 0
        Me.StateCountry2.Tag = "CountryOfResidence"
        '
        'StateCountry1
        '
        Me.StateCountry1.Location = New System.Drawing.Point(88, 144)
        Me.StateCountry1.Name = "StateCountry1"
        Me.StateCountry1.RunMatch = False
        Me.StateCountry1.Size = New System.Drawing.Size(272, 24)
        Me.StateCountry1.StateCountry = ""
        Me.StateCountry1.TabIndex = 6
        Me.StateCountry1.Tag = "StateCountry"
        '
        'txtApt
        '
        Me.txtApt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtApt.Location = New System.Drawing.Point(496, 48)
        Me.txtApt.MaxLength = 10
        Me.txtApt.Name = "txtApt"
        Me.txtApt.Size = New System.Drawing.Size(48, 20)
        Me.txtApt.TabIndex = 2
        Me.txtApt.Tag = "Apt"
        Me.txtApt.Text = ""
        '
        'txtCity
        '
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(176, 120)
        Me.txtCity.MaxLength = 30
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(248, 20)
        Me.txtCity.TabIndex = 5
        Me.txtCity.Tag = "City"
        Me.txtCity.Text = ""
        '
        'txtZip
        '
        Me.txtZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.Location = New System.Drawing.Point(176, 96)
        Me.txtZip.MaxLength = 10
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(96, 20)
        Me.txtZip.TabIndex = 4
        Me.txtZip.Tag = "ZipCode"
        Me.txtZip.Text = ""
        '
        'txtAddress2
        '
        Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(176, 72)
        Me.txtAddress2.MaxLength = 30
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(248, 20)
        Me.txtAddress2.TabIndex = 3
        Me.txtAddress2.Tag = "Addr2"
        Me.txtAddress2.Text = ""
        '
        'txtAddress1
        '
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(176, 48)
        Me.txtAddress1.MaxLength = 30
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(248, 20)
        Me.txtAddress1.TabIndex = 1
        Me.txtAddress1.Tag = "Addr1"
        Me.txtAddress1.Text = ""
        '
        'lblApt
        '
        Me.lblApt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApt.Location = New System.Drawing.Point(448, 48)
        Me.lblApt.Name = "lblApt"
        Me.lblApt.Size = New System.Drawing.Size(40, 23)
        Me.lblApt.TabIndex = 6
        Me.lblApt.Text = "Apt : "
        Me.lblApt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCity
        '
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.Location = New System.Drawing.Point(144, 120)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(32, 23)
        Me.lblCity.TabIndex = 4
        Me.lblCity.Text = "City : "
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZip
        '
        Me.lblZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZip.Location = New System.Drawing.Point(136, 96)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(40, 23)
        Me.lblZip.TabIndex = 3
        Me.lblZip.Text = "Zip : "
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAddress
        '
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(112, 48)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(64, 23)
        Me.lblAddress.TabIndex = 1
        Me.lblAddress.Text = "Address : "
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Address
        '
        Me.Controls.Add(Me.grbAddress)
        Me.Name = "Address"
        Me.Size = New System.Drawing.Size(592, 176)
        Me.grbAddress.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
