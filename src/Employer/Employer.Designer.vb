Partial Class Employer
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
    Friend WithEvents grbEmployer As System.Windows.Forms.GroupBox
    Friend WithEvents ckMember As System.Windows.Forms.CheckBox
    Friend WithEvents ckExchange As System.Windows.Forms.CheckBox
    Friend WithEvents txtExchange As System.Windows.Forms.TextBox
    Friend WithEvents ckNASDYes As System.Windows.Forms.CheckBox
    Friend WithEvents txtMember As System.Windows.Forms.TextBox
    Friend WithEvents txtInsPosition As System.Windows.Forms.TextBox
    Friend WithEvents ckInsurance As System.Windows.Forms.CheckBox
    Friend WithEvents txtBankPos As System.Windows.Forms.TextBox
    Friend WithEvents lblInsCo As System.Windows.Forms.Label
    Friend WithEvents txtInsCompany As System.Windows.Forms.TextBox
    Friend WithEvents ckBank As System.Windows.Forms.CheckBox
    Friend WithEvents lblInsPos As System.Windows.Forms.Label
    Friend WithEvents lblBankco As System.Windows.Forms.Label
    Friend WithEvents lblBankPos As System.Windows.Forms.Label
    Friend WithEvents txtBankCo As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbEmployer = New System.Windows.Forms.GroupBox()
        Me.lblBankco = New System.Windows.Forms.Label()
        Me.lblBankPos = New System.Windows.Forms.Label()
        Me.txtBankCo = New System.Windows.Forms.TextBox()
        Me.txtBankPos = New System.Windows.Forms.TextBox()
        Me.lblInsCo = New System.Windows.Forms.Label()
        Me.lblInsPos = New System.Windows.Forms.Label()
        Me.txtInsCompany = New System.Windows.Forms.TextBox()
        Me.ckBank = New System.Windows.Forms.CheckBox()
        Me.txtInsPosition = New System.Windows.Forms.TextBox()
        Me.ckInsurance = New System.Windows.Forms.CheckBox()
        Me.txtMember = New System.Windows.Forms.TextBox()
        Me.ckMember = New System.Windows.Forms.CheckBox()
        Me.ckExchange = New System.Windows.Forms.CheckBox()
        Me.txtExchange = New System.Windows.Forms.TextBox()
        Me.ckNASDYes = New System.Windows.Forms.CheckBox()
        Me.grbEmployer.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbEmployer
        '
        Me.grbEmployer.Controls.Add(Me.lblBankco)
        Me.grbEmployer.Controls.Add(Me.lblBankPos)
        Me.grbEmployer.Controls.Add(Me.txtBankCo)
        Me.grbEmployer.Controls.Add(Me.txtBankPos)
        Me.grbEmployer.Controls.Add(Me.lblInsCo)
        Me.grbEmployer.Controls.Add(Me.lblInsPos)
        Me.grbEmployer.Controls.Add(Me.txtInsCompany)
        Me.grbEmployer.Controls.Add(Me.ckBank)
        Me.grbEmployer.Controls.Add(Me.txtInsPosition)
        Me.grbEmployer.Controls.Add(Me.ckInsurance)
        Me.grbEmployer.Controls.Add(Me.txtMember)
        Me.grbEmployer.Controls.Add(Me.ckMember)
        Me.grbEmployer.Controls.Add(Me.ckExchange)
        Me.grbEmployer.Controls.Add(Me.txtExchange)
        Me.grbEmployer.Controls.Add(Me.ckNASDYes)
        Me.grbEmployer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbEmployer.Location = New System.Drawing.Point(0, 0)
        Me.grbEmployer.Name = "grbEmployer"
        Me.grbEmployer.Size = New System.Drawing.Size(296, 240)
        Me.grbEmployer.TabIndex = 1
        Me.grbEmployer.TabStop = False
        Me.grbEmployer.Text = "Client is an Employee of"
        '
        'lblBankco
        '
        Me.lblBankco.Enabled = False
        Me.lblBankco.Location = New System.Drawing.Point(24, 208)
        Me.lblBankco.Name = "lblBankco"
        Me.lblBankco.Size = New System.Drawing.Size(64, 23)
        Me.lblBankco.TabIndex = 15
        Me.lblBankco.Text = "Company : "
        Me.lblBankco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBankPos
        '
        Me.lblBankPos.Enabled = False
        Me.lblBankPos.Location = New System.Drawing.Point(24, 184)
        Me.lblBankPos.Name = "lblBankPos"
        Me.lblBankPos.Size = New System.Drawing.Size(64, 23)
        Me.lblBankPos.TabIndex = 14
        Me.lblBankPos.Text = "Position : "
        Me.lblBankPos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBankCo
        '
        Me.txtBankCo.Enabled = False
        Me.txtBankCo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankCo.Location = New System.Drawing.Point(88, 208)
        Me.txtBankCo.Name = "txtBankCo"
        Me.txtBankCo.Size = New System.Drawing.Size(200, 20)
        Me.txtBankCo.TabIndex = 10
        Me.txtBankCo.Tag = "BankCompanyName"
        Me.txtBankCo.Text = ""
        '
        'txtBankPos
        '
        Me.txtBankPos.Enabled = False
        Me.txtBankPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankPos.Location = New System.Drawing.Point(88, 184)
        Me.txtBankPos.Name = "txtBankPos"
        Me.txtBankPos.Size = New System.Drawing.Size(200, 20)
        Me.txtBankPos.TabIndex = 9
        Me.txtBankPos.Tag = "BankPosition"
        Me.txtBankPos.Text = ""
        '
        'lblInsCo
        '
        Me.lblInsCo.Enabled = False
        Me.lblInsCo.Location = New System.Drawing.Point(24, 136)
        Me.lblInsCo.Name = "lblInsCo"
        Me.lblInsCo.Size = New System.Drawing.Size(64, 23)
        Me.lblInsCo.TabIndex = 11
        Me.lblInsCo.Text = "Company : "
        Me.lblInsCo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInsPos
        '
        Me.lblInsPos.Enabled = False
        Me.lblInsPos.Location = New System.Drawing.Point(24, 112)
        Me.lblInsPos.Name = "lblInsPos"
        Me.lblInsPos.Size = New System.Drawing.Size(64, 23)
        Me.lblInsPos.TabIndex = 10
        Me.lblInsPos.Text = "Position : "
        Me.lblInsPos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInsCompany
        '
        Me.txtInsCompany.Enabled = False
        Me.txtInsCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsCompany.Location = New System.Drawing.Point(88, 136)
        Me.txtInsCompany.Name = "txtInsCompany"
        Me.txtInsCompany.Size = New System.Drawing.Size(200, 20)
        Me.txtInsCompany.TabIndex = 7
        Me.txtInsCompany.Tag = "InsuranceCompanyName"
        Me.txtInsCompany.Text = ""
        '
        'ckBank
        '
        Me.ckBank.Location = New System.Drawing.Point(8, 160)
        Me.ckBank.Name = "ckBank"
        Me.ckBank.TabIndex = 8
        Me.ckBank.Tag = "IsBank"
        Me.ckBank.Text = "Bank"
        '
        'txtInsPosition
        '
        Me.txtInsPosition.Enabled = False
        Me.txtInsPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsPosition.Location = New System.Drawing.Point(88, 112)
        Me.txtInsPosition.Name = "txtInsPosition"
        Me.txtInsPosition.Size = New System.Drawing.Size(200, 20)
        Me.txtInsPosition.TabIndex = 6
        Me.txtInsPosition.Tag = "InsurancePosition"
        Me.txtInsPosition.Text = ""
        '
        'ckInsurance
        '
        Me.ckInsurance.Location = New System.Drawing.Point(8, 88)
        Me.ckInsurance.Name = "ckInsurance"
        Me.ckInsurance.Size = New System.Drawing.Size(136, 24)
        Me.ckInsurance.TabIndex = 5
        Me.ckInsurance.Tag = "IsInsuranceCompany"
        Me.ckInsurance.Text = "Insurance Company"
        '
        'txtMember
        '
        Me.txtMember.Enabled = False
        Me.txtMember.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMember.Location = New System.Drawing.Point(112, 64)
        Me.txtMember.Name = "txtMember"
        Me.txtMember.Size = New System.Drawing.Size(176, 20)
        Me.txtMember.TabIndex = 4
        Me.txtMember.Tag = "MemberFirmName"
        Me.txtMember.Text = ""
        '
        'ckMember
        '
        Me.ckMember.Location = New System.Drawing.Point(8, 64)
        Me.ckMember.Name = "ckMember"
        Me.ckMember.TabIndex = 3
        Me.ckMember.Tag = "IsMember"
        Me.ckMember.Text = "Member Firm"
        '
        'ckExchange
        '
        Me.ckExchange.Location = New System.Drawing.Point(8, 40)
        Me.ckExchange.Name = "ckExchange"
        Me.ckExchange.TabIndex = 1
        Me.ckExchange.Tag = "IsExchange"
        Me.ckExchange.Text = "An Exchange"
        '
        'txtExchange
        '
        Me.txtExchange.Enabled = False
        Me.txtExchange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExchange.Location = New System.Drawing.Point(112, 40)
        Me.txtExchange.Name = "txtExchange"
        Me.txtExchange.Size = New System.Drawing.Size(176, 20)
        Me.txtExchange.TabIndex = 2
        Me.txtExchange.Tag = "ExchangeName"
        Me.txtExchange.Text = ""
        '
        'ckNASDYes
        '
        Me.ckNASDYes.Location = New System.Drawing.Point(8, 16)
        Me.ckNASDYes.Name = "ckNASDYes"
        Me.ckNASDYes.Size = New System.Drawing.Size(80, 24)
        Me.ckNASDYes.TabIndex = 0
        Me.ckNASDYes.Tag = "IsNASD"
        Me.ckNASDYes.Text = "NASD"
        '
        'Employer
        '
        Me.Controls.Add(Me.grbEmployer)
        Me.Name = "Employer"
        Me.Size = New System.Drawing.Size(296, 240)
        Me.grbEmployer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
