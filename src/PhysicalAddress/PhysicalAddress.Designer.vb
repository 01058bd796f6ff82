<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PhysicalAddress
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents grbPhysicalAddress As System.Windows.Forms.GroupBox
    Friend WithEvents lblPhysicalCity As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblPhysicalStreet As System.Windows.Forms.Label
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents lblPhysicalZip As System.Windows.Forms.Label
    Friend WithEvents txtStreet2 As System.Windows.Forms.TextBox
    Friend WithEvents txtStreet1 As System.Windows.Forms.TextBox
    Friend WithEvents StateCountry1 As StateCountry.StateCountry

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grbPhysicalAddress = New System.Windows.Forms.GroupBox
        Me.StateCountry1 = New StateCountry.StateCountry
        Me.lblPhysicalCity = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.lblPhysicalStreet = New System.Windows.Forms.Label
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.lblPhysicalZip = New System.Windows.Forms.Label
        Me.txtStreet2 = New System.Windows.Forms.TextBox
        Me.txtStreet1 = New System.Windows.Forms.TextBox
        Me.grbPhysicalAddress.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbPhysicalAddress
        '
        Me.grbPhysicalAddress.Controls.Add(Me.StateCountry1)
        Me.grbPhysicalAddress.Controls.Add(Me.lblPhysicalCity)
        Me.grbPhysicalAddress.Controls.Add(Me.txtCity)
        Me.grbPhysicalAddress.Controls.Add(Me.lblPhysicalStreet)
        Me.grbPhysicalAddress.Controls.Add(Me.txtZip)
        Me.grbPhysicalAddress.Controls.Add(Me.lblPhysicalZip)
        Me.grbPhysicalAddress.Controls.Add(Me.txtStreet2)
        Me.grbPhysicalAddress.Controls.Add(Me.txtStreet1)
        Me.grbPhysicalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbPhysicalAddress.Location = New System.Drawing.Point(0, 0)
        Me.grbPhysicalAddress.Name = "grbPhysicalAddress"
        Me.grbPhysicalAddress.Size = New System.Drawing.Size(720, 104)
        Me.grbPhysicalAddress.TabIndex = 21
        Me.grbPhysicalAddress.TabStop = False
        Me.grbPhysicalAddress.Text = "Physical Address Information"
        '
        'StateCountry1
        '
        Me.StateCountry1.Location = New System.Drawing.Point(416, 72)
        Me.StateCountry1.Name = "StateCountry1"
        Me.StateCountry1.RunMatch = False
        Me.StateCountry1.Size = New System.Drawing.Size(272, 24)
        Me.StateCountry1.StateCountry = ""
        Me.StateCountry1.TabIndex = 4
        Me.StateCountry1.Tag = "StateCountry"
        '
        'lblPhysicalCity
        '
        Me.lblPhysicalCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhysicalCity.Location = New System.Drawing.Point(48, 72)
        Me.lblPhysicalCity.Name = "lblPhysicalCity"
        Me.lblPhysicalCity.Size = New System.Drawing.Size(88, 23)
        Me.lblPhysicalCity.TabIndex = 27
        Me.lblPhysicalCity.Text = "City : "
        Me.lblPhysicalCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCity
        '
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(144, 72)
        Me.txtCity.MaxLength = 30
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(248, 20)
        Me.txtCity.TabIndex = 3
        Me.txtCity.Tag = "City"
        Me.txtCity.Text = ""
        '
        'lblPhysicalStreet
        '
        Me.lblPhysicalStreet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhysicalStreet.Location = New System.Drawing.Point(24, 24)
        Me.lblPhysicalStreet.Name = "lblPhysicalStreet"
        Me.lblPhysicalStreet.Size = New System.Drawing.Size(112, 24)
        Me.lblPhysicalStreet.TabIndex = 22
        Me.lblPhysicalStreet.Text = "Street Address : "
        Me.lblPhysicalStreet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZip
        '
        Me.txtZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.Location = New System.Drawing.Point(504, 48)
        Me.txtZip.MaxLength = 10
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(88, 20)
        Me.txtZip.TabIndex = 2
        Me.txtZip.Tag = "ZipCode"
        Me.txtZip.Text = ""
        '
        'lblPhysicalZip
        '
        Me.lblPhysicalZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhysicalZip.Location = New System.Drawing.Point(448, 48)
        Me.lblPhysicalZip.Name = "lblPhysicalZip"
        Me.lblPhysicalZip.Size = New System.Drawing.Size(56, 23)
        Me.lblPhysicalZip.TabIndex = 20
        Me.lblPhysicalZip.Text = "Zip : "
        Me.lblPhysicalZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStreet2
        '
        Me.txtStreet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStreet2.Location = New System.Drawing.Point(144, 48)
        Me.txtStreet2.MaxLength = 30
        Me.txtStreet2.Name = "txtStreet2"
        Me.txtStreet2.Size = New System.Drawing.Size(248, 20)
        Me.txtStreet2.TabIndex = 1
        Me.txtStreet2.Tag = "StreetAddr2"
        Me.txtStreet2.Text = ""
        '
        'txtStreet1
        '
        Me.txtStreet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStreet1.Location = New System.Drawing.Point(144, 24)
        Me.txtStreet1.MaxLength = 30
        Me.txtStreet1.Name = "txtStreet1"
        Me.txtStreet1.Size = New System.Drawing.Size(248, 20)
        Me.txtStreet1.TabIndex = 0
        Me.txtStreet1.Tag = "StreetAddr1"
        Me.txtStreet1.Text = ""
        '
        'PhysicalAddress
        '
        Me.Controls.Add(Me.grbPhysicalAddress)
        Me.Name = "PhysicalAddress"
        Me.Size = New System.Drawing.Size(720, 104)
        Me.grbPhysicalAddress.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
