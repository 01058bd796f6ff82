Partial Class TemporaryAddress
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

    Friend WithEvents grbTempAddress As System.Windows.Forms.GroupBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents cboFrequency As System.Windows.Forms.ComboBox
    Friend WithEvents ck1099 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblFrequency As System.Windows.Forms.Label
    Friend WithEvents StateCountry1 As StateCountry.StateCountry
    Friend WithEvents EndPickDate As PickDate.PickDate
    Friend WithEvents BeginPickDate As PickDate.PickDate
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbTempAddress = New System.Windows.Forms.GroupBox()
        Me.BeginPickDate = New PickDate.PickDate()
        Me.EndPickDate = New PickDate.PickDate()
        Me.StateCountry1 = New StateCountry.StateCountry()
        Me.lblFrequency = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.lblZip = New System.Windows.Forms.Label()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.ck1099 = New System.Windows.Forms.CheckBox()
        Me.cboFrequency = New System.Windows.Forms.ComboBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.grbTempAddress.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbTempAddress
        '
        Me.grbTempAddress.Controls.Add(Me.BeginPickDate)
        Me.grbTempAddress.Controls.Add(Me.EndPickDate)
        Me.grbTempAddress.Controls.Add(Me.StateCountry1)
        Me.grbTempAddress.Controls.Add(Me.lblFrequency)
        Me.grbTempAddress.Controls.Add(Me.txtCity)
        Me.grbTempAddress.Controls.Add(Me.lblCity)
        Me.grbTempAddress.Controls.Add(Me.txtZip)
        Me.grbTempAddress.Controls.Add(Me.lblZip)
        Me.grbTempAddress.Controls.Add(Me.txtAddress2)
        Me.grbTempAddress.Controls.Add(Me.txtAddress1)
        Me.grbTempAddress.Controls.Add(Me.ck1099)
        Me.grbTempAddress.Controls.Add(Me.cboFrequency)
        Me.grbTempAddress.Controls.Add(Me.lblAddress)
        Me.grbTempAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbTempAddress.Location = New System.Drawing.Point(0, 0)
        Me.grbTempAddress.Name = "grbTempAddress"
        Me.grbTempAddress.Size = New System.Drawing.Size(288, 264)
        Me.grbTempAddress.TabIndex = 0
        Me.grbTempAddress.TabStop = False
        Me.grbTempAddress.Text = "Temporary Address"
        '
        'BeginPickDate
        '
        Me.BeginPickDate.DatePicked = "5/20/2005 12:00:00 AM"
        Me.BeginPickDate.Location = New System.Drawing.Point(16, 144)
        Me.BeginPickDate.Name = "BeginPickDate"
        Me.BeginPickDate.Size = New System.Drawing.Size(176, 24)
        Me.BeginPickDate.TabIndex = 5
        Me.BeginPickDate.Tag = "BeginDate"
        '
        'EndPickDate
        '
        Me.EndPickDate.DatePicked = "5/20/2005 12:00:00 AM"
        Me.EndPickDate.Location = New System.Drawing.Point(16, 168)
        Me.EndPickDate.Name = "EndPickDate"
        Me.EndPickDate.Size = New System.Drawing.Size(176, 24)
        Me.EndPickDate.TabIndex = 6
        Me.EndPickDate.Tag = "EndDate"
        '
        'StateCountry1
        '
        Me.StateCountry1.Location = New System.Drawing.Point(8, 112)
        Me.StateCountry1.Name = "StateCountry1"
        Me.StateCountry1.RunMatch = False
        Me.StateCountry1.Size = New System.Drawing.Size(272, 24)
        Me.StateCountry1.StateCountry = ""
        Me.StateCountry1.TabIndex = 4
        Me.StateCountry1.Tag = "StateCountry"
        '
        'lblFrequency
        '
        Me.lblFrequency.Location = New System.Drawing.Point(8, 200)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(88, 23)
        Me.lblFrequency.TabIndex = 16
        Me.lblFrequency.Text = "Frequency : "
        Me.lblFrequency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCity
        '
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(96, 88)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(184, 20)
        Me.txtCity.TabIndex = 3
        Me.txtCity.Tag = "City"
        Me.txtCity.Text = ""
        '
        'lblCity
        '
        Me.lblCity.Location = New System.Drawing.Point(8, 88)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(88, 23)
        Me.lblCity.TabIndex = 8
        Me.lblCity.Text = "City : "
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZip
        '
        Me.txtZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.Location = New System.Drawing.Point(96, 64)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(104, 20)
        Me.txtZip.TabIndex = 2
        Me.txtZip.Tag = "ZipCode"
        Me.txtZip.Text = ""
        '
        'lblZip
        '
        Me.lblZip.Location = New System.Drawing.Point(8, 64)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(88, 23)
        Me.lblZip.TabIndex = 6
        Me.lblZip.Text = "Zip : "
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress2
        '
        Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(96, 40)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(184, 20)
        Me.txtAddress2.TabIndex = 1
        Me.txtAddress2.Tag = "Addr2"
        Me.txtAddress2.Text = ""
        '
        'txtAddress1
        '
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(96, 16)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(184, 20)
        Me.txtAddress1.TabIndex = 0
        Me.txtAddress1.Tag = "Addr1"
        Me.txtAddress1.Text = ""
        '
        'ck1099
        '
        Me.ck1099.Location = New System.Drawing.Point(96, 232)
        Me.ck1099.Name = "ck1099"
        Me.ck1099.Size = New System.Drawing.Size(152, 24)
        Me.ck1099.TabIndex = 8
        Me.ck1099.Tag = "Send1099"
        Me.ck1099.Text = "Send 1099's to address"
        '
        'cboFrequency
        '
        Me.cboFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFrequency.Location = New System.Drawing.Point(96, 200)
        Me.cboFrequency.Name = "cboFrequency"
        Me.cboFrequency.Size = New System.Drawing.Size(184, 21)
        Me.cboFrequency.TabIndex = 7
        Me.cboFrequency.Tag = "Frequency"
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(8, 16)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(88, 23)
        Me.lblAddress.TabIndex = 0
        Me.lblAddress.Text = "Address : "
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TemporaryAddress
        '
        Me.Controls.Add(Me.grbTempAddress)
        Me.Name = "TemporaryAddress"
        Me.Size = New System.Drawing.Size(288, 264)
        Me.grbTempAddress.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
