Partial Class Checking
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

    Friend WithEvents grbChecking As System.Windows.Forms.GroupBox
    Friend WithEvents lblAcctHeader As System.Windows.Forms.Label
    Friend WithEvents lblShipHeader As System.Windows.Forms.Label
    Friend WithEvents lblAcctPrimary As System.Windows.Forms.Label
    Friend WithEvents txtAcctPrimary As System.Windows.Forms.TextBox
    Friend WithEvents lblShipPrimary As System.Windows.Forms.Label
    Friend WithEvents txtShipPrimary As System.Windows.Forms.TextBox
    Friend WithEvents lblAcctSecondary As System.Windows.Forms.Label
    Friend WithEvents txtAcctSecondary As System.Windows.Forms.TextBox
    Friend WithEvents lblShipSecondary As System.Windows.Forms.Label
    Friend WithEvents txtShipSecondary As System.Windows.Forms.TextBox
    Friend WithEvents lblAcctAddress As System.Windows.Forms.Label
    Friend WithEvents txtAcctAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblShipAddress As System.Windows.Forms.Label
    Friend WithEvents txtShipAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblAcctZip As System.Windows.Forms.Label
    Friend WithEvents txtAcctZip As System.Windows.Forms.TextBox
    Friend WithEvents lblShipZip As System.Windows.Forms.Label
    Friend WithEvents txtShipZip As System.Windows.Forms.TextBox
    Friend WithEvents lblAcctCity As System.Windows.Forms.Label
    Friend WithEvents txtAcctCity As System.Windows.Forms.TextBox
    Friend WithEvents lblShipCity As System.Windows.Forms.Label
    Friend WithEvents txtShipCity As System.Windows.Forms.TextBox
    Friend WithEvents stcAcctState As StateCountry.StateCountry
    Friend WithEvents stcShipState As StateCountry.StateCountry
    Friend WithEvents ckPrintOnCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ckMargin As System.Windows.Forms.CheckBox
    Friend WithEvents lblYearsAddress As System.Windows.Forms.Label
    Friend WithEvents txtYearsAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblYearsEmployer As System.Windows.Forms.Label
    Friend WithEvents txtYearsEmployer As System.Windows.Forms.TextBox
    Friend WithEvents lblPrimaryMaiden As System.Windows.Forms.Label
    Friend WithEvents txtPrimaryMaiden As System.Windows.Forms.TextBox
    Friend WithEvents lblSecondaryMaiden As System.Windows.Forms.Label
    Friend WithEvents txtSecondaryMaiden As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbChecking = New System.Windows.Forms.GroupBox
        Me.lblAcctHeader = New System.Windows.Forms.Label
        Me.lblShipHeader = New System.Windows.Forms.Label
        Me.lblAcctPrimary = New System.Windows.Forms.Label
        Me.txtAcctPrimary = New System.Windows.Forms.TextBox
        Me.lblShipPrimary = New System.Windows.Forms.Label
        Me.txtShipPrimary = New System.Windows.Forms.TextBox
        Me.lblAcctSecondary = New System.Windows.Forms.Label
        Me.txtAcctSecondary = New System.Windows.Forms.TextBox
        Me.lblShipSecondary = New System.Windows.Forms.Label
        Me.txtShipSecondary = New System.Windows.Forms.TextBox
        Me.lblAcctAddress = New System.Windows.Forms.Label
        Me.txtAcctAddress = New System.Windows.Forms.TextBox
        Me.lblShipAddress = New System.Windows.Forms.Label
        Me.txtShipAddress = New System.Windows.Forms.TextBox
        Me.lblAcctZip = New System.Windows.Forms.Label
        Me.txtAcctZip = New System.Windows.Forms.TextBox
        Me.lblShipZip = New System.Windows.Forms.Label
        Me.txtShipZip = New System.Windows.Forms.TextBox
        Me.lblAcctCity = New System.Windows.Forms.Label
        Me.txtAcctCity = New System.Windows.Forms.TextBox
        Me.lblShipCity = New System.Windows.Forms.Label
        Me.txtShipCity = New System.Windows.Forms.TextBox
        Me.stcAcctState = New StateCountry.StateCountry
        Me.stcShipState = New StateCountry.StateCountry
        Me.ckPrintOnCheck = New System.Windows.Forms.CheckBox
        Me.ckMargin = New System.Windows.Forms.CheckBox
        Me.lblYearsAddress = New System.Windows.Forms.Label
        Me.txtYearsAddress = New System.Windows.Forms.TextBox
        Me.lblYearsEmployer = New System.Windows.Forms.Label
        Me.txtYearsEmployer = New System.Windows.Forms.TextBox
        Me.lblPrimaryMaiden = New System.Windows.Forms.Label
        Me.txtPrimaryMaiden = New System.Windows.Forms.TextBox
        Me.lblSecondaryMaiden = New System.Windows.Forms.Label
        Me.txtSecondaryMaiden = New System.Windows.Forms.TextBox
        Me.grbChecking.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbChecking
        '
        Me.grbChecking.Controls.Add(Me.lblAcctHeader)
        Me.grbChecking.Controls.Add(Me.lblShipHeader)
        Me.grbChecking.Controls.Add(Me.lblAcctPrimary)
        Me.grbChecking.Controls.Add(Me.txtAcctPrimary)
        Me.grbChecking.Controls.Add(Me.lblShipPrimary)
        Me.grbChecking.Controls.Add(Me.txtShipPrimary)
        Me.grbChecking.Controls.Add(Me.lblAcctSecondary)
        Me.grbChecking.Controls.Add(Me.txtAcctSecondary)
        Me.grbChecking.Controls.Add(Me.lblShipSecondary)
        Me.grbChecking.Controls.Add(Me.txtShipSecondary)
        Me.grbChecking.Controls.Add(Me.lblAcctAddress)
        Me.grbChecking.Controls.Add(Me.txtAcctAddress)
        Me.grbChecking.Controls.Add(Me.lblShipAddress)
        Me.grbChecking.Controls.Add(Me.txtShipAddress)
        Me.grbChecking.Controls.Add(Me.lblAcctZip)
        Me.grbChecking.Controls.Add(Me.txtAcctZip)
        Me.grbChecking.Controls.Add(Me.lblShipZip)
        Me.grbChecking.Controls.Add(Me.txtShipZip)
        Me.grbChecking.Controls.Add(Me.lblAcctCity)
        Me.grbChecking.Controls.Add(Me.txtAcctCity)
        Me.grbChecking.Controls.Add(Me.lblShipCity)
        Me.grbChecking.Controls.Add(Me.txtShipCity)
        Me.grbChecking.Controls.Add(Me.stcAcctState)
        Me.grbChecking.Controls.Add(Me.stcShipState)
        Me.grbChecking.Controls.Add(Me.ckPrintOnCheck)
        Me.grbChecking.Controls.Add(Me.ckMargin)
        Me.grbChecking.Controls.Add(Me.lblYearsAddress)
        Me.grbChecking.Controls.Add(Me.txtYearsAddress)
        Me.grbChecking.Controls.Add(Me.lblYearsEmployer)
        Me.grbChecking.Controls.Add(Me.txtYearsEmployer)
        Me.grbChecking.Controls.Add(Me.lblPrimaryMaiden)
        Me.grbChecking.Controls.Add(Me.txtPrimaryMaiden)
        Me.grbChecking.Controls.Add(Me.lblSecondaryMaiden)
        Me.grbChecking.Controls.Add(Me.txtSecondaryMaiden)
        Me.grbChecking.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbChecking.Location = New System.Drawing.Point(0, 0)
        Me.grbChecking.Name = "grbChecking"
        Me.grbChecking.Size = New System.Drawing.Size(600, 264)
        Me.grbChecking.TabIndex = 0
        Me.grbChecking.TabStop = False
        Me.grbChecking.Text = "Check Writing"
        '
        'lblAcctHeader
        '
        Me.lblAcctHeader.Location = New System.Drawing.Point(8, 16)
        Me.lblAcctHeader.Name = "lblAcctHeader"
        Me.lblAcctHeader.Size = New System.Drawing.Size(280, 20)
        Me.lblAcctHeader.Text = "Checking Address"
        '
        'lblShipHeader
        '
        Me.lblShipHeader.Location = New System.Drawing.Point(304, 16)
        Me.lblShipHeader.Name = "lblShipHeader"
        Me.lblShipHeader.Size = New System.Drawing.Size(280, 20)
        Me.lblShipHeader.Text = "Shipping Address"
        '
        'lblAcctPrimary
        '
        Me.lblAcctPrimary.Location = New System.Drawing.Point(8, 40)
        Me.lblAcctPrimary.Name = "lblAcctPrimary"
        Me.lblAcctPrimary.Size = New System.Drawing.Size(96, 20)
        Me.lblAcctPrimary.Text = "Primary Name : "
        Me.lblAcctPrimary.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAcctPrimary
        '
        Me.txtAcctPrimary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcctPrimary.Location = New System.Drawing.Point(104, 40)
        Me.txtAcctPrimary.Name = "txtAcctPrimary"
        Me.txtAcctPrimary.Size = New System.Drawing.Size(184, 20)
        Me.txtAcctPrimary.TabIndex = 0
        Me.txtAcctPrimary.Tag = "CheckingPrimaryName"
        '
        'lblShipPrimary
        '
        Me.lblShipPrimary.Location = New System.Drawing.Point(304, 40)
        Me.lblShipPrimary.Name = "lblShipPrimary"
        Me.lblShipPrimary.Size = New System.Drawing.Size(96, 20)
        Me.lblShipPrimary.Text = "Primary Name : "
        Me.lblShipPrimary.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtShipPrimary
        '
        Me.txtShipPrimary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipPrimary.Location = New System.Drawing.Point(400, 40)
        Me.txtShipPrimary.Name = "txtShipPrimary"
        Me.txtShipPrimary.Size = New System.Drawing.Size(184, 20)
        Me.txtShipPrimary.TabIndex = 1
        Me.txtShipPrimary.Tag = "ShippingPrimaryName"
        '
        'lblAcctSecondary
        '
        Me.lblAcctSecondary.Location = New System.Drawing.Point(8, 64)
        Me.lblAcctSecondary.Name = "lblAcctSecondary"
        Me.lblAcctSecondary.Size = New System.Drawing.Size(96, 20)
        Me.lblAcctSecondary.Text = "Secondary Name : "
        Me.lblAcctSecondary.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAcctSecondary
        '
        Me.txtAcctSecondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcctSecondary.Location = New System.Drawing.Point(104, 64)
        Me.txtAcctSecondary.Name = "txtAcctSecondary"
        Me.txtAcctSecondary.Size = New System.Drawing.Size(184, 20)
        Me.txtAcctSecondary.TabIndex = 2
        Me.txtAcctSecondary.Tag = "CheckingSecondaryName"
        '
        'lblShipSecondary
        '
        Me.lblShipSecondary.Location = New System.Drawing.Point(304, 64)
        Me.lblShipSecondary.Name = "lblShipSecondary"
        Me.lblShipSecondary.Size = New System.Drawing.Size(96, 20)
        Me.lblShipSecondary.Text = "Secondary Name : "
        Me.lblShipSecondary.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtShipSecondary
        '
        Me.txtShipSecondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipSecondary.Location = New System.Drawing.Point(400, 64)
        Me.txtShipSecondary.Name = "txtShipSecondary"
        Me.txtShipSecondary.Size = New System.Drawing.Size(184, 20)
        Me.txtShipSecondary.TabIndex = 3
        Me.txtShipSecondary.Tag = "ShippingSecondaryName"
        '
        'lblAcctAddress
        '
        Me.lblAcctAddress.Location = New System.Drawing.Point(8, 88)
        Me.lblAcctAddress.Name = "lblAcctAddress"
        Me.lblAcctAddress.Size = New System.Drawing.Size(96, 20)
        Me.lblAcctAddress.Text = "Address : "
        Me.lblAcctAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAcctAddress
        '
        Me.txtAcctAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcctAddress.Location = New System.Drawing.Point(104, 88)
        Me.txtAcctAddress.Name = "txtAcctAddress"
        Me.txtAcctAddress.Size = New System.Drawing.Size(184, 20)
        Me.txtAcctAddress.TabIndex = 4
        Me.txtAcctAddress.Tag = "CheckingAddress1"
        '
        'lblShipAddress
        '
        Me.lblShipAddress.Location = New System.Drawing.Point(304, 88)
        Me.lblShipAddress.Name = "lblShipAddress"
        Me.lblShipAddress.Size = New System.Drawing.Size(96, 20)
        Me.lblShipAddress.Text = "Address : "
        Me.lblShipAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtShipAddress
        '
        Me.txtShipAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipAddress.Location = New System.Drawing.Point(400, 88)
        Me.txtShipAddress.Name = "txtShipAddress"
        Me.txtShipAddress.Size = New System.Drawing.Size(184, 20)
        Me.txtShipAddress.TabIndex = 5
        Me.txtShipAddress.Tag = "ShippingAddress1"
        '
        'lblAcctZip
        '
        Me.lblAcctZip.Location = New System.Drawing.Point(8, 112)
        Me.lblAcctZip.Name = "lblAcctZip"
        Me.lblAcctZip.Size = New System.Drawing.Size(96, 20)
        Me.lblAcctZip.Text = "Zip : "
        Me.lblAcctZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAcctZip
        '
        Me.txtAcctZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcctZip.Location = New System.Drawing.Point(104, 112)
        Me.txtAcctZip.MaxLength = 5
        Me.txtAcctZip.Name = "txtAcctZip"
        Me.txtAcctZip.Size = New System.Drawing.Size(72, 20)
        Me.txtAcctZip.TabIndex = 6
        Me.txtAcctZip.Tag = "CheckingZipCode"
        '
        'lblShipZip
        '
        Me.lblShipZip.Location = New System.Drawing.Point(304, 112)
        Me.lblShipZip.Name = "lblShipZip"
        Me.lblShipZip.Size = New System.Drawing.Size(96, 20)
        Me.lblShipZip.Text = "Zip : "
        Me.lblShipZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtShipZip
        '
        Me.txtShipZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipZip.Location = New System.Drawing.Point(400, 112)
        Me.txtShipZip.MaxLength = 5
        Me.txtShipZip.Name = "txtShipZip"
        Me.txtShipZip.Size = New System.Drawing.Size(72, 20)
        Me.txtShipZip.TabIndex = 7
        Me.txtShipZip.Tag = "ShippingZipCode"
        '
        'lblAcctCity
        '
        Me.lblAcctCity.Location = New System.Drawing.Point(8, 136)
        Me.lblAcctCity.Name = "lblAcctCity"
        Me.lblAcctCity.Size = New System.Drawing.Size(96, 20)
        Me.lblAcctCity.Text = "City : "
        Me.lblAcctCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAcctCity
        '
        Me.txtAcctCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcctCity.Location = New System.Drawing.Point(104, 136)
        Me.txtAcctCity.Name = "txtAcctCity"
        Me.txtAcctCity.Size = New System.Drawing.Size(184, 20)
        Me.txtAcctCity.TabIndex = 8
        Me.txtAcctCity.Tag = "CheckingCity"
        '
        'lblShipCity
        '
        Me.lblShipCity.Location = New System.Drawing.Point(304, 136)
        Me.lblShipCity.Name = "lblShipCity"
        Me.lblShipCity.Size = New System.Drawing.Size(96, 20)
        Me.lblShipCity.Text = "City : "
        Me.lblShipCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtShipCity
        '
        Me.txtShipCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipCity.Location = New System.Drawing.Point(400, 136)
        Me.txtShipCity.Name = "txtShipCity"
        Me.txtShipCity.Size = New System.Drawing.Size(184, 20)
        Me.txtShipCity.TabIndex = 9
        Me.txtShipCity.Tag = "ShippingCity"
        '
        'stcAcctState
        '
        Me.stcAcctState.Location = New System.Drawing.Point(16, 160)
        Me.stcAcctState.Name = "stcAcctState"
        Me.stcAcctState.RunMatch = False
        Me.stcAcctState.Size = New System.Drawing.Size(272, 24)
        Me.stcAcctState.StateCountry = ""
        Me.stcAcctState.TabIndex = 10
        Me.stcAcctState.Tag = "CheckingState"
        '
        'stcShipState
        '
        Me.stcShipState.Location = New System.Drawing.Point(312, 160)
        Me.stcShipState.Name = "stcShipState"
        Me.stcShipState.RunMatch = False
        Me.stcShipState.Size = New System.Drawing.Size(272, 24)
        Me.stcShipState.StateCountry = ""
        Me.stcShipState.TabIndex = 11
        Me.stcShipState.Tag = "ShippingState"
        '
        'ckPrintOnCheck
        '
        Me.ckPrintOnCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPrintOnCheck.Location = New System.Drawing.Point(104, 184)
        Me.ckPrintOnCheck.Name = "ckPrintOnCheck"
        Me.ckPrintOnCheck.Size = New System.Drawing.Size(184, 24)
        Me.ckPrintOnCheck.TabIndex = 12
        Me.ckPrintOnCheck.Tag = "IsPrintOnCheck"
        Me.ckPrintOnCheck.Text = "Print on check"
        '
        'ckMargin
        '
        Me.ckMargin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMargin.Location = New System.Drawing.Point(400, 184)
        Me.ckMargin.Name = "ckMargin"
        Me.ckMargin.Size = New System.Drawing.Size(184, 24)
        Me.ckMargin.TabIndex = 13
        Me.ckMargin.Tag = "IsWantingMargin"
        Me.ckMargin.Text = "Margin account"
        '
        'lblYearsAddress
        '
        Me.lblYearsAddress.Location = New System.Drawing.Point(8, 208)
        Me.lblYearsAddress.Name = "lblYearsAddress"
        Me.lblYearsAddress.Size = New System.Drawing.Size(136, 20)
        Me.lblYearsAddress.Text = "Years at Address : "
        Me.lblYearsAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtYearsAddress
        '
        Me.txtYearsAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYearsAddress.Location = New System.Drawing.Point(144, 208)
        Me.txtYearsAddress.MaxLength = 3
        Me.txtYearsAddress.Name = "txtYearsAddress"
        Me.txtYearsAddress.Size = New System.Drawing.Size(48, 20)
        Me.txtYearsAddress.TabIndex = 14
        Me.txtYearsAddress.Tag = "YearsAtAddress"
        '
        'lblYearsEmployer
        '
        Me.lblYearsEmployer.Location = New System.Drawing.Point(304, 208)
        Me.lblYearsEmployer.Name = "lblYearsEmployer"
        Me.lblYearsEmployer.Size = New System.Drawing.Size(136, 20)
        Me.lblYearsEmployer.Text = "Years at Employer : "
        Me.lblYearsEmployer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtYearsEmployer
        '
        Me.txtYearsEmployer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYearsEmployer.Location = New System.Drawing.Point(440, 208)
        Me.txtYearsEmployer.MaxLength = 3
        Me.txtYearsEmployer.Name = "txtYearsEmployer"
        Me.txtYearsEmployer.Size = New System.Drawing.Size(48, 20)
        Me.txtYearsEmployer.TabIndex = 15
        Me.txtYearsEmployer.Tag = "YearsAtEmployer"
        '
        'lblPrimaryMaiden
        '
        Me.lblPrimaryMaiden.Location = New System.Drawing.Point(8, 232)
        Me.lblPrimaryMaiden.Name = "lblPrimaryMaiden"
        Me.lblPrimaryMaiden.Size = New System.Drawing.Size(136, 20)
        Me.lblPrimaryMaiden.Text = "Primary Maiden Name : "
        Me.lblPrimaryMaiden.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrimaryMaiden
        '
        Me.txtPrimaryMaiden.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrimaryMaiden.Location = New System.Drawing.Point(144, 232)
        Me.txtPrimaryMaiden.Name = "txtPrimaryMaiden"
        Me.txtPrimaryMaiden.Size = New System.Drawing.Size(144, 20)
        Me.txtPrimaryMaiden.TabIndex = 16
        Me.txtPrimaryMaiden.Tag = "PrimaryMothersMaidenName"
        '
        'lblSecondaryMaiden
        '
        Me.lblSecondaryMaiden.Location = New System.Drawing.Point(304, 232)
        Me.lblSecondaryMaiden.Name = "lblSecondaryMaiden"
        Me.lblSecondaryMaiden.Size = New System.Drawing.Size(136, 20)
        Me.lblSecondaryMaiden.Text = "Second Maiden Name : "
        Me.lblSecondaryMaiden.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSecondaryMaiden
        '
        Me.txtSecondaryMaiden.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSecondaryMaiden.Location = New System.Drawing.Point(440, 232)
        Me.txtSecondaryMaiden.Name = "txtSecondaryMaiden"
        Me.txtSecondaryMaiden.Size = New System.Drawing.Size(144, 20)
        Me.txtSecondaryMaiden.TabIndex = 17
        Me.txtSecondaryMaiden.Tag = "SecondaryMothersMaidenName"
        '
        'Checking
        '
        Me.Controls.Add(Me.grbChecking)
        Me.Name = "Checking"
        Me.Size = New System.Drawing.Size(600, 264)
        Me.grbChecking.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
