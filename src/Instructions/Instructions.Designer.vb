Partial Class Instructions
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
    Friend WithEvents grbAccountInstructions As System.Windows.Forms.GroupBox
    Friend WithEvents ckGet1099Yes As System.Windows.Forms.CheckBox
    Friend WithEvents cboInvestmentStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblInvestmentObj As System.Windows.Forms.Label
    Friend WithEvents ckPrincipalPaymentsYes As System.Windows.Forms.CheckBox
    Friend WithEvents cboReinvestmentInstructions As System.Windows.Forms.ComboBox
    Friend WithEvents lblReinvestmentInstructions As System.Windows.Forms.Label
    Friend WithEvents cboDividendInstructions As System.Windows.Forms.ComboBox
    Friend WithEvents lblDividendInstructions As System.Windows.Forms.Label
    Friend WithEvents lblCashInstructions As System.Windows.Forms.Label
    Friend WithEvents cboCashInstructions As System.Windows.Forms.ComboBox
    Friend WithEvents cboStockInstructions As System.Windows.Forms.ComboBox
    Friend WithEvents lblStockInstructions As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbAccountInstructions = New System.Windows.Forms.GroupBox
        Me.ckGet1099Yes = New System.Windows.Forms.CheckBox
        Me.cboInvestmentStyle = New System.Windows.Forms.ComboBox
        Me.lblInvestmentObj = New System.Windows.Forms.Label
        Me.ckPrincipalPaymentsYes = New System.Windows.Forms.CheckBox
        Me.cboReinvestmentInstructions = New System.Windows.Forms.ComboBox
        Me.lblReinvestmentInstructions = New System.Windows.Forms.Label
        Me.cboDividendInstructions = New System.Windows.Forms.ComboBox
        Me.lblDividendInstructions = New System.Windows.Forms.Label
        Me.lblCashInstructions = New System.Windows.Forms.Label
        Me.cboCashInstructions = New System.Windows.Forms.ComboBox
        Me.cboStockInstructions = New System.Windows.Forms.ComboBox
        Me.lblStockInstructions = New System.Windows.Forms.Label
        Me.grbAccountInstructions.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbAccountInstructions
        '
        Me.grbAccountInstructions.Controls.AddRange(New System.Windows.Forms.Control() {Me.ckGet1099Yes, Me.cboInvestmentStyle, Me.lblInvestmentObj, Me.ckPrincipalPaymentsYes, Me.cboReinvestmentInstructions, Me.lblReinvestmentInstructions, Me.cboDividendInstructions, Me.lblDividendInstructions, Me.lblCashInstructions, Me.cboCashInstructions, Me.cboStockInstructions, Me.lblStockInstructions})
        Me.grbAccountInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbAccountInstructions.Location = New System.Drawing.Point(0, 0)
        Me.grbAccountInstructions.Name = "grbAccountInstructions"
        Me.grbAccountInstructions.Size = New System.Drawing.Size(384, 200)
        Me.grbAccountInstructions.TabIndex = 30
        Me.grbAccountInstructions.TabStop = False
        Me.grbAccountInstructions.Text = "Account Instructions"
        '
        'ckGet1099Yes
        '
        Me.ckGet1099Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckGet1099Yes.Location = New System.Drawing.Point(160, 168)
        Me.ckGet1099Yes.Name = "ckGet1099Yes"
        Me.ckGet1099Yes.Size = New System.Drawing.Size(216, 24)
        Me.ckGet1099Yes.TabIndex = 6
        Me.ckGet1099Yes.Tag = "Receive1099"
        Me.ckGet1099Yes.Text = "Receive informational 1099"
        '
        'cboInvestmentStyle
        '
        Me.cboInvestmentStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInvestmentStyle.Location = New System.Drawing.Point(160, 120)
        Me.cboInvestmentStyle.Name = "cboInvestmentStyle"
        Me.cboInvestmentStyle.Size = New System.Drawing.Size(216, 21)
        Me.cboInvestmentStyle.TabIndex = 4
        Me.cboInvestmentStyle.Tag = "InvestmentStyle"
        '
        'lblInvestmentObj
        '
        Me.lblInvestmentObj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvestmentObj.Location = New System.Drawing.Point(56, 120)
        Me.lblInvestmentObj.Name = "lblInvestmentObj"
        Me.lblInvestmentObj.Size = New System.Drawing.Size(104, 23)
        Me.lblInvestmentObj.TabIndex = 37
        Me.lblInvestmentObj.Text = "Investment Style : "
        Me.lblInvestmentObj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckPrincipalPaymentsYes
        '
        Me.ckPrincipalPaymentsYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPrincipalPaymentsYes.Location = New System.Drawing.Point(160, 144)
        Me.ckPrincipalPaymentsYes.Name = "ckPrincipalPaymentsYes"
        Me.ckPrincipalPaymentsYes.Size = New System.Drawing.Size(216, 24)
        Me.ckPrincipalPaymentsYes.TabIndex = 5
        Me.ckPrincipalPaymentsYes.Tag = "ReinvestPrincipal"
        Me.ckPrincipalPaymentsYes.Text = "Reinvest Principal Payments"
        '
        'cboReinvestmentInstructions
        '
        Me.cboReinvestmentInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboReinvestmentInstructions.Location = New System.Drawing.Point(160, 96)
        Me.cboReinvestmentInstructions.Name = "cboReinvestmentInstructions"
        Me.cboReinvestmentInstructions.Size = New System.Drawing.Size(216, 21)
        Me.cboReinvestmentInstructions.TabIndex = 3
        Me.cboReinvestmentInstructions.Tag = "Reinvestment"
        '
        'lblReinvestmentInstructions
        '
        Me.lblReinvestmentInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReinvestmentInstructions.Location = New System.Drawing.Point(8, 96)
        Me.lblReinvestmentInstructions.Name = "lblReinvestmentInstructions"
        Me.lblReinvestmentInstructions.Size = New System.Drawing.Size(152, 23)
        Me.lblReinvestmentInstructions.TabIndex = 33
        Me.lblReinvestmentInstructions.Text = "Reinvestment Instructions : "
        Me.lblReinvestmentInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDividendInstructions
        '
        Me.cboDividendInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDividendInstructions.Location = New System.Drawing.Point(160, 72)
        Me.cboDividendInstructions.Name = "cboDividendInstructions"
        Me.cboDividendInstructions.Size = New System.Drawing.Size(216, 21)
        Me.cboDividendInstructions.TabIndex = 2
        Me.cboDividendInstructions.Tag = "Dividend"
        '
        'lblDividendInstructions
        '
        Me.lblDividendInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDividendInstructions.Location = New System.Drawing.Point(40, 72)
        Me.lblDividendInstructions.Name = "lblDividendInstructions"
        Me.lblDividendInstructions.Size = New System.Drawing.Size(120, 23)
        Me.lblDividendInstructions.TabIndex = 31
        Me.lblDividendInstructions.Text = "Dividend Instructions : "
        Me.lblDividendInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCashInstructions
        '
        Me.lblCashInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCashInstructions.Location = New System.Drawing.Point(48, 48)
        Me.lblCashInstructions.Name = "lblCashInstructions"
        Me.lblCashInstructions.Size = New System.Drawing.Size(112, 23)
        Me.lblCashInstructions.TabIndex = 29
        Me.lblCashInstructions.Text = "Cash Instructions : "
        Me.lblCashInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCashInstructions
        '
        Me.cboCashInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCashInstructions.Location = New System.Drawing.Point(160, 48)
        Me.cboCashInstructions.Name = "cboCashInstructions"
        Me.cboCashInstructions.Size = New System.Drawing.Size(216, 21)
        Me.cboCashInstructions.TabIndex = 1
        Me.cboCashInstructions.Tag = "Cash"
        '
        'cboStockInstructions
        '
        Me.cboStockInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStockInstructions.Location = New System.Drawing.Point(160, 24)
        Me.cboStockInstructions.Name = "cboStockInstructions"
        Me.cboStockInstructions.Size = New System.Drawing.Size(216, 21)
        Me.cboStockInstructions.TabIndex = 0
        Me.cboStockInstructions.Tag = "Stock"
        '
        'lblStockInstructions
        '
        Me.lblStockInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStockInstructions.Location = New System.Drawing.Point(56, 24)
        Me.lblStockInstructions.Name = "lblStockInstructions"
        Me.lblStockInstructions.Size = New System.Drawing.Size(104, 23)
        Me.lblStockInstructions.TabIndex = 21
        Me.lblStockInstructions.Text = "Stock Instructions : "
        Me.lblStockInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Instructions
        '
        Me.Controls.Add(Me.grbAccountInstructions)
        Me.Name = "Instructions"
        Me.Size = New System.Drawing.Size(384, 200)
        Me.grbAccountInstructions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
